Imports VB = Microsoft.VisualBasic
Imports System
Imports System.IO

Namespace LANDEZO.net
Public Class cReadDirs
    Public maxLevel = 10
    Public Sub New()

    End Sub

    ''' <summary>
    ''' Einen neunen Stamm-Order raussuchen
    ''' </summary>
    Public Sub SelectRootDir()
        If Main.selectFolder.ShowDialog() = Windows.Forms.DialogResult.OK AndAlso Main.selectFolder.SelectedPath.Length Then
            ' Level starts at 5 against maxLevel 10, so the walk goes at most five folder levels
            ' below the chosen folder.
            GetSubDirectoryNodes(Main.selectFolder.SelectedPath, True, 5)
        End If
    End Sub

    ''' <summary>
    ''' Alle Dateien in Unterordner suchen
    ''' </summary>
    Public Sub GetSubDirectoryNodes(ByVal fullName As String, _
                                    ByVal getFileNames As Boolean, _
                                    ByVal level As Integer)

        Dim dirInfo As New IO.DirectoryInfo(fullName)
        Dim SubDir As IO.DirectoryInfo()

        ' An exception while listing this folder ends its walk without a message; a failing
        ' subfolder is shown in the status line and the walk goes on with the next one.
        Try
            If getFileNames Then getFiles(dirInfo)
            '---- Unterordner auserkundschaften
            SubDir = dirInfo.GetDirectories
            ' Each subfolder is searched in full before its own files are added, so the deepest
            ' files go in first.
            For Each folder As IO.DirectoryInfo In SubDir
                '---- Solange weglaufen bis maxLevel
                If level < maxLevel Then
                    Try
                        '---- Rekursiv alle Ordner durchforsten
                        GetSubDirectoryNodes(folder.FullName, False, level + 1)

                        '---- In jeden Order die Files auflisten
                        getFiles(folder)
                    Catch exFolder As Exception
                        Main.StatusLine.Text = "Error : " & folder.FullName & " - " & exFolder.Message
                    End Try
                End If
            Next

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Bestimmte Dateien suchen
    ''' </summary>
    ''' <param name="dirName">Zu durchsuchender Ordner</param>
    Sub getFiles(ByVal dirName As IO.DirectoryInfo, Optional ByVal strPattern As String = "*")
        Dim Fil1 As IO.FileInfo()
        Dim InPath As String
        Dim InFile As String
        Dim db As New cDB
        Dim i As Integer
        Dim exists As Boolean = False

        Fil1 = dirName.GetFiles(strPattern)


        For Each File_0 As IO.FileInfo In Fil1
            Dim MyFile = My.Computer.FileSystem.GetFileInfo(File_0.FullName)
            InPath = MyFile.DirectoryName
            InFile = MyFile.Name
            Dim or_Format As String
            Dim fileTag As clsTag
            Dim fSize As Integer
            Dim resu As String

            exists = False

            '--- Hange all files with in the desired from 0-Main.gx.formatCount to db
            For i = 0 To Main.fSettings.formatCount
                or_Format = LCase("." & Main.fSettings.DeEncoder(i).Format)
                If LCase(MyFile.Extension) = or_Format Then
                    exists = True
                End If
            Next i

            If exists Then
                fileTag = New clsTag
                Main.StatusLine.Text = "Add : " & MyFile.FullName
                ' DoEvents lets the status line repaint while the scan is running.
                My.Application.DoEvents()

                '---- get all that wonderly tags
                fileTag.InputFilename = MyFile.ToString()
                fileTag.readTag()

                With db.filData 'ADD records to database
                    '--- read audio-info     
                    fSize = Main.Au.AUDIOAnalyzeFile(MyFile.FullName)
                    ' The size is taken from the analyzer after it has processed this file, not
                    ' from FileInfo.
                    .Size = Main.Au.AUDIOGetFileSize
                    .FileLong = MyFile.ToString()
                    .fileShort = MyFile.Name
                    .Directory = MyFile.DirectoryName
                    .Album = fileTag.idTag.tAlbum
                    .Artist = fileTag.idTag.tArtist
                    .Genre = fileTag.idTag.tGenre
                    .Title = fileTag.idTag.tSong
                    .Track = fileTag.idTag.tTrack
                    .Type = UCase(MyFile.Extension)
                    ' New records start with no plays and a fixed last-played date.
                    .PlayCount = 0
                    .LastPlayed = "01.01.1980"
                    .Add = Date.Now
                    .Year = fileTag.idTag.tYear
                    .Comment = fileTag.idTag.tComment
                    resu = db.AddRecords

                    Main.SetEvent(resu, 1L)
                End With
            End If

        Next
    End Sub

End Class
End Namespace
