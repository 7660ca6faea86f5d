Imports System.IO

Namespace LANDEZO.net
Public Class cAutoUpdate

    ''' <summary>
    ''' An update happens only when the downloaded number is higher than this build's revision; any
    ''' exception, including a failed download or unreadable version text, lands in the empty outer
    ''' Catch and the method returns silently.
    ''' </summary>
    Public Sub RunAutoUpdate()
        Try
            Dim listversion As Long
            Dim myversion As Long
            Dim setupFile As String = My.Application.Info.DirectoryPath & "\tmp\setup.exe"
            Dim moreInfoURL As String = My.Application.Info.DirectoryPath & "\tmp\update.cfg"
            Dim batchurl As String = My.Application.Info.DirectoryPath & "\tmp\gxau.cfg"
            Dim FileExist As Boolean = False
            ' The downloads wait up to 100 seconds (the time-out is in milliseconds).

            'Access batchurl
            Dim updateInfo As String = ""
            Dim ByeBye As String = ""

            'Has update information
            FileExist = My.Computer.FileSystem.FileExists(batchurl)
            ' Removing the old copy first means the FileExists check after the download reports
            ' this run's file, not a stale one.
            If FileExist Then
                Kill(batchurl)
            End If
            My.Computer.Network.DownloadFile("http://down.updates.example/update/gxau.html", batchurl, "", "", True, 100000, True)
            FileExist = My.Computer.FileSystem.FileExists(batchurl)
            If FileExist = True Then
                'Check
                myversion = My.Application.Info.Version.Revision
                ' The text is converted to Long implicitly, and non-numeric content throws; for
                ' example, with revision 10, a file holding "12" gives 10 < 12 and the update
                ' proceeds, while "10" ends it.
                listversion = My.Computer.FileSystem.ReadAllText(batchurl)
                If myversion < listversion Then
                    'Get information
                    My.Computer.Network.DownloadFile("http://down.updates.example/update/update.html", moreInfoURL, "", "", True, 100000, True)
                    FileExist = My.Computer.FileSystem.FileExists(moreInfoURL)
                    If FileExist Then
                        updateInfo = My.Computer.FileSystem.ReadAllText(moreInfoURL)
                        ' Style 4 shows Yes/No buttons and 7 is No; if update.cfg was not
                        ' downloaded, no prompt appears and setup.exe is still fetched.
                        Dim slbox As Long = MsgBox(updateInfo, 4, "Proceed?")
                        If slbox = 7 Then
                            Exit Sub
                        End If

                    End If


                    'Delete any file named setup.exe
                    FileExist = My.Computer.FileSystem.FileExists(setupFile)
                    If FileExist = True Then
                        Kill(setupFile)
                    End If

                    'Get setup.exe
                    My.Computer.Network.DownloadFile("http://down.updates.example/update/setup.exe", setupFile, "", "", True, 100000, True)

                    'Ask the user.
                    ByeBye = "Run AutoUpdate and close the GX::Transcoder?"
                    Dim slbox2 As Long = MsgBox(ByeBye, 4, "Question!")
                    ' Only Yes (6) runs the installer; any other answer leaves the downloaded
                    ' setup.exe in tmp.
                    If slbox2 = 6 Then
                        Try
                            ' Shell starts the installer without waiting, and End then stops this
                            ' application; if Shell throws, End is skipped and the error is
                            ' reported through Main.SetEvent.
                            Shell(setupFile, vbNormalFocus)
                            End
                        Catch ex As Exception
                            Main.SetEvent("Error during autoupdate.", 1)
                        End Try
                    End If
                End If
            End If
        Catch
            'Error
        End Try

    End Sub

End Class
End Namespace
