' Lets the main form browse drives and folders and act on the audio files found there.
' FillRootTree adds one root node per ready drive and loads two folder levels under it; expanding
' a node reloads its subtree, and selecting a node clears lView and refills it through getFiles.
' When a drive root holds cda tracks, getFiles can also fill the tag columns from a freedb lookup.
' Clicking the list fills the file, tag and picture panels from the first selected item, and the
' context menu and tag buttons act on the selection. The tree, the list, the Au object and
' My.Settings are the state these handlers share.
Imports Un4seen.Bass
Imports Un4seen.Bass.Misc
Imports Un4seen.Bass.AddOn.Cd
Imports Un4seen.Bass.AddOn.Tags
Imports Matizha.AmazonECS.Net
Imports Matizha.AmazonECS.Net.DataContract
Imports System.IO
Imports CueSharp
Imports VistaDB
Imports VistaDB.DDA

Namespace LANDEZO.net
Partial Public Class Main
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    Public tags As Un4seen.Bass.AddOn.Tags.TAG_INFO

#Region "TreeView & ListView Handling - Datei/Ordner einlesen"

    ''' <summary>
    ''' Adds a root node to tvw for each ready drive whose type passes the filters below, then loads
    ''' folders under it. Any exception that escapes the per-drive check ends the loop silently, so
    ''' drives after the failing one are not added.
    ''' </summary>
    Public Sub FillRootTree(ByVal tvw As TreeView, _
                            ByVal getFiles As Boolean) 'create all root nodes (my pc and all network nodes)

        Dim rootNode As TreeNode
        Dim dInfo As System.IO.DriveInfo() = System.IO.DriveInfo.GetDrives()
        Dim info As System.IO.DirectoryInfo

        Try
            For Each drive As DriveInfo In dInfo  'load all drives except floppy

                'Must be disk ready
                If drive.IsReady = True Then

                    ' Each drive gets a fresh node, so image indices set below belong to that
                    ' drive only.
                    rootNode = New TreeNode(If(drive.Name = "/", "/.", drive.Name)) ' "/." keeps node paths such as "/.\tmp" from reading as "//tmp"
                    info = New DirectoryInfo(drive.Name)  'create information object to obtain infos from the drive
                    ' The result is thrown away; the call only has to succeed. If it throws, this
                    ' drive is skipped and the loop goes on with the next one.
                    Try
                        info.GetDirectories()
                    Catch exDrive As Exception
                        Continue For
                    End Try

                    ' CD drives are shown only when GrabberStartup is 1 or 2. Image indices select
                    ' icons from the tree's image list: 3 for CD, 2 for fixed disks, 6 for network
                    ' drives and 5 for RAM disks.
                    If drive.DriveType = DriveType.CDRom AndAlso (My.Settings.GrabberStartup = 1 Or My.Settings.GrabberStartup = 2) Then
                        tvw.Nodes.Add(rootNode) ' create icons
                        rootNode.SelectedImageIndex = 3
                        rootNode.ImageIndex = 3
                    End If
                    If drive.DriveType = DriveType.Fixed Then
                        tvw.Nodes.Add(rootNode)
                        rootNode.SelectedImageIndex = 2
                        rootNode.ImageIndex = 2
                    End If
                    ' Network drives appear only when NetWorkDrivesLoad is set; unlike the other
                    ' types this depends on a user setting.
                    If drive.DriveType = DriveType.Network AndAlso My.Settings.NetWorkDrivesLoad = True Then
                        tvw.Nodes.Add(rootNode)
                        rootNode.SelectedImageIndex = 6
                        rootNode.ImageIndex = 6
                    End If
                    If drive.DriveType = DriveType.Ram Then
                        tvw.Nodes.Add(rootNode)
                        rootNode.SelectedImageIndex = 5
                        rootNode.ImageIndex = 5
                    End If
                    ' Both branches start at level 1, so GetSubDirectoryNodes fills two folder
                    ' levels under the drive. The second level is what gives first-level folders
                    ' their expand marker before the user opens them.
                    If getFiles = True Then
                        GetSubDirectoryNodes(rootNode, rootNode.Text, True, 1)
                    Else
                        GetSubDirectoryNodes(rootNode, rootNode.Text, False, 1)
                    End If
                End If 'drive.isready

            Next

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Adds a child node for each subfolder of fullName under parantNode, recursing one level
    ''' deeper while level is below 2. Called with level 1 it fills children and grandchildren. For
    ''' example, for C:\ with folder Music holding Rock, the tree gets Music and Music\Rock but not
    ''' the folders inside Rock. Any error, such as a denied folder, stops the listing for that
    ''' folder and leaves the nodes added so far.
    ''' </summary>
    Private Sub GetSubDirectoryNodes(ByVal parantNode As TreeNode, _
                                     ByVal fullName As String, _
                                     ByVal getFileNames As Boolean, ByVal level As Integer)

        Dim info As System.IO.DirectoryInfo = _
            New System.IO.DirectoryInfo(fullName)

        Dim subDInfo As DirectoryInfo()  'Array für die Unterverzeichnisse
        Dim NewNode As TreeNode

        Try

            subDInfo = info.GetDirectories()

            For Each dInfo As DirectoryInfo In subDInfo  'get all subdirectories and add them

                NewNode = New TreeNode(dInfo.Name)
                parantNode.Nodes.Add(NewNode)

                ' Recursion passes level + 1, so a call at level 2 adds its subfolders but does
                ' not recurse; this caps the work done per expand.
                If level < 2 Then
                    GetSubDirectoryNodes(NewNode, dInfo.FullName, False, level + 1)
                End If

            Next
        Catch ex As Exception
            ' do nothing
        End Try

    End Sub
    ''' <summary>
    ''' Runs before a node opens, so fresh children are in place when the node is drawn.
    ''' </summary>
    Private Sub tvwExpand(ByVal sender As Object, _
                          ByVal e As System.Windows.Forms.TreeViewCancelEventArgs) _
        Handles sysTree.BeforeExpand

        Dim tvw As TreeView = CType(sender, TreeView)
        Dim FilesFlag As Boolean = False
        Dim node As TreeNode
        Dim nodeName As String

        node = e.Node    'get current node
        ' FullPath joins the texts of the node and its ancestors with the tree's path separator,
        ' so the path starts with the drive root text set in FillRootTree.
        nodeName = node.FullPath

        ' The old children are dropped first. Without this, the grandchildren loaded earlier would
        ' be added a second time next to the new ones.
        node.Nodes.Clear()
        GetSubDirectoryNodes(node, nodeName, FilesFlag, 1)  'build subdirectory tree NOT including files)

    End Sub
    ''' <summary>
    ''' Adds each file in dirName to lView through LoadFileToList. If the folder is a drive root
    ''' holding cda tracks, it may fill the tag columns from freedb, and then it auto-sizes columns
    ''' as the view settings allow. Callers clear lView first, so the rows are the files of this one
    ''' folder.
    ''' </summary>
    Private Sub getFiles(ByVal dirName As DirectoryInfo)

        Dim fInfo As System.IO.FileInfo() = dirName.GetFiles
        Array.Sort(fInfo, Function(x, y) String.CompareOrdinal(x.Name, y.Name)) ' in name order, as Windows lists them (CD tracks in track order)

        For Each fi As System.IO.FileInfo In fInfo
            LoadFileToList(fi.FullName, "")
        Next

        Dim i As Integer


        ' A root such as "D:\" has length 3, so only drive roots take this branch.
        If Len(dirName.ToString) = 3 Then     'calls with A:\ i.e. drive!
            If lView.Items.Count > 0 Then
                ' The first row's column 2 is compared with "cda". The freedb lookup only runs
                ' when the first listed file is a CD audio track.
                If LCase(lView.Items.Item(0).SubItems(2).Text) = "cda" Then 'load infos from freedb
                    If My.Computer.Network.IsAvailable() And My.Settings.Grabber_LoadFreeDBData Then
                        Dim albumName, ArtistName, discdata, albumGenre, albumYear As String, tracks As Long, j As Integer
                        ' The GUI is turned off during the network query, and the Finally block
                        ' turns it back on even if the lookup throws. The exception then still
                        ' goes to the caller: sysTree_AfterSelect drops it, while ReReadDir and
                        ' btnTag_Refresh_Click log it.
                        ActivateGUI(False)
                        Try
                        SetEvent("Querry freedb server ...", 1)
                        Me.freeDB.CDDBServer = My.Settings.Grabber_FreeDBServer
                        Me.freeDB.AppName = My.Settings.Grabber_AppName
                        Me.freeDB.EmailAddress = My.Settings.Grabber_EMailAdress
                        ' Mid(...,1,1) takes the drive letter, for example "D" from "D:\", for the
                        ' table of contents call.
                        discdata = Me.freeDB.GetMediaTOC(Mid(dirName.ToString, 1, 1)) ' media ToC
                        SetEvent("Media TOC : " & discdata, 1)

                        Me.freeDB.LookupMediaByToc(discdata) 'querry freedb
                        albumName = Me.freeDB.GetAlbumName
                        ArtistName = Me.freeDB.GetArtistName
                        albumYear = Me.freeDB.GetAlbumYear
                        albumGenre = Me.freeDB.GetAlbumGenre
                        tracks = Me.freeDB.GetAlbumTracks

                        With lView
                            ' Row j is matched with freedb track j + 1, so this relies on the list
                            ' rows being in track order. Column 11 gets the 1-based track number,
                            ' for example 3 for the row at index 2.
                            For j = 0 To tracks - 1
                                .Items.Item(j).SubItems(8).Text = Gobal.RemoveIllegalChars( _
                                    Me.freeDB.GetTrackName(j + 1))                          'title
                                .Items.Item(j).SubItems(9).Text = Gobal.RemoveIllegalChars(ArtistName)    ' artist
                                .Items.Item(j).SubItems(10).Text = Gobal.RemoveIllegalChars(albumName)    'album
                                .Items.Item(j).SubItems(11).Text = j + 1                            'track
                                .Items.Item(j).SubItems(12).Text = albumYear                        'year
                                .Items.Item(j).SubItems(13).Text = albumGenre                       'genre
                                ' Column 4 of each CD row is set to the grabber output path from
                                ' the settings.
                                .Items.Item(j).SubItems(4).Text = My.Settings.Grabber_Path
                            Next
                        End With
                        Finally
                            ActivateGUI(True)
                        End Try
                    Else
                        SetEvent("No internet connction available. No freeDB Querry possible.", 1)
                    End If
                End If
            End If
        End If

        ' Columns 0 to 5 are always sized to content. Column 6 (date) and columns 8 to 13 (tag
        ' fields) are sized only when their view setting is on, and column 7 (audio) uses style
        ' None instead of content width.
        If My.Settings.AutoSizeColumns Then
            For i = 0 To 5
                lView.Columns.Item(i).AutoResize(ColumnHeaderAutoResizeStyle.ColumnContent)
            Next

            If My.Settings.View_Date Then lView.Columns.Item(6).AutoResize(ColumnHeaderAutoResizeStyle.ColumnContent)
            If My.Settings.View_Audio Then lView.Columns.Item(7).AutoResize(ColumnHeaderAutoResizeStyle.None)
            If My.Settings.View_Tag Then
                For i = 8 To 13
                    lView.Columns.Item(i).AutoResize(ColumnHeaderAutoResizeStyle.ColumnContent)
                Next
            End If
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the file list for the newly selected node. Any failure is swallowed, including a
    ''' folder that cannot be read, so the list may stay empty with no message.
    ''' </summary>
    Private Sub sysTree_AfterSelect(ByVal sender As Object, _
                      ByVal e As System.Windows.Forms.TreeViewEventArgs) _
                       Handles sysTree.AfterSelect


        Try
            lView.Items.Clear()
            Dim nodePath As New DirectoryInfo(sysTree.SelectedNode.FullPath)
            getFiles(nodePath)

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Walks the BASS CD drive indices and returns the index whose drive letter equals strCDLetter.
    ''' There is no early exit, so with several matches the last one wins. With no match the
    ''' function returns the Integer default 0.
    ''' </summary>
    Public Function SearchForCD(ByVal strCDLetter As String) As Integer

        'GetDriveLetterChar aufrufen, um den Laufwerksbuchstansen zu bekommen
        'GetDriveLetterChar is called to get the drives letter.
        Dim intDrives As Integer = BassCd.BASS_CD_GetDriveCount()

        For i As Integer = 0 To intDrives
            If CStr(BassCd.BASS_CD_GetDriveLetterChar(i)) = strCDLetter Then
                SearchForCD = i
            End If
        Next
    End Function
    ''' <summary>
    ''' Refreshes the list for the selected node, as sysTree_AfterSelect does, but sends the
    ''' exception text, stack trace and failing method to SetEvent instead of dropping them. With no
    ''' node selected, SelectedNode is Nothing and that failure is logged too.
    ''' </summary>
    Public Sub ReReadDir()
        Try
            lView.Items.Clear()
            Dim nodePath As New DirectoryInfo(sysTree.SelectedNode.FullPath)
            getFiles(nodePath)
        Catch ex As Exception
            SetEvent(ex.ToString, 1)
            SetEvent(ex.StackTrace, 1)
            SetEvent(ex.TargetSite.ToString, 1)
        End Try
    End Sub
    ''' <summary>
    ''' The three info panels always show the first selected item. When more than one item is
    ''' selected, the tag fields are set to "&lt;No Change&gt;" so that a later tag edit through
    ''' these combo boxes can tell an untouched field from a new value.
    ''' </summary>
    Private Sub lView_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lView.Click

        ' picTag is cleared before FileInfo_Picture runs, so a file without an embedded picture
        ' does not keep the previous file's image.
        ViewTags(1)
        picTag.Image = Nothing
        Call FileInfo_File()
        Call FileInfo_Tag()
        Call FileInfo_Picture()

        If lView.SelectedItems.Count > 1 Then
            cmbTitle.Text = "<No Change>"
            cmbArtist.Text = "<No Change>"
            cmbAlbum.Text = "<No Change>"
            cmbYear.Text = "<No Change>"
            cmbTrack.Text = "<No Change>"
            cmbComment.Text = "<No Change>"
            cmbGenre.Text = "<No Change>"
            clsTag.ClearExtendedTag()
        End If

    End Sub

    ''' <summary>
    ''' Fills fileView with audio details of the first selected file. The path is built from column
    ''' 1 (folder), a backslash and the item text (file name). The integer returned by
    ''' Au.AUDIOAnalyzeFile picks the format-specific block, and a tag summary follows it. Nothing
    ''' is added unless AUDIOFormatIsValid is true, but fileView is cleared either way.
    ''' </summary>
    Public Sub FileInfo_File()
        Dim max As Integer
        Dim filename As String = ""
        Dim Size As String = ""
        Dim lstItem As ListViewItem

        If lView.SelectedItems.Count > 0 Then
            fileView.Items.Clear()
            filename = lView.SelectedItems(0).SubItems(1).Text & "\" & lView.SelectedItems(0).Text

            ' Mid from Len - 2 for 3 characters takes the last three characters. For "a.ofr"
            ' (length 5) that is Mid(...,3,3) = "ofr", so ReadOFR runs for these files before the
            ' general analysis.
            If LCase(Mid(filename, Len(filename) - 2, 3)) = "ofr" Then
                ReadOFR(filename)
            End If

            max = Au.AUDIOAnalyzeFile(filename)

            With fileView
                If Au.AUDIOFormatIsValid Then

                    lstItem = .Items.Add("Bitrate:")
                    lstItem.SubItems.Add(Au.AUDIOGetBitrate)

                    lstItem = .Items.Add("Channelmode:")
                    lstItem.SubItems.Add(Au.AUDIOGetChannelMode)

                    lstItem = .Items.Add("Channels:")
                    lstItem.SubItems.Add(Au.AUDIOGetChannels)

                    lstItem = .Items.Add("Duration:")
                    lstItem.SubItems.Add(Au.AUDIOGetDuration & " sec.")

                    lstItem = .Items.Add("Samplerate:")
                    lstItem.SubItems.Add(Au.AUDIOGetSampleRate)

                    lstItem = .Items.Add("Filesize:")
                    ' The byte count is divided by 1024 twice to get megabytes and formatted with
                    ' at most two decimals. For example, 3,670,016 bytes gives 3.5 and shows "3.5
                    ' MB"; 5,242,880 gives "5 MB".
                    Size = Microsoft.VisualBasic.Compatibility.VB6.Format(Au.AUDIOGetFileSize / 1024 / 1024, "0.##")
                    lstItem.SubItems.Add(Size & " MB")


                    ' Each Case adds a red header row and then the fields for that format. A value
                    ' with no Case, or Case 2 (which has no rows), goes straight to the tag
                    ' section.
                    Select Case max
                        Case 0 'Unknown
                            lstItem = .Items.Add("UNKNOWN FORMAT")
                            lstItem.SubItems.Add("--------------")
                            lstItem.ForeColor = System.Drawing.Color.Red

                        Case 1 'MP3
                            '-----------------------


                            lstItem = .Items.Add("MP3 AUDIO INFO")
                            lstItem.SubItems.Add("--------------")
                            lstItem.ForeColor = System.Drawing.Color.Red


                            lstItem = .Items.Add("MPEG Layer:")
                            lstItem.SubItems.Add(Au.MPEGGetLayer)
                            lstItem = .Items.Add("Encoder:")
                            lstItem.SubItems.Add(Au.MPEGGetEncoder)

                            lstItem = .Items.Add("Frames:")
                            lstItem.SubItems.Add(Au.MPEGGetFrames)
                            lstItem = .Items.Add("Frame Size:")
                            lstItem.SubItems.Add(Au.MPEGGetFrameSize)

                            lstItem = .Items.Add("Emphasis:")
                            lstItem.SubItems.Add(Au.MPEGGetEmphasis)
                            lstItem = .Items.Add("Copyrighted:")
                            lstItem.SubItems.Add(Au.MPEGIsCopyrighted)
                            lstItem = .Items.Add("Original:")
                            lstItem.SubItems.Add(Au.MPEGIsOriginal)

                            lstItem = .Items.Add("Padding:")
                            lstItem.SubItems.Add(Au.MPEGIsPadding)
                            lstItem = .Items.Add("Private:")
                            lstItem.SubItems.Add(Au.MPEGIsPrivate)
                            lstItem = .Items.Add("VBR:")
                            lstItem.SubItems.Add(Au.MPEGIsVBR)

                        Case 2 'AAC
                            '-----------------------

                        Case 3 '"monkey" (.APE)
                            '-----------------------
                            lstItem = .Items.Add("APE AUDIO INFO")
                            lstItem.SubItems.Add("--------------")
                            lstItem.ForeColor = System.Drawing.Color.Red

                            lstItem = .Items.Add("Compression:")
                            lstItem.SubItems.Add(Au.MONKEYGetCompression)
                            lstItem = .Items.Add("Compression Ratio:")
                            lstItem.SubItems.Add(Au.MONKEYGetCompressionRatio)

                            lstItem = .Items.Add("Frames:")
                            lstItem.SubItems.Add(Au.MONKEYGetFrames)
                            lstItem = .Items.Add("Samples:")
                            lstItem.SubItems.Add(Au.MONKEYGetSamples)

                            lstItem = .Items.Add("Samples/Frame:")
                            lstItem.SubItems.Add(Au.MONKEYGetSamplesPerFrame)
                            lstItem = .Items.Add("Peak:")
                            lstItem.SubItems.Add(Au.MONKEYGetPeak)

                        Case 4 '"Free Lossless Audio Codec" (.FLAC)
                            '-----------------------
                            lstItem = .Items.Add("FLAC AUDIO INFO")
                            lstItem.SubItems.Add("--------------")
                            lstItem.ForeColor = System.Drawing.Color.Red

                            lstItem = .Items.Add("Compression Ratio:")
                            lstItem.SubItems.Add(Au.FLACGetCompressionRatio)
                            lstItem = .Items.Add("Max Blocksize:")
                            lstItem.SubItems.Add(Au.FLACGetMaxBlockSize)

                            lstItem = .Items.Add("Min Blocksize:")
                            lstItem.SubItems.Add(Au.FLACGetMinBlockSize)
                            lstItem = .Items.Add("Max Framesize:")
                            lstItem.SubItems.Add(Au.FLACGetMaxFrameSize)

                            lstItem = .Items.Add("Min Framesize:")
                            lstItem.SubItems.Add(Au.FLACGetMinFrameSize)
                            lstItem = .Items.Add("Max Samples:")
                            lstItem.SubItems.Add(Au.FLACGetSamples)

                            lstItem = .Items.Add("Bits/Sample:")
                            lstItem.SubItems.Add(Au.FLACGetBitsPerSample)
                            lstItem = .Items.Add("Item Keys:")
                            lstItem.SubItems.Add(Au.FLACGetItemKeys)

                        Case 5 '"wav", "aif(f)"
                            '-----------------------
                            lstItem = .Items.Add("WAV AUDIO INFO")
                            lstItem.SubItems.Add("--------------")
                            lstItem.ForeColor = System.Drawing.Color.Red

                            lstItem = .Items.Add("Bits/Sample:")
                            lstItem.SubItems.Add(Au.WAVGetBitsPerSample)
                            lstItem = .Items.Add("Blockalign:")
                            lstItem.SubItems.Add(Au.WAVGetBlockAlign)

                            lstItem = .Items.Add("Bytes/Sec.:")
                            lstItem.SubItems.Add(Au.WAVGetBytesPerSecond)
                            lstItem = .Items.Add("Format:")
                            lstItem.SubItems.Add(Au.WAVGetFormat)

                            lstItem = .Items.Add("Format ID:")
                            lstItem.SubItems.Add(Au.WAVGetFormatID)
                            lstItem = .Items.Add("Header Size:")
                            lstItem.SubItems.Add(Au.WAVGetHeaderSize)

                        Case 6 ' ogg
                            '-----------------------
                            lstItem = .Items.Add("OGG AUDIO INFO")
                            lstItem.SubItems.Add("--------------")
                            lstItem.ForeColor = System.Drawing.Color.Red

                            lstItem = .Items.Add("Nominal Bitrate:")
                            lstItem.SubItems.Add(Au.OGGGetBitRateNominal)

                        Case 7 'MPEGplus
                            '-----------------------

                            lstItem = .Items.Add("MPP AUDIO INFO")
                            lstItem.SubItems.Add("--------------")
                            lstItem.ForeColor = System.Drawing.Color.Red

                            lstItem = .Items.Add("Stream Version:")
                            lstItem.SubItems.Add(Au.MPPGetStreamVersion)
                            lstItem = .Items.Add("Frames:")
                            lstItem.SubItems.Add(Au.MPPGetFrames)

                        Case 8 '"aac", "m4p", "m4a", "mp4", "3gp"
                            '-----------------------
                            lstItem = .Items.Add("AAC AUDIO INFO")
                            lstItem.SubItems.Add("--------------")
                            lstItem.ForeColor = System.Drawing.Color.Red

                            lstItem = .Items.Add("AAC Profile:")
                            lstItem.SubItems.Add(Au.AACGetProfile)
                            lstItem = .Items.Add("Header Type:")
                            lstItem.SubItems.Add(Au.AACGetHeaderType)

                            lstItem = .Items.Add("Bitrate:")
                            lstItem.SubItems.Add(Au.AACGetBitRateType)

                        Case 9 'mediaFoundation
                            '-----------------------
                            lstItem = .Items.Add("MP4 AUDIO INFO")
                            lstItem.SubItems.Add("--------------")
                            lstItem.ForeColor = System.Drawing.Color.Red

                            lstItem = .Items.Add("MP4 Encoder:")
                            lstItem.SubItems.Add(Au.MP4Encoder)

                    End Select

                    ' print some common tag informations ...
                    lstItem = .Items.Add("Tag Info ")
                    lstItem.SubItems.Add("--------------")
                    lstItem.ForeColor = System.Drawing.Color.Red

                    If Au.ID3V2Exists Then
                        lstItem = .Items.Add("ID3v2 Version:")
                        lstItem.SubItems.Add(Au.ID3V2GetVersion)
                        lstItem = .Items.Add("ID3v2 Size:")
                        lstItem.SubItems.Add(Au.ID3V2GetSize & " Bytes")
                    End If

                    If Au.APEExists Then
                        lstItem = .Items.Add("APE Tag Version:")
                        lstItem.SubItems.Add(Au.APEGetVersion)
                        lstItem = .Items.Add("APE Tag Size:")
                        lstItem.SubItems.Add(Au.APEGetSize & " Bytes")
                    End If

                    If Au.ID3V1Exists Then
                        lstItem = .Items.Add("ID3v1 Version:")
                        lstItem.SubItems.Add(Au.ID3V1GetVersion)
                    End If

                End If
            End With
        End If

    End Sub

    ''' <summary>
    ''' Reads tags of the first selected file through a new clsTag and lists the tag type and the
    ''' common fields in tagList. No exception is caught here, so a read failure reaches
    ''' lView_Click.
    ''' </summary>
    Public Sub FileInfo_Tag()
        Dim filename As String = ""
        Dim tagtext As String = ""
        Dim t As New clsTag
        Dim filetag As String = ""
        Dim x As Long
        Dim lstItem As ListViewItem

        If lView.SelectedItems.Count > 0 Then
            tagList.Items.Clear()
            filename = lView.SelectedItems(0).SubItems(1).Text & "\" & lView.SelectedItems(0).Text


            ' InputFilename has to be set before readTag, because readTag works on that name. Its
            ' return value is kept in x but not used further in this method.
            t.InputFilename = filename

            ' Abstrakte Variante des Auslesens (t = Tag Object)
            x = t.readTag

            With tagList
                ' Only ID3v1, ID3v2 and APE add FileTagDetail to the label. For any other FileTag
                ' value, filetag keeps its initial empty string.
                Select Case t.FileTag
                    Case clsTag.TagType.ID3v1
                        filetag = "ID3v1 " & t.FileTagDetail
                    Case clsTag.TagType.ID3v2
                        filetag = "ID3v2 " & t.FileTagDetail
                    Case clsTag.TagType.APE
                        filetag = "APE " & t.FileTagDetail
                    Case clsTag.TagType.OGG
                        filetag = "OGG "
                    Case clsTag.TagType.WMA
                        filetag = "WMA "
                    Case clsTag.TagType.MP4
                        filetag = "MP4 "
                End Select

                lstItem = .Items.Add("Tag Type:")
                lstItem.SubItems.Add(filetag)
                lstItem.ForeColor = System.Drawing.Color.Red
                lstItem = .Items.Add("Title:")
                lstItem.SubItems.Add(t.idTag.tSong)
                lstItem = .Items.Add("Artist:")
                lstItem.SubItems.Add(t.idTag.tArtist)
                lstItem = .Items.Add("Album:")
                lstItem.SubItems.Add(t.idTag.tAlbum)
                lstItem = .Items.Add("Track:")
                lstItem.SubItems.Add(t.idTag.tTrack)
                lstItem = .Items.Add("Year:")
                lstItem.SubItems.Add(t.idTag.tYear)
                lstItem = .Items.Add("Genre:")
                lstItem.SubItems.Add(t.idTag.tGenre)
                lstItem = .Items.Add("Comment:")
                lstItem.SubItems.Add(t.idTag.tComment)
            End With

        End If
    End Sub

    ''' <summary>
    ''' Shows the first picture stored in the selected file's ID3v2 tag by writing it to tmp\tmpFile
    ''' under the application folder and loading that file into picTag. Any failure, such as a
    ''' missing tmp folder or unreadable image data, becomes a single event message and picTag stays
    ''' as lView_Click left it.
    ''' </summary>
    Public Sub FileInfo_Picture()
        Dim filename As String = ""
        Dim path As String

        Try
            If lView.SelectedItems.Count > 0 Then
                filename = lView.SelectedItems(0).SubItems(1).Text & "\" & lView.SelectedItems(0).Text
                Au.AUDIOAnalyzeFile(filename)

                ' The picture is written only when the count is above zero, and index 1 is passed
                ' for it.
                If Au.ID3V2GetPictures > 0 Then

                    ' Path.Combine joins the application folder and "tmp", and the separator is
                    ' appended so that "tmpFile" can be attached directly.
                    path = IO.Path.Combine(My.Application.Info.DirectoryPath, "tmp") & IO.Path.DirectorySeparatorChar

                    Au.ID3V2GetPicture(1, path & "tmpFile")
                    picTag.Load(path & "tmpFile")

                End If
            End If
        Catch ex As Exception
            SetEvent("Can't load picture from tag.", 1)
            'if error with attached pictures
        End Try

    End Sub

    ''' <summary>
    ''' Only sets the form-level flgCancel; nothing in this handler stops any work itself.
    ''' </summary>
    Private Sub _mnuContext_EncoderStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _mnuContext_EncoderStop.Click
        flgCancel = True
    End Sub

    ''' <summary>
    ''' The selected path goes into the form-level FileInfoString, built the same way as in the info
    ''' panels, before the FileInfo form is created and shown owned by this form. A row with empty
    ''' text is skipped.
    ''' </summary>
    Private Sub _mnuContext_FileInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _mnuContext_FileInfo.Click
        If lView.SelectedItems.Count > 0 Then
            If lView.SelectedItems(0).Text <> "" Then
                FileInfoString = lView.SelectedItems(0).SubItems(1).Text & "\" & lView.SelectedItems(0).Text
                Dim frmFileInfo As New FileInfo
                frmFileInfo.Show(Me)
            End If
        End If

    End Sub
    ''' <summary>
    ''' The form is shown modeless with this form as owner. Setting the local to Nothing only drops
    ''' this reference; the owned form stays open.
    ''' </summary>
    Private Sub _mnuContext_ChangeDir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _mnuContext_ChangeDir.Click

        If lView.SelectedItems.Count = 0 Then Exit Sub

        Dim frmSelectDestPath As New SelectDestPath
        frmSelectDestPath.Show(Me)
        frmSelectDestPath = Nothing
    End Sub
    ''' <summary>
    ''' Same pattern as the change-directory handler, for choosing the target format of the
    ''' selection.
    ''' </summary>
    Private Sub _mnuContext_ChangeFormat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _mnuContext_ChangeFormat.Click

        If lView.SelectedItems.Count = 0 Then Exit Sub

        Dim frmSelectDestFormat As New SelectDestFormat
        frmSelectDestFormat.Show(Me)
        frmSelectDestFormat = Nothing
    End Sub
    Private Sub _mnuContext_SelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _mnuContext_SelectAll.Click

        SelectAll()

    End Sub
    Private Sub _mnuContext_SelectNone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _mnuContext_SelectNone.Click

        SelectNone()

    End Sub

    ''' <summary>
    ''' Removes selected rows from lView only; the files on disk are not touched.
    ''' </summary>
    Private Sub _mnuContext_Remove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _mnuContext_Remove.Click

        Dim massItem As ListViewItem

        ' Removing an item from lView.Items while looping over that same collection would break
        ' the loop, so the loop runs over an array taken beforehand.
        For Each massItem In lView.Items.Cast(Of ListViewItem)().ToArray() ' a copy, as in _tbbRemove_Click
            If massItem.Selected = True Then
                massItem.Remove()
            End If
        Next massItem

    End Sub

    ''' <summary>
    ''' Needs at least one selected file; otherwise it only writes a hint to the event log and
    ''' returns.
    ''' </summary>
    Private Sub btnTag_FileNameToTag_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTag_FileNameToTag.Click

        If lView.SelectedItems.Count = 0 Then
            SetEvent("Select file(s) first ...", 1)
            Exit Sub
        End If

        Dim frmFilenameToTag As New FilenameToTag
        frmFilenameToTag.Show(Me)
    End Sub
    Private Sub btnTag_TagToFilename_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTag_TagToFilename.Click

        If lView.SelectedItems.Count = 0 Then
            SetEvent("Select file(s) first ...", 1)
            Exit Sub
        End If

        Dim frmTagToFilename As New TagToFilename
        frmTagToFilename.Show(Me)
    End Sub

    ''' <summary>
    ''' Same refresh and logging as ReReadDir, triggered from the tag toolbar.
    ''' </summary>
    Private Sub btnTag_Refresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTag_Refresh.Click
        Try
            lView.Items.Clear()
            Dim nodePath As New DirectoryInfo(sysTree.SelectedNode.FullPath)
            getFiles(nodePath)
        Catch ex As Exception
            SetEvent(ex.ToString, 1)
            SetEvent(ex.StackTrace, 1)
            SetEvent(ex.TargetSite.ToString, 1)
        End Try
    End Sub
    ''' <summary>
    ''' After a Yes/No confirmation, removes the tag kinds enabled in the settings from each
    ''' selected file, with the wait cursor shown during the loop. Any mix of the four TagDelete
    ''' settings can be on, and each one runs its own removal call.
    ''' </summary>
    Private Sub btnTag_DeleteTag_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTag_DeleteTag.Click

        If lView.SelectedItems.Count = 0 Then
            Exit Sub
        End If
        Dim rslt As Integer
        rslt = MsgBox("Delete tags from file?", MsgBoxStyle.YesNo, "Question")
        If rslt = vbNo Then
            SetEvent("Cancel tag deletion ...", 1)
            Exit Sub
        End If

        Dim li As ListViewItem
        Me.Cursor = Cursors.WaitCursor
        Dim filename As String

        For Each li In lView.Items
            If li.Selected Then 'selected file?
                ' A drive root folder such as "D:\" (length 3) already ends in a backslash, so
                ' none is added: "D:\" & "a.mp3" gives "D:\a.mp3", while "D:\Music" gives
                ' "D:\Music\a.mp3".
                If Len(li.SubItems(1).Text) > 3 Then
                    filename = li.SubItems(1).Text & "\" & li.Text
                Else
                    filename = li.SubItems(1).Text & li.Text
                End If


                If My.Settings.TagDeleteID3v1 Then Au.ID3V1RemoveTagFromFile(filename)
                If My.Settings.TagDeleteID3v2 Then Au.ID3V2RemoveTagFromFile(filename)
                If My.Settings.TagDeleteAPE Then Au.APERemoveTagFromFile(filename)
                If My.Settings.TagDeleteOGG Then Au.OGGRemoveTagFromFile(filename)

            End If
        Next li

        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Same action as the context-menu Select All, reached from the tag toolbar.
    ''' </summary>
    Private Sub btnTag_SelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTag_SelectAll.Click

        SelectAll()

    End Sub
    ''' <summary>
    ''' Same action as the context-menu Select None, reached from the tag toolbar.
    ''' </summary>
    Private Sub btnTag_SelectNone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTag_SelectNone.Click

        SelectNone()

    End Sub

#End Region

End Class
End Namespace
