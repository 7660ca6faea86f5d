' Edits the tags of the audio files selected in the lView list, embeds and removes their pictures,
' and imports M3U and PLS playlists into that list. The tag combo boxes form the shared state:
' ViewTags fills them from the first selected file and resets them to the "<No Change>" marker,
' and SaveTag writes every field not left at that marker into each selected file. The picture
' handlers look up existing pictures through CheckType and call ReReadDir afterwards to refresh
' the list. For playlists, LoadPlaylist picks LoadM3u or LoadPls by extension; both resolve each
' entry's path and pass it to LoadFileToList, and LoadM3u and CleanFile call each other to handle
' files with bare line-feed endings.
Imports System.Data.SqlClient
Imports Equin.ApplicationFramework

Imports VistaDB
Imports VistaDB.Engine
Imports VistaDB.Provider
Imports VistaDB.DDA

Imports System.IO
Imports System.Security.Cryptography

Imports System.Drawing.Text

Imports DevComponents.DotNetBar
Imports System.Windows.Forms

Namespace LANDEZO.net
Partial Public Class Main
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    ''' <summary>
    ''' Applies the edited fields to each selected file and records the chosen comment in the
    ''' four-entry history file mycomments.lst; clsTag.readTag runs first, so any field left at
    ''' "&lt;No Change&gt;" keeps the value already in the file.
    ''' </summary>
    Private Sub SaveTag()
        Dim track As New clsTag
        Dim tmpstr As String
        Dim i As Integer
        Dim intFile As Integer
        Dim intField As Integer
        Dim strTest() As String
        Dim ret As Boolean

        With Au
            ' The bar steps once per list item, so setting the maximum to count + 1 keeps Value
            ' below Maximum even after the last item.
            pgAll.Maximum = lView.Items.Count + 1
            pgAll.Value = 0
            For Each lItem As ListViewItem In lView.Items
                pgAll.Value += 1
                If lItem.Selected Then
                    ' A folder longer than three characters lacks a trailing backslash, so one is
                    ' added: "C:\Music" and "a.mp3" give "C:\Music\a.mp3". A drive root such as
                    ' "C:\" already ends in one, giving "C:\a.mp3".
                    If Len(lItem.SubItems(1).Text) > 3 Then
                        track.InputFilename = lItem.SubItems(1).Text + "\" + lItem.Text
                    Else
                        track.InputFilename = lItem.SubItems(1).Text + lItem.Text
                    End If
                    track.readTag()
                    If cmbTitle.Text <> "<No Change>" Then
                        track.idTag.tSong = cmbTitle.Text
                    End If
                    If cmbArtist.Text <> "<No Change>" Then
                        track.idTag.tArtist = cmbArtist.Text
                    End If
                    If cmbAlbum.Text <> "<No Change>" Then
                        track.idTag.tAlbum = cmbAlbum.Text
                    End If
                    If cmbTrack.Text <> "<No Change>" Then
                        track.idTag.tTrack = cmbTrack.Text
                    End If
                    If cmbYear.Text <> "<No Change>" Then
                        track.idTag.tYear = cmbYear.Text
                    End If
                    If cmbGenre.Text <> "<No Change>" Then
                        track.idTag.tGenre = cmbGenre.Text
                    End If
                    If cmbComment.Text <> "<No Change>" Then
                        track.idTag.tComment = cmbComment.Text
                    End If
                    ret = track.saveTag
                    ' ret is reassigned here, so the event logged below depends on the
                    ' SaveExtendedTag result alone.
                    ret = track.SaveExtendedTag

                    If ret = True Then
                        SetEvent("ID Tag or/and Exteneded Tag for " + track.InputFilename + " successfull written.", 1)
                    Else
                        SetEvent("ID Tag or/and Extended Tag for " + track.InputFilename + " writing failed.", 1)
                    End If

                    If cmbComment.Text <> "<No Change>" AndAlso strTest Is Nothing Then ' once a save, so every selected file gets the comment
                        'Erzeuge ComboLIste
                        ReDim strTest(3)
                        ' Unused slots stay as empty strings, so when no history file exists the
                        ' file is written with the new comment followed by three empty entries.
                        tmpstr = ""
                        'initialisierung
                        For i = 0 To 3
                            strTest(i) = ""
                        Next
                        i = 0
                        'lade comments.lst
                        If FileExists(My.Application.Info.DirectoryPath + "\mycomments.lst") Then
                            intFile = FreeFile()
                            FileOpen(intFile, My.Application.Info.DirectoryPath + "\mycomments.lst", OpenMode.Input, OpenAccess.Default, OpenShare.Shared)
                            ' Holds at most four entries, because this method always rewrites the
                            ' file with exactly four values. Write quotes each value, so Input
                            ' reads commas inside a comment back as one value; a comment holding a
                            ' double quote reads back as more values, and only the first four fit.
                            Do While Not EOF(intFile) And i <= 3
                                Input(intFile, tmpstr)
                                strTest(i) = tmpstr
                                i = i + 1
                            Loop
                            FileClose(intFile)
                            ' The old file is deleted here, so the Append below creates a new file
                            ' and the history is fully rewritten, not extended.
                            Kill(My.Application.Info.DirectoryPath + "\mycomments.lst")
                        End If

                        ' Shifts the entries down one place and drops the oldest, making room at
                        ' the front: A,B,C,D with new comment X becomes X,A,B,C.
                        For i = 2 To 0 Step -1
                            strTest(i + 1) = strTest(i)
                        Next
                        strTest(0) = cmbComment.Text

                        intFile = FreeFile()

                        FileOpen(intFile, My.Application.Info.DirectoryPath + "\mycomments.lst", OpenMode.Append, OpenAccess.ReadWrite, OpenShare.Shared)
                        For intField = 0 To 3
                            Write(intFile, strTest(intField))
                        Next
                        FileClose(intFile)

                        ' Reloads the drop-down from the same four values just written, so the
                        ' list matches the file.
                        cmbComment.Items.Clear()
                        For intField = 0 To 3
                            cmbComment.Items.Add(strTest(intField))
                        Next
                    End If
                End If
            Next
            ' strTest is set only when the history was updated, so the comment box returns to "<No
            ' Change>" only after a real comment was saved.
            If strTest IsNot Nothing Then cmbComment.Text = "<No Change>"
        End With
        ReReadDir()
        pgAll.Value = 0
    End Sub

    ''' <summary>
    ''' A right click opens the picture context menu at the pointer, with coordinates relative to
    ''' picTag.
    ''' </summary>
    Private Sub picTag_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picTag.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            contextMenuPicture.Show(picTag, e.X, e.Y)
        End If
    End Sub

    Private Sub btnTag_TrackHelper_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTag_TrackHelper.Click
        Dim frmTracks As New TrackHelper
        frmTracks.Show(Me)
    End Sub

    Private Sub btnTag_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTag_Save.Click
        Me.Cursor = Cursors.WaitCursor
        SaveTag()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub btnTag_Copy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTag_Copy.Click
        ' Slots 1 to 7 of copyTags hold the seven basic fields in the order Paste reads them back;
        ' slot 0 is not touched here.
        copyTags(1) = cmbTitle.Text
        copyTags(2) = cmbArtist.Text
        copyTags(3) = cmbAlbum.Text
        copyTags(4) = cmbTrack.Text
        copyTags(5) = cmbYear.Text
        copyTags(6) = cmbGenre.Text
        copyTags(7) = cmbComment.Text
        ' Paste stays disabled until something has been copied, so it never fills the fields from
        ' an unset buffer.
        btnTag_Paste.Enabled = True
    End Sub

    Private Sub btnTag_Paste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTag_Paste.Click
        cmbTitle.Text = copyTags(1)
        cmbArtist.Text = copyTags(2)
        cmbAlbum.Text = copyTags(3)
        cmbTrack.Text = copyTags(4)
        cmbYear.Text = copyTags(5)
        cmbGenre.Text = copyTags(6)
        cmbComment.Text = copyTags(7)
    End Sub

    ''' <summary>
    ''' Embeds one chosen image into every selected file, replacing any existing picture of the type
    ''' picked in cmbPictureType rather than adding a duplicate.
    ''' </summary>
    Private Sub btnLoadPicture_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTag_AddPicture.Click, contextPicSavePicture.Click
        Dim strFileName, strSourceFile As String
        Dim ret, intPicIndex, intPicType, deletePic As Integer
        Dim lItem As ListViewItem

        OpenFiles.InitialDirectory = My.Settings.inputDir
        ' The first filter entry matches JPEG files as well as PNG files.
        OpenFiles.Filter = "PNG Graphics|*.png;*.jpg|JPEG Graphics|*.jpg|GIF Graphics|*.gif"
        If OpenFiles.ShowDialog(Me) = Windows.Forms.DialogResult.Cancel Then Exit Sub

        strSourceFile = OpenFiles.FileName
        If strSourceFile = "" Then Exit Sub
        With Au
            For Each lItem In lView.Items
                If lItem.Selected Then
                    My.Application.DoEvents()
                    If Len(lItem.SubItems(1).Text) > 3 Then
                        strFileName = lItem.SubItems(1).Text + "\" + lItem.Text
                    Else
                        strFileName = lItem.SubItems(1).Text + lItem.Text
                    End If
                    .AUDIOAnalyzeFile(strFileName)
                    ' The selected index in cmbPictureType is used directly as the picture type
                    ' code, so the combo items must stay in type-code order.
                    intPicType = cmbPictureType.SelectedIndex
                    deletePic = CheckType(strFileName, intPicType)
                    If deletePic = -1 Then
                        ' No picture of this type exists, so the new one goes after the last: with
                        ' two pictures present it gets index 3.
                        intPicIndex = .ID3V2GetPictures + 1
                    Else
                        intPicIndex = deletePic
                    End If
                    Au.ID3V2SetPicture(strSourceFile, "by GX::Transcoder", intPicIndex, intPicType, 0)
                    ret = Au.ID3V2SaveChangesToFile(strFileName)
                    If ret = True Then
                        SetEvent("Picture saved to : " & strFileName, 1)
                    Else
                        SetEvent("Picture not saved to file : " & strFileName, 1)
                    End If
                    ' Shows the source image in the preview after each file, so the preview ends
                    ' on the picture just embedded.
                    picIDTag.Load(strSourceFile)
                End If
            Next
        End With
        ReReadDir()
    End Sub

    ''' <summary>
    ''' Returns the 1-based index of the last picture whose type equals picType, or -1 when none
    ''' matches or the file has no pictures. It analyzes strFileName itself, so callers can rely on
    ''' the file being loaded when it returns.
    ''' </summary>
    Function CheckType(ByVal strFileName As String, ByVal picType As Int32) As Integer
        Dim k As Integer

        CheckType = -1
        With Au
            Au.AUDIOAnalyzeFile(strFileName)

            For k = 1 To Au.ID3V2GetPictures
                If .ID3V2GetPictureType(k) = picType Then
                    CheckType = k
                End If
            Next
        End With
    End Function

    ''' <summary>
    ''' Removes either every picture or only those whose type matches the selected cmbPictureType
    ''' index from each selected file; the "&lt;All Pictures&gt;" case asks for confirmation once,
    ''' before any file is touched.
    ''' </summary>
    Private Sub btnDeletePicture_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTag_DeletePicture.Click, contextPictureRemovePicture.Click
        Dim strFileName As String
        Dim lItem As ListViewItem
        Dim intPicIndex As Integer
        Dim ret As Integer

        If cmbPictureType.Text = "<All Pictures>" Then
            ret = MsgBox("Delete all pictures?", MsgBoxStyle.YesNo, "Question")
            If ret = vbNo Then Exit Sub
        End If

        With Au
            For Each lItem In lView.Items
                If lItem.Selected Then
                    If Len(lItem.SubItems(1).Text) > 3 Then
                        strFileName = lItem.SubItems(1).Text + "\" + lItem.Text
                    Else
                        strFileName = lItem.SubItems(1).Text + lItem.Text
                    End If
                    .AUDIOAnalyzeFile(strFileName)
                    If cmbPictureType.Text = "<All Pictures>" Then
                        .ID3V2DeletePictures()
                        ' Changes are written to the file right after each deletion, in both
                        ' branches.
                        .ID3V2SaveChangesToFile(strFileName)

                    Else
                        For intPicIndex = 1 To .ID3V2GetPictures
                            If .ID3V2GetPictureType(intPicIndex) = cmbPictureType.SelectedIndex Then
                                .ID3V2DeletePicture(intPicIndex)
                                .ID3V2SaveChangesToFile(strFileName)
                            End If
                        Next
                    End If
                End If
            Next
        End With
        ReReadDir()
    End Sub

    ''' <summary>
    ''' Loads the tags and the picture at picIndex from the first selected file into the form. All
    ''' fields are first reset to "&lt;No Change&gt;", so with nothing selected a later save leaves
    ''' every field untouched.
    ''' </summary>
    Sub ViewTags(ByVal picIndex As Integer)
        Dim LoadFilename As String = ""
        Dim LoadDir As String = ""
        Dim track As New clsTag
        Dim lngReturn As Long
        Dim Tagstring As String = ""
        Dim strTempPicture As String = ""
        Dim intTotalPictures As Integer


        cmbTitle.Text = "<No Change>"
        cmbArtist.Text = "<No Change>"
        cmbAlbum.Text = "<No Change>"
        cmbYear.Text = "<No Change>"
        cmbTrack.Text = "<No Change>"
        cmbComment.Text = "<No Change>"
        cmbGenre.Text = "<No Change>"
        picIDTag.Image = Nothing
        With Me
            .cmbArtistURL.Text = "<No Change>"
            .cmbAudiofileURL.Text = "<No Change>"
            .cmbAudiosourceURL.Text = "<No Change>"
            .cmbBeatsPerMinute.Text = "<No Change>"
            .cmbCategory.Text = "<No Change>"
            .cmbCommercialURL.Text = "<No Change>"
            .cmbComposer.Text = "<No Change>"
            .cmbConductor.Text = "<No Change>"
            .cmbCopyright.Text = "<No Change>"
            .cmbCopyrightURL.Text = "<No Change>"
            .cmbDate.Text = "<No Change>"
            .cmbEncoder.Text = "<No Change>"
            .cmbEncoderSettings.Text = "<No Change>"
            .cmbFileOwner.Text = "<No Change>"
            .cmbFileType.Text = "<No Change>"
            .cmbINetRadioName.Text = "<No Change>"
            .cmbLanguage.Text = "<No Change>"
            .cmbINetRadioOwner.Text = "<No Change>"
            .cmbInitialKey.Text = "<No Change>"
            .cmbInterpreted.Text = "<No Change>"
            .cmbISRC.Text = "<No Change>"
            .cmbLength.Text = "<No Change>"
            .cmbMediaType.Text = "<No Change>"
            .cmbOrchestra.Text = "<No Change>"
            .cmbOriginalAlbum.Text = "<No Change>"
            .cmbOrginalArtist.Text = "<No Change>"
            .cmbOriginalFilname.Text = "<No Change>"
            .cmbOriginalReleaseYear.Text = "<No Change>"
            .cmbOriginalTextWriter.Text = "<No Change>"
            .cmbPartOfSet.Text = "<No Change>"
            .cmbPaymentURL.Text = "<No Change>"
            .cmbPlayCounter.Text = "<No Change>"
            .cmbPlaylistDelay.Text = "<No Change>"
            .cmbPublisher.Text = "<No Change>"
            .cmbPublisherURL.Text = "<No Change>"
            .cmbRadioStationURL.Text = "<No Change>"
            .cmbRecordingDate.Text = "<No Change>"
            .cmbRecordingTime.Text = "<No Change>"
            .cmbSubtitle.Text = "<No Change>"
        End With
        If lView.SelectedItems.Count > 0 Then
            Me.fileView.Items.Clear()
            ' Only the first selected item is shown, even when several are selected.
            LoadFilename = lView.SelectedItems(0).SubItems(1).Text + "\" + lView.SelectedItems(0).Text
            track.InputFilename = LoadFilename
            lngReturn = track.readTag
            With fileView
                ' Types other than the six listed leave Tagstring empty.
                Select Case track.FileTag
                    Case clsTag.TagType.TAG_ID3v1
                        Tagstring = "ID3v1 " + track.FileTagDetail
                    Case clsTag.TagType.TAG_ID3v2
                        Tagstring = "ID3v2 " + track.FileTagDetail
                    Case clsTag.TagType.TAG_APE
                        Tagstring = "APE " + track.FileTagDetail
                    Case clsTag.TagType.TAG_VORBIS
                        Tagstring = "OGG "
                    Case clsTag.TagType.TAG_WMA
                        Tagstring = "WMA "
                    Case clsTag.TagType.TAG_MP4
                        Tagstring = "MP4 "
                End Select
                cmbTitle.Text = track.idTag.tSong
                cmbArtist.Text = track.idTag.tArtist
                cmbAlbum.Text = track.idTag.tAlbum
                cmbTrack.Text = track.idTag.tTrack
                cmbYear.Text = track.idTag.tYear
                cmbGenre.Text = track.idTag.tGenre
                cmbComment.Text = track.idTag.tComment

                'Read Picture
                Try

                    Au.AUDIOAnalyzeFile(LoadFilename)
                    If Au.ID3V2GetPictures > 0 Then
                        intTotalPictures = Au.ID3V2GetPictures
                        lblPictureCount.Text = intTotalPictures

                        If intTotalPictures > 1 Then
                            btnTag_NextPicture.Enabled = True
                        Else
                            btnTag_NextPicture.Enabled = False
                        End If
                        ' The picture is extracted to a fixed file, tmp\tmpFile under the program
                        ' folder, and loaded from there; each view overwrites the previous
                        ' extraction.
                        Dim tmpStr As String = IO.Path.Combine(My.Application.Info.DirectoryPath, "tmp") & IO.Path.DirectorySeparatorChar
                        strTempPicture = tmpStr & "tmpFile"
                        Au.ID3V2GetPicture(picIndex, strTempPicture)
                        picIDTag.Load(strTempPicture)
                        ' Types 0 to 19 keep the current combo selection; any other value switches
                        ' the combo to "<All Pictures>".
                        If Au.ID3V2GetPictureType(picIndex) < 20 And Au.ID3V2GetPictureType(picIndex) > -1 Then

                        Else
                            cmbPictureType.Text = "<All Pictures>"
                        End If
                        ' lblCurrentPicture holds the shown index between calls;
                        ' btnNextPicture_Click reads it back to step to the next picture.
                        lblCurrentPicture.Text = picIndex
                    Else
                        lblPictureCount.Text = 0
                        lblCurrentPicture.Text = 0
                        btnTag_NextPicture.Enabled = False
                    End If
                Catch ex As System.Exception
                    SetEvent("Can't load picture from tag.", 1)
                End Try
            End With
        End If
        ' Runs whether or not an item was selected; track then has no input file set if the list
        ' had no selection.
        track.ReadExtendedTag()
    End Sub

    ''' <summary>
    ''' Steps through the pictures and wraps around: with three pictures and the third shown, the
    ''' next click shows the first.
    ''' </summary>
    Private Sub btnNextPicture_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTag_NextPicture.Click
        With Au
            If .ID3V2GetPictures > CInt(lblCurrentPicture.Text) Then
                ViewTags(CInt(lblCurrentPicture.Text) + 1)
            Else
                ViewTags(1)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Asks for a playlist and dispatches it by extension; the parsers add each entry to the file
    ''' list.
    ''' </summary>
    Sub LoadPlaylist()
        Dim cFile As New cFileDialog
        Dim lngReturn As Boolean
        Dim strExtension As String
        cFile.DialogTitle = "Playlist laden"
        cFile.InitDir = My.Settings.inputDir
        cFile.InitDir = My.Application.Info.DirectoryPath
        cFile.Filter_Renamed = "All Supported Playlist Types|*.m3u;*.pls|M3U Playlist (*.m3u)|*.m3u|PLS Playlist (*.pls)|*.pls"
        cFile.ShowOpen()
        If FileExists(cFile.filename) = False Then
            SetEvent("File not not exists", 1)
            Exit Sub
        End If
        Windows.Forms.Cursor.Current = Cursors.WaitCursor
        ' Takes the last three characters lowercased, so "Mix.M3U" gives "m3u"; any other
        ' extension falls into Case Else and loads nothing.
        strExtension = LCase(Mid(cFile.filename, Len(cFile.filename) - 2, 3))
        Select Case strExtension
            Case "m3u"
                lngReturn = LoadM3u(cFile.filename)
                If lngReturn = False Then
                    SetEvent("Can't load m3u playlist.", 1)
                End If
            Case "pls"
                lngReturn = LoadPls(cFile.filename)
                If lngReturn = False Then
                    SetEvent("Can't load pls playlist.", 1)
                End If
            Case Else
        End Select
        Windows.Forms.Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Reads an INI-style PLS file from its "Playlist" section and adds File1 to FileN, with N from
    ''' NumberOfEntries, to the list. A missing Version key counts as 2. A version other than 2
    ''' exits with True and nothing loaded; only a runtime error returns False.
    ''' </summary>
    Function LoadPls(ByVal sFilename As String) As Boolean
        On Error GoTo eh
        Dim sDirname As String
        Dim sFileName2 As String
        Dim i As Integer
        Dim sTempFilename As String
        Dim ini As New clsINI

        LoadPls = True
        'Check for playlist.
        ini.sFilename = sFilename
        ini.sSection = "Playlist"
        If ini.ReadNumber("Version", 2) <> 2 Then Exit Function
        'We will assume that Version=2.
        For i = 1 To ini.ReadNumber("NumberOfEntries", 0)
            sTempFilename = ini.ReadString("File" & i, "")
            If FileExists(sTempFilename) = False Then
                sTempFilename = sTempFilename
            End If
            sDirname = GetDirname(sTempFilename)
            sFileName2 = GetFileName(sTempFilename)
            ' Each entry is passed to LoadFileToList exactly as written in the playlist.
            LoadFileToList(sTempFilename, "")
            System.Windows.Forms.Application.DoEvents()
        Next i
        Exit Function
eh:
        LoadPls = False
    End Function

    ''' <summary>
    ''' Parses an M3U playlist in extended or plain format and adds each resolved path to the file
    ''' list. It returns False only through the error handler; the line-feed branch returns True
    ''' once CleanFile has taken over.
    ''' </summary>
    Function LoadM3u(ByVal sFilename As String) As Boolean
        On Error GoTo eh
        Dim sDirname As String
        Dim sFileName2 As String
        Dim sTempFilename As String
        Dim iTime As Integer
        Dim iFile As Integer
        Dim sEntry As String
        Dim sFileText As String

        LoadM3u = True
        iFile = FreeFile()
        'Open file.

        FileOpen(iFile, sFilename, OpenMode.Input)
        sFileText = LineInput(iFile)
        ' LineInput does not split on a bare line feed, so a file with Unix endings arrives here
        ' as one line holding every entry. CleanFile rewrites it with normal line breaks and calls
        ' LoadM3u again on the result.
        If InStr(1, sFileText, vbLf) Then
            FileClose(iFile)
            CleanFile(sFilename)
            Exit Function
        End If

        'check type.
        If sFileText = "#EXTM3U" Then
            While Not EOF(iFile)
                sFileText = LineInput(iFile)
                ' "#EXTINF:" is eight characters long, so the seconds begin at character 9:
                ' "#EXTINF:215,Artist - Title" has its comma at 12, giving Mid(s, 9, 3) = "215"
                ' and iTime = 215.
                iTime = Val(Mid$(sFileText, 9, InStr(1, sFileText, ",") - 9))
                sEntry = Strings.Right(sFileText, Len(sFileText) - InStr(1, sFileText, ",")) 'use this to add to listview
                'Don't use that, as winamp will save the punctuation as added chars to sEntry.
                sFileText = LineInput(iFile)
                ' A leading backslash means a path from the drive root. For playlist
                ' "C:\Lists\a.m3u" and entry "\Music\x.mp3" the tries are "C:\Lists\Music\x.mp3",
                ' then "C:\Music\x.mp3" using the playlist's drive letter, then the entry
                ' unchanged.
                If Strings.Left(sFileText, 1) = "\" Then
                    If FileExists(Strings.Left(sFilename, InStrRev(sFilename, "\") - 1) & sFileText) Then
                        sTempFilename = Strings.Left(sFilename, InStrRev(sFilename, "\") - 1) & sFileText
                    ElseIf FileExists(Strings.Left(sFilename, 2) & sFileText) Then
                        sTempFilename = Strings.Left(sFilename, 2) & sFileText
                    Else
                        sTempFilename = sFileText
                    End If
                Else
                    ' A relative entry is tried inside the playlist folder, whose prefix keeps its
                    ' trailing backslash, then at the root of the playlist's drive, whose first
                    ' three characters are for example "C:\".
                    If FileExists(Strings.Left(sFilename, InStrRev(sFilename, "\")) & sFileText) Then
                        sTempFilename = Strings.Left(sFilename, InStrRev(sFilename, "\")) & sFileText
                    ElseIf FileExists(Strings.Left(sFilename, 3) & sFileText) Then
                        sTempFilename = Strings.Left(sFilename, 3) & sFileText
                    Else
                        sTempFilename = sFileText
                    End If
                End If
                System.Windows.Forms.Application.DoEvents()
                sDirname = GetDirname(sTempFilename)
                sFileName2 = GetFileName(sTempFilename)
                LoadFileToList(sTempFilename, "")
            End While
        Else 'old M3U type, just a list of filenames.
            FileClose(iFile)
            ' Reopens the file so the first line, already read for the header check, is processed
            ' as an entry too.
            FileOpen(iFile, sFilename, OpenMode.Input)
            While Not EOF(iFile)
                sFileText = LineInput(iFile)
                ' A colon marks an absolute path such as "D:\x.mp3", which is used as is; other
                ' lines are tried relative to the playlist folder.
                If InStr(1, sFileText, ":") Then
                    sTempFilename = sFileText
                Else
                    If FileExists(Strings.Left(sFilename, InStrRev(sFilename, "\")) & sFileText) Then
                        sTempFilename = Strings.Left(sFilename, InStrRev(sFilename, "\")) & sFileText
                    Else
                        sTempFilename = sFileText
                    End If
                End If
                sDirname = GetDirname(sTempFilename)
                sFileName2 = GetFileName(sTempFilename)
                LoadFileToList(sTempFilename, "")
            End While
        End If
        'Close file.
        FileClose(iFile)
        Exit Function
eh:
        LoadM3u = False
        FileClose(iFile)
    End Function

    ''' <summary>
    ''' Returns everything up to and including the last backslash: "C:\Music\x.mp3" gives
    ''' "C:\Music\". Setting i to 1 ends the backward scan after the first match; with no backslash
    ''' j stays 0 and the result is an empty string.
    ''' </summary>
    Function GetDirname(ByRef strFileName As String) As String
        Dim i As Integer
        Dim j As Integer
        If strFileName = "" Then GetDirname = "" : Exit Function
        For i = Len(strFileName) To 1 Step -1
            If Mid(strFileName, i, 1) = "\" Then
                j = i
                i = 1
            End If
        Next    'get the next character
        If j = vbEmpty Then GetDirname = "" : Exit Function
        GetDirname = Mid(strFileName, 1, j)
    End Function

    ''' <summary>
    ''' Returns the text after the last backslash: "C:\Music\x.mp3" gives "x.mp3". A name with no
    ''' backslash returns an empty string, not the name itself.
    ''' </summary>
    Function GetFileName(ByRef strFileName As String) As String
        Dim i As Integer
        Dim j As Integer
        If strFileName = "" Then GetFileName = "" : Exit Function
        For i = Len(strFileName) To 1 Step -1
            If Mid(strFileName, i, 1) = "\" Then
                j = i
                i = 1
            End If
        Next
        If j = vbEmpty Then GetFileName = "" : Exit Function
        GetFileName = Mid(strFileName, j + 1, Len(strFileName) - j)
    End Function

    ''' <summary>
    ''' Checks existence by opening the file for input, so any open failure, including a missing,
    ''' locked or unreadable file or an empty name, reports False.
    ''' </summary>
    Function FileExists(ByRef strFileName As String) As Boolean
        On Error GoTo Handler
        Dim intFile As Integer
        intFile = FreeFile()
        FileOpen(intFile, strFileName, OpenMode.Input)
        FileClose(intFile)
        FileExists = True
        Exit Function
Handler:
        FileExists = False
    End Function

    ''' <summary>
    ''' Converts a line-feed-only playlist for LoadM3u: the single line read holds the whole file,
    ''' which is split on line feeds and written back with PrintLine line breaks, skipping empty
    ''' pieces. LoadM3u is then called again on the rewritten file, and since its first line no
    ''' longer contains a line feed the two calls do not repeat each other.
    ''' </summary>
    Sub CleanFile(ByVal sFilename As String)
        On Error GoTo eh
        Dim iFile As Integer
        Dim sFileText As String
        Dim vLines() As String
        Dim i As Int32
        iFile = FreeFile()
        'Open file.
        FileOpen(iFile, sFilename, OpenMode.Input)
        sFileText = LineInput(iFile)
        FileClose(iFile)
        'Split lines.
        vLines = Split(sFileText, vbLf)
        FileOpen(iFile, sFilename, OpenMode.Output)
        For i = LBound(vLines) To UBound(vLines)
            If Len(vLines(i)) > 0 Then
                PrintLine(iFile, vLines(i))
            End If
        Next i
        FileClose(iFile)
        LoadM3u(sFilename)
        Exit Sub
eh:
        SetEvent("Error during parse m3u file.", 1)
        FileClose(iFile)

    End Sub

    ''' <summary>
    ''' Hands the culture name straight to cLangauge.ChangeCultureUI; a new instance is created on
    ''' each call.
    ''' </summary>
    Sub CLanguageUI(ByVal strLan As String)
        Dim cL As New cLangauge

        cL.ChangeCultureUI(strLan)
    End Sub

    Sub RtLChange(ByVal RightToLeftv As Integer)
    End Sub

End Class
End Namespace
