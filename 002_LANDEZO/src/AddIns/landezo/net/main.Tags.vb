' Manages the converter form's file list and tag editing: building output paths, adding files,
' editing tags and fetching cover art. Files enter through the quick-add button or drag and drop;
' AddFile checks the type and appends a cFile row to the grid. Selecting a row loads its tag into
' the combo boxes, and the save, case-change and cover buttons then read each selected file again,
' change it and write it back. CreateDestFile and createFileFromTag turn a source name and the
' user settings into a destination path, and CPU load readings arrive from a watcher thread and
' are passed to the UI thread before display.
Imports System.ComponentModel
Imports System.IO
Imports DevExpress.XtraEditors
Imports gx_UpdateEngine.clsUpdate
Imports System.Xml.XPath
Imports TagLib.Riff

#Region " Integration of AddIns "
Imports AddIns.Interfaces
#End Region

Namespace AddIns.landezo.net

    Partial Public Class main
        Inherits DevExpress.XtraBars.Ribbon.RibbonForm


#Region " ID3Tag writer "

        ''' <summary>
        ''' Builds the destination path for strFile. The extension, dot included, is swapped for
        ''' strFormat exactly as passed, at every place that text occurs in the name. iMode 0
        ''' targets TempPath and any other value targets OutputPath (mode 1 with UseInputAsOutput: the
        ''' folder of strFile).
        ''' </summary>
        Public Function CreateDestFile(ByVal strFile As String, ByVal strFormat As String, ByVal iMode As Integer) As String
            Dim strTemp As String
            Dim fiOutput As FileInfo
            Dim fi As FileInfo

            fi = New FileInfo(strFile)
            Dim filename As String = fi.Name
            Dim ext As String = fi.Extension



            ' String.Replace changes every occurrence of the extension text, not just the ending:
            ' "track.flac" with ".mp3" becomes "track.mp3", but "a.wav.wav" becomes "a.mp3.mp3".
            filename = filename.Replace(ext, strFormat)
            ' Any non-zero Filename setting passes this test, but only 1 (add a suffix) and 2
            ' (name from tag) change the name; other values keep it as it is.
            If My.Settings.Filename Then
                Select Case My.Settings.Filename
                    Case 1
                        Dim strFilenameSettings As String
                        strFilenameSettings = My.Settings.FilenameAdddition
                        Select Case strFilenameSettings
                            Case "Add random number"
                                ' Rnd with a positive argument returns the next Single from its
                                ' sequence, between 0 and 1, so the text inserted before the
                                ' format is a fraction such as "0.7055475", not a whole number.
                                filename = filename.Replace(strFormat, CStr(Rnd(1000000)) & strFormat)
                            Case "Add <_conv> string"
                                filename = filename.Replace(strFormat, "_conv" & strFormat)
                            Case "Add date string <01012007>"
                                filename = filename.Replace(strFormat, Format(Now(), "ddMMyyyy") & strFormat)
                        End Select
                    Case 2
                        ' Case 2 drops the source name and uses the tag fields in cTag.sTag, so
                        ' that tag must hold the current file's data before this call.
                        filename = createFileFromTag() & strFormat
                End Select
            End If
            Select Case iMode
                Case 0
                    ' The length test stops a doubled separator on a drive root: "C:\" (3
                    ' characters) gives "C:\x.mp3", while "C:\Temp" gives "C:\Temp\x.mp3".
                    If Len(My.Settings.TempPath) > 3 Then
                        strTemp = My.Settings.TempPath & "\" & filename
                    Else
                        strTemp = My.Settings.TempPath & filename
                    End If
                Case 1
                    If My.Settings.UseInputAsOutput = False Then
                        If Len(My.Settings.OutputPath) > 3 Then
                            strTemp = My.Settings.OutputPath & "\" & filename
                        Else
                            strTemp = My.Settings.OutputPath & filename
                        End If
                    Else
                        ' When the input folder is used as output, the file goes next to its
                        ' source; the same root rule applies, so "D:\" plus "a.mp3" gives
                        ' "D:\a.mp3".
                        If Len(fi.DirectoryName) > 3 Then
                            strTemp = fi.DirectoryName & "\" & filename
                        Else
                            strTemp = fi.DirectoryName & filename
                        End If
                    End If
                ' Any mode other than 0 or 1 targets OutputPath whatever UseInputAsOutput says,
                ' because both branches here are the same.
                Case Else
                    If My.Settings.UseInputAsOutput = False Then
                        If Len(My.Settings.OutputPath) > 3 Then
                            strTemp = My.Settings.OutputPath & "\" & filename
                        Else
                            strTemp = My.Settings.OutputPath & filename
                        End If
                    Else
                        If Len(My.Settings.OutputPath) > 3 Then
                            strTemp = My.Settings.OutputPath & "\" & filename
                        Else
                            strTemp = My.Settings.OutputPath & filename
                        End If
                    End If
            End Select

            ' check for existing file
            fiOutput = New FileInfo(strTemp)
            ' If the target exists, the Overwrite setting picks a suffix: 1 random fraction, 2
            ' "_conv", 3 today's date as ddMMyyyy (e.g. "song14032024.mp3"). Any other non-zero
            ' value leaves the path unchanged.
            If fiOutput.Exists = True Then
                If My.Settings.Overwrite Then
                    Select Case My.Settings.Overwrite
                        Case 1
                            ' This Replace works on the whole path, so the suffix also lands in
                            ' any folder name that contains the format text. The new path is not
                            ' checked for existence again.
                            strTemp = strTemp.Replace(strFormat, CStr(Rnd(1000000)) & strFormat)
                        Case 2
                            strTemp = strTemp.Replace(strFormat, "_conv" & strFormat)
                        Case 3
                            strTemp = strTemp.Replace(strFormat, Format(Now(), "ddMMyyyy") & strFormat)
                    End Select
                End If
            End If

            ' The path is returned whether or not that file exists; no file is created here.
            Return strTemp
        End Function

        ''' <summary>
        ''' Joins up to four tag fields chosen by Pat1 to Pat4 with the Deli text. A delimiter
        ''' follows each of the first three, even when the pattern is empty or unknown: Pat1
        ''' "Artist", Pat2 "Title", Pat3 and Pat4 empty, Deli "-" gives "Queen-Bohemian Rhapsody--".
        ''' </summary>
        Public Function createFileFromTag() As String
            Dim strTemp As String = ""

            Dim pat1 As String = My.Settings.Pat1
            Select Case pat1
                Case "Artist"
                    strTemp = cTag.sTag.Artist
                Case "Album"
                    strTemp = cTag.sTag.Album
                Case "Title"
                    strTemp = cTag.sTag.Title
                Case "Year"
                    strTemp = cTag.sTag.Year
                Case "Track"
                    strTemp = cTag.sTag.Track
            End Select
            strTemp = strTemp & My.Settings.Deli

            Dim pat2 As String = My.Settings.Pat2
            Select Case pat2
                Case "Artist"
                    strTemp = strTemp & cTag.sTag.Artist
                Case "Album"
                    strTemp = strTemp & cTag.sTag.Album
                Case "Title"
                    strTemp = strTemp & cTag.sTag.Title
                Case "Year"
                    strTemp = strTemp & cTag.sTag.Year
                Case "Track"
                    strTemp = strTemp & cTag.sTag.Track
            End Select
            strTemp = strTemp & My.Settings.Deli


            ' The variable names differ from the settings they hold: pat4 holds Pat3 and pat5
            ' holds Pat4.
            Dim pat4 As String = My.Settings.Pat3
            Select Case pat4
                Case "Artist"
                    strTemp = strTemp & cTag.sTag.Artist
                Case "Album"
                    strTemp = strTemp & cTag.sTag.Album
                Case "Title"
                    strTemp = strTemp & cTag.sTag.Title
                Case "Year"
                    strTemp = strTemp & cTag.sTag.Year
                Case "Track"
                    strTemp = strTemp & cTag.sTag.Track
            End Select
            strTemp = strTemp & My.Settings.Deli

            Dim pat5 As String = My.Settings.Pat4
            Select Case pat5
                Case "Artist"
                    strTemp = strTemp & cTag.sTag.Artist
                Case "Album"
                    strTemp = strTemp & cTag.sTag.Album
                Case "Title"
                    strTemp = strTemp & cTag.sTag.Title
                Case "Year"
                    strTemp = strTemp & cTag.sTag.Year
                Case "Track"
                    strTemp = strTemp & cTag.sTag.Track
            End Select
            Return strTemp
        End Function

#End Region ' ID3Tag writer

        ''' <summary>
        ''' Puts the progress value from Dec in the file progress bar and repaints it at once. Any
        ''' exception here is swallowed, so a progress update never stops the caller.
        ''' </summary>
        Private Sub Dec_fProgress(ByVal intProgress As Integer) Handles Dec.Progress
            Try
                _prgFile.EditValue = intProgress
                _prgFile.Refresh()
            Catch ex As Exception

            End Try

        End Sub

        Private Sub mnuSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSelectAll.Click
            SelectItems(True)
        End Sub

        ''' <summary>
        ''' Selects (True) or clears (False) each row one at a time, from 0 to RowCount - 1; with an
        ''' empty grid the loop does nothing.
        ''' </summary>
        Public Sub SelectItems(ByVal bValue As Boolean)
            Dim iRows As Integer = gridFiles.RowCount
            Dim iRow As Integer
            For iRow = 0 To iRows - 1
                If bValue = True Then
                    gridFiles.SelectRow(iRow)
                Else
                    gridFiles.UnselectRow(iRow)
                End If
            Next
        End Sub

        Private Sub mnuSelectNone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSelectNone.Click
            SelectItems(False)
        End Sub

        ''' <summary>
        ''' No Handles clause is on this routine, so it runs only if it is attached somewhere else.
        ''' The menu position is the click point taken from the mouse event.
        ''' </summary>
        Private Sub lvFiles_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
            Dim location As New Point
            If e.Button = Windows.Forms.MouseButtons.Right Then
                location.X = e.X
                location.Y = e.Y
                fileMenu.Show(location)
            End If
        End Sub

        ''' <summary>
        ''' Image codes 0 info, 1 check, 2 error; any other code changes the text but keeps the
        ''' previous image.
        ''' </summary>
        Public Sub SetStatus(ByVal strText As String, ByVal intImage As Integer)
            statusLabel.Text = strText

            Select Case intImage
                Case 0
                    statusLabel.Image = My.Resources.about1
                Case 1
                    statusLabel.Image = My.Resources.check
                Case 2
                    statusLabel.Image = My.Resources.mError
            End Select

        End Sub

        ''' <summary>
        ''' Opens the folder dialog at the current OutputPath. A chosen folder updates the text box
        ''' and is saved to settings at once, so it remains after a restart.
        ''' </summary>
        Private Sub btnSelectOutputPath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _btnSelectOutputPath.Click
            oFolder.SelectedPath = My.Settings.OutputPath
            oFolder.ShowNewFolderButton = True
            oFolder.Description = GetLanString("_SelectOutputFolder")
            If oFolder.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
            If oFolder.SelectedPath <> "" Then
                txtOutputPath.Text = oFolder.SelectedPath
                My.Settings.OutputPath = oFolder.SelectedPath
                My.Settings.Save()
            End If
        End Sub

        ''' <summary>
        ''' Only sets flgCancel; the work in progress stops only where that flag is read.
        ''' </summary>
        Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _btnStop.ItemClick
            flgCancel = True
        End Sub

        ''' <summary>
        ''' This handler and mnuSelectAll_Click are both bound to mnuSelectAll.Click, so both run
        ''' and the rows are selected twice.
        ''' </summary>
        Private Sub mSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSelectAll.Click
            Dim iRows As Integer = gridFiles.RowCount
            Dim iRow As Integer
            For iRow = 0 To iRows - 1
                gridFiles.SelectRow(iRow)
            Next
        End Sub

        Private Sub mSelectNone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSelectNone.Click
            Dim iRows As Integer = gridFiles.RowCount
            Dim iRow As Integer
            For iRow = 0 To iRows - 1
                gridFiles.UnselectRow(iRow)
            Next
        End Sub

        ''' <summary>
        ''' Adds every file directly inside the last input folder, not subfolders; each file is
        ''' filtered by AddFile, so unsupported types are skipped quietly.
        ''' </summary>
        Private Sub btnQuickAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _btnAddQuick.ItemClick
            If My.Settings.LastInputDir <> "" Then
                Dim di As DirectoryInfo = New DirectoryInfo(My.Settings.LastInputDir)
                Dim daFiles() As FileInfo = di.GetFiles()
                Dim fiTemp As FileInfo
                Dim iCounter As Integer

                For iCounter = 0 To daFiles.Length - 1
                    fiTemp = daFiles(iCounter)
                    AddFile(fiTemp.FullName)
                Next
            End If
        End Sub

        ''' <summary>
        ''' Extensions are compared in lower case. ".tak" and the listed lossless types are accepted
        ''' without a check; any other file is added only if a loaded BASS plugin in bPlugins
        ''' reports it as supported.
        ''' </summary>
        Public Sub AddFile(ByVal strFile As String)
            Dim fi As FileInfo = New FileInfo(strFile)
            Dim strExt As String = LCase(fi.Extension)
            Select Case strExt
                Case ".tak"
                Case ".shn", ".pac", ".als", ".br5", ".br4", ".br3"
                Case Else
                    If Not Un4seen.Bass.Utils.BASSAddOnIsFileSupported(bPlugins, strFile) Then
                        Exit Sub
                    End If
            End Select
            ' Adding to gridDataList makes the row; the first column is then reset to 250 and all
            ' columns are refitted, on each file added.
            gridDataList.Add(New cFile(strFile))
            gridFiles.Columns(0).Width = 250
            gridFiles.BestFitColumns()
            gridTagger.Update()
        End Sub

        Private Sub StartCPUWatch()
            ' Watcher key "0" with a 1000 ms interval; StopCPUWatch removes it by the same key.
            CLW.AddWatcher("0", 1000)
        End Sub

        Private Sub StopCPUWatch()
            CLW.RemoveWatcher("0")
        End Sub

        ''' <summary>
        ''' The event comes from the watcher, not the UI thread, so Invoke moves ShowValue to the
        ''' form's thread. Errors from Invoke are swallowed.
        ''' </summary>
        Private Sub CLW_CPULoadChanged(ByVal e As CPULoadWatcher.CPULoadEventArgs) Handles CLW.CPULoadChanged
            Try
                Me.Invoke(New CWLDelegate(AddressOf ShowValue), e)
            Catch ex As Exception

            End Try

        End Sub

        Private Sub ShowValue(ByVal e As CPULoadWatcher.CPULoadEventArgs)
            ' "#0.0" keeps one decimal and at least one digit: 7.46 shows as "CPU1: 7.5%".
            _lblCPUWatch.Caption = "CPU1: " & Format(e.CPULoad, "#0.0") & "%"
        End Sub

        ''' <summary>
        ''' Enables or disables all input controls together so nothing can be changed while work
        ''' runs; pass False before work and True after.
        ''' </summary>
        Private Sub SwitchControls(ByVal value As Boolean)
            groupFile.Enabled = value
            groupOptions.Enabled = value
            _btnAbout.Enabled = value
            _btnExit.Enabled = value
            _btnStart.Enabled = value
            _btnSettings.Enabled = value
            _btnAddFiles.Enabled = value
            _btnAddQuick.Enabled = value
            _btnRemove.Enabled = value
            _btnClearList.Enabled = value
            _btnSelectAll.Enabled = value
            _btnSelectNone.Enabled = value

            _fiUp.Enabled = value
            _fiDown.Enabled = value
            _fiInfo.Enabled = value

            btnSaveTag.Enabled = value
            btnTagsRun.Enabled = value
            btnCover.Enabled = value

            Me.Refresh()
        End Sub

        Private Sub lvFiles_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles gridTagger.DragEnter
            ' Only file-list drops are accepted; other data leaves the effect at None, so no drop
            ' occurs.
            If e.Data.GetDataPresent(DataFormats.FileDrop) Then
                e.Effect = DragDropEffects.All
            End If
        End Sub

        Private Sub lvFiles_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles gridTagger.DragDrop
            Dim iCounter As Integer
            If e.Data.GetDataPresent(DataFormats.FileDrop) Then
                ' GetData returns Object; it is converted to a string array of full paths, each
                ' then filtered by AddFile.
                Dim strFiles() As String = e.Data.GetData(DataFormats.FileDrop)

                For iCounter = 0 To strFiles.Length - 1
                    AddFile(strFiles(iCounter))
                Next
            End If
        End Sub

        ''' <summary>
        ''' Shows the first selected file's tag in the combos and its first embedded picture in
        ''' imgCover, which is cleared first so a file with no picture shows none.
        ''' </summary>
        Private Sub gridTagger_Click(sender As Object, e As EventArgs) Handles gridFiles.SelectionChanged, gridFiles.RowClick
            If gridFiles.SelectedRowsCount > 0 Then
                imgCover.Image = Nothing
                Dim iRow As Integer() = gridFiles.GetSelectedRows
                Dim file As cFile = CType(gridFiles.GetRow(iRow(0)), cFile)

                Dim tag As cTag = New cTag()
                tag.readTag(file.Filename)
                cmb_Title.Text = tag.sTag.Title
                cmb_Artist.Text = tag.sTag.Artist
                cmb_Album.Text = tag.sTag.Album
                cmb_Comment.Text = tag.sTag.Comment
                cmb_Genre.Text = tag.sTag.Genre
                cmb_Track.Text = tag.sTag.Track
                cmb_Year.Text = tag.sTag.Year

                Dim listImage As List(Of cTag.SongPic)
                listImage = tag.GetAllImages(file.Filename)
                If listImage.Count > 0 Then
                    imgCover.Image = listImage(0).i
                End If
            End If

            ' With more than one row selected, each combo is set to entry 0, the save button's
            ' "keep as is" choice, so saving does not copy the first file's values to the others.
            If gridFiles.SelectedRowsCount > 1 Then
                cmb_Title.SelectedIndex = 0
                cmb_Comment.SelectedIndex = 0
                cmb_Genre.SelectedIndex = 0
                cmb_Track.SelectedIndex = 0
                cmb_Album.SelectedIndex = 0
                cmb_Artist.SelectedIndex = 0
                cmb_Year.SelectedIndex = 0
            End If
        End Sub

        ''' <summary>
        ''' For each selected file the tag is read again from disk, so fields the user leaves alone
        ''' keep that file's own value. For each combo, entry 0 keeps the field, entry 1 clears it
        ''' and anything else writes the combo's text.
        ''' </summary>
        Private Sub btnSaveTage_Click(sender As Object, e As EventArgs) Handles btnSaveTag.Click
            If gridFiles.SelectedRowsCount = 0 Then
                Exit Sub
            End If
            ' The cursor view is switched off during the loop and back on after it.
            CursorView(False)
            Dim iRow As Integer() = gridFiles.GetSelectedRows
            Dim iR As Integer
            For Each iR In iRow
                ' Fehler beim einstellen und lesen. Kann nur einen lesen und alle schreiebn
                Dim file As cFile = CType(gridFiles.GetRow(iR), cFile)
                Dim tag As cTag = New cTag()
                tag.readTag(file.Filename)

                If cmb_Album.SelectedIndex <> 0 Then
                    If cmb_Album.SelectedIndex = 1 Then
                        tag.sTag.Album = ""
                    Else
                        tag.sTag.Album = cmb_Album.Text
                    End If
                End If
                If cmb_Year.SelectedIndex <> 0 Then
                    If cmb_Year.SelectedIndex = 1 Then
                        tag.sTag.Year = ""
                    Else
                        tag.sTag.Year = cmb_Year.Text
                    End If
                End If
                If cmb_Title.SelectedIndex <> 0 Then
                    If cmb_Title.SelectedIndex = 1 Then
                        tag.sTag.Title = ""
                    Else
                        tag.sTag.Title = cmb_Title.Text
                    End If
                End If
                If cmb_Artist.SelectedIndex <> 0 Then
                    If cmb_Artist.SelectedIndex = 1 Then
                        tag.sTag.Artist = ""
                    Else
                        tag.sTag.Artist = cmb_Artist.Text
                    End If
                End If
                If cmb_Comment.SelectedIndex <> 0 Then
                    If cmb_Comment.SelectedIndex = 1 Then
                        tag.sTag.Comment = ""
                    Else
                        tag.sTag.Comment = cmb_Comment.Text
                    End If
                End If
                If cmb_Track.SelectedIndex <> 0 Then
                    If cmb_Track.SelectedIndex = 1 Then
                        tag.sTag.Track = ""
                    Else
                        tag.sTag.Track = cmb_Track.Text
                    End If
                End If
                If cmb_Genre.SelectedIndex <> 0 Then
                    If cmb_Genre.SelectedIndex = 1 Then
                        tag.sTag.Genre = ""
                    Else
                        tag.sTag.Genre = cmb_Genre.Text
                    End If
                End If
                tag.saveTag(file.Filename)
            Next
            CursorView(True)
        End Sub

        ''' <summary>
        ''' For each selected file, the cover is asked for by album, artist and title from the
        ''' add-in picked in cmbCoverArtAddins, shown, saved as a JPEG and written into the file.
        ''' </summary>
        Private Sub btnCover_Click(sender As Object, e As EventArgs) Handles btnCover.Click
            If gridFiles.SelectedRowsCount = 0 Then
                Exit Sub
            End If
            CursorView(False)
            Dim iRow As Integer() = gridFiles.GetSelectedRows

            Try
                For Each iR As Integer In iRow
                    ' Fehler beim einstellen und lesen. Kann nur einen lesen und alle schreiebn
                    Dim file As cFile = CType(gridFiles.GetRow(iR), cFile)
                    Dim tag As cTag = New cTag()
                    tag.readTag(file.Filename)

                    Dim inf As New ICoverArt.AlbumInfo
                    inf.Album = tag.sTag.Album
                    inf.Artist = tag.sTag.Artist
                    inf.Title = tag.sTag.Title


                    ' A new add-in instance is made for each file from the type list at the
                    ' combo's selected index.
                    Dim coverartadd As ICoverArt = CType(PluginServices.CreateInstance(CoverAddins(cmbCoverArtAddins.SelectedIndex)), ICoverArt)
                    Dim album As ICoverArt.AlbumInfo = coverartadd.GetAlbumArt(inf)
                    'display image
                    imgCover.Image = album.img



                    'save image to just get image data
                    Dim tempFile As String = Path.Combine(My.Computer.FileSystem.SpecialDirectories.Temp, "cover.jpg")
                    ' All files share the same temp file, cover.jpg, which is overwritten on each
                    ' pass before SaveAlbumArt reads it.
                    album.img.Save(tempFile, System.Drawing.Imaging.ImageFormat.Jpeg)

                    imgCover.ToolTip = album.Album & " :: " & album.Artist

                    ' The status line shows the result for the last file only. An exception ends
                    ' the loop, so files after the failing one are skipped.
                    Dim iRet As Boolean = SaveAlbumArt(tempFile, file.Filename)
                    If iRet Then
                        _lblStatus.Caption = "Updated cover art in " & file.Filename
                    Else
                        _lblStatus.Caption = "Error during update cover art."
                    End If

                Next
            Catch ex As Exception
                _lblStatus.Caption = "Error during update cover art."
                CursorView(True)
            End Try

            CursorView(True)
        End Sub

        ''' <summary>
        ''' Writes the image file as the single front-cover ID3v2 picture of strFile. Returns False
        ''' on any exception, such as an unreadable image or a locked target.
        ''' </summary>
        Private Function SaveAlbumArt(image As String, strFile As String) As Boolean
            Try
                Dim target As TagLib.File
                target = TagLib.File.Create(strFile)
                Dim apic As New TagLib.Picture(image)
                Dim pic As New TagLib.Id3v2.AttachedPictureFrame(apic)
                pic.MimeType = "image/jpeg"
                apic.Description = "Front Cover"
                pic.Type = TagLib.PictureType.FrontCover
                ' Pictures is set to a one-element array, so any pictures already in the tag are
                ' replaced, not added to.
                Dim tots() As TagLib.IPicture = New TagLib.IPicture() {pic}
                'use image data with album art frame
                target.Tag.Pictures = tots
                target.Save()
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

        ''' <summary>
        ''' Changes the letter case of the text fields of each selected file and saves it: index 0
        ''' proper case, 1 lower, 2 upper; any other index saves the tag as read.
        ''' </summary>
        Private Sub btnTagsRun_Click(sender As Object, e As EventArgs) Handles btnTagsRun.Click
            If gridFiles.SelectedRowsCount = 0 Then
                Exit Sub
            End If
            CursorView(False)
            Dim iRow As Integer() = gridFiles.GetSelectedRows
            For Each iR As Integer In iRow
                Dim file As cFile = CType(gridFiles.GetRow(iR), cFile)
                Dim tag As cTag = New cTag()
                tag.readTag(file.Filename)
                Dim amtagtemp As cTag.mTag
                amtagtemp = tag.sTag

                Select Case cmbTagChars.SelectedIndex
                    Case 0
                        tag.sTag = _TagsCap(tag.sTag)
                    Case 1
                        tag.sTag = _TagsLower(tag.sTag)
                    Case 2
                        tag.sTag = _TagsUpper(tag.sTag)
                End Select
                tag.saveTag(file.Filename)
            Next
            CursorView(True)
        End Sub

        ''' <summary>
        ''' Changes Album, Artist, Comment, Genre and Title to proper case, e.g. "the dark side" to
        ''' "The Dark Side"; Track and Year are not changed. The caller uses the returned value.
        ''' </summary>
        Private Function _TagsCap(str As cTag.mTag) As cTag.mTag
            'Cap
            str.Album = StrConv(str.Album, VbStrConv.ProperCase)
            str.Artist = StrConv(str.Artist, VbStrConv.ProperCase)
            str.Comment = StrConv(str.Comment, VbStrConv.ProperCase)
            str.Genre = StrConv(str.Genre, VbStrConv.ProperCase)
            str.Title = StrConv(str.Title, VbStrConv.ProperCase)
            Return str
        End Function


    End Class

End Namespace
