' Gives the main form its text in the chosen language and adds tag and cover lookup, visualisation
' plug-ins, a folder loader and an internet radio player that can record. LoadLanguage reads a
' .lng file by line position and then scans it again for an "[Extended-Tags]" section. The radio
' part shares state across calls. startNetRadio resets BASS and opens the stream (strm), then
' hooks metadata changes to MetaSync and DoMeta. DoMeta keeps DlOutput set to the current title.
' mDownloadProc writes buffers to _fs only while DoDownload is set, and FileIsOpen and
' DownloadStarted track the file between these calls.
Option Strict Off
Option Explicit On

Namespace LANDEZO.net
Partial Public Class Main
    Inherits DevComponents.DotNetBar.Office2007RibbonForm
    Function LoadLanguage(ByVal strLan As String) As Boolean
        Dim d As String
        Dim a As String = My.Application.Info.DirectoryPath & "\Languages\" & strLan & ".lng"
        Dim i As Integer
        Try
            'Open Languagefile
            Dim inFile As New System.IO.StreamReader(a)
            ' Discards the first six lines of the file.
            For i = 1 To 6
                d = inFile.ReadLine
            Next
            d = inFile.ReadLine
            cCulture = d
            CLanguageUI(d)
            d = inFile.ReadLine
            RtL = d
            RtLChange(RtL)
            d = inFile.ReadLine
            d = inFile.ReadLine
            d = inFile.ReadLine
            d = inFile.ReadLine
            d = inFile.ReadLine
            d = inFile.ReadLine
            d = inFile.ReadLine
            d = inFile.ReadLine
            d = inFile.ReadLine
            _tbbSelectAll.Tooltip = d
            d = inFile.ReadLine
            _tbbSelectNone.Tooltip = d
            d = inFile.ReadLine
            _tbbRefresh.Tooltip = d
            d = inFile.ReadLine
            d = inFile.ReadLine
            _tbbChangeFolder.Tooltip = d
            d = inFile.ReadLine
            _tbbChangeFormat.Tooltip = d
            d = inFile.ReadLine
            d = inFile.ReadLine
            d = inFile.ReadLine
            d = inFile.ReadLine
            _tbbLanguage.Tooltip = d
            d = inFile.ReadLine
            d = inFile.ReadLine
            _tbbHelp.Tooltip = d
            d = inFile.ReadLine
            _tbbWeb.Tooltip = d
            d = inFile.ReadLine
            _tbbAutoUpdate.Tooltip = d
            d = inFile.ReadLine
            d = inFile.ReadLine
            _mnuContext_EncoderStop.Text = d
            d = inFile.ReadLine
            _mnuContext_Remove.Text = d
            d = inFile.ReadLine
            _mnuContext_SelectAll.Text = d
            d = inFile.ReadLine
            _mnuContext_SelectNone.Text = d
            d = inFile.ReadLine
            _mnuContext_ChangeDir.Text = d
            d = inFile.ReadLine
            _mnuContext_ChangeFormat.Text = d
            d = inFile.ReadLine
            _mnuContext_FileInfo.Text = d
            d = inFile.ReadLine
            d = inFile.ReadLine
            fileinfo__tag.Text = d
            d = inFile.ReadLine
            fileinfo__fileinfo.Text = d
            d = inFile.ReadLine
            fileinfo__picture.Text = d
            d = inFile.ReadLine
            d = inFile.ReadLine
            Me.fileView.Columns(0).Text = d
            d = inFile.ReadLine
            Me.fileView.Columns(1).Text = d
            d = inFile.ReadLine
            d = inFile.ReadLine
            Me.lEventView.Columns(0).Text = d
            d = inFile.ReadLine
            d = inFile.ReadLine
            Label8.Text = d
            d = inFile.ReadLine
            Label2.Text = d
            d = inFile.ReadLine
            Label3.Text = d
            d = inFile.ReadLine
            Label4.Text = d
            d = inFile.ReadLine
            Label5.Text = d
            d = inFile.ReadLine
            Label6.Text = d
            d = inFile.ReadLine
            Label7.Text = d
            d = inFile.ReadLine
            Label1.Text = d
            d = inFile.ReadLine
            Label9.Text = d
            d = inFile.ReadLine
            Label11.Text = d
            d = inFile.ReadLine
            d = inFile.ReadLine
            Me.btnTag_SearchPicture.Text = d
            d = inFile.ReadLine
            Me.btnTag_DeletePicture.Text = d
            d = inFile.ReadLine
            Me.btnTag_AddPicture.Text = d
            d = inFile.ReadLine
            Me.btnTag_NextPicture.Text = d
            d = inFile.ReadLine
            d = inFile.ReadLine
            _tbbAddFile.Tooltip = d
            'Tag Tab
            'Controlbox
            d = inFile.ReadLine
            _tbbAddPlaylist.Tooltip = d
            d = inFile.ReadLine
            _tbbRemove.Tooltip = d
            d = inFile.ReadLine
            _tbbEncode.Tooltip = d
            d = inFile.ReadLine
            _tbbEncodeStop.Tooltip = d
            d = inFile.ReadLine
            _tbbPlay.Tooltip = d
            d = inFile.ReadLine
            _tbbPause.Tooltip = d
            d = inFile.ReadLine
            _tbbStop.Tooltip = d
            d = inFile.ReadLine
            _tbbPrev.Tooltip = d
            d = inFile.ReadLine
            _tbbNext.Tooltip = d
            d = inFile.ReadLine
            _tbbEncoderSettings.Tooltip = d
            d = inFile.ReadLine
            _tbbSetting.Tooltip = d
            d = inFile.ReadLine
            _tbbInfo.Tooltip = d
            d = inFile.ReadLine
            _tbbExit.Tooltip = d
            ' Consumes the line just before the category texts; the loop below then takes one line
            ' per item.
            d = inFile.ReadLine
            'Category Info
            For Each barItem As Object In Bar3.Items
                d = inFile.ReadLine
                barItem.Text = d
            Next
            d = inFile.ReadLine
            d = inFile.ReadLine
            Me.lView.Columns(0).Text = d
            d = inFile.ReadLine
            Me.lView.Columns(1).Text = d
            d = inFile.ReadLine
            Me.lView.Columns(2).Text = d
            d = inFile.ReadLine
            Me.lView.Columns(3).Text = d
            d = inFile.ReadLine
            Me.lView.Columns(4).Text = d
            d = inFile.ReadLine
            Me.lView.Columns(5).Text = d
            d = inFile.ReadLine
            Me.lView.Columns(6).Text = d
            d = inFile.ReadLine
            Me.lView.Columns(7).Text = d
            d = inFile.ReadLine
            Me.lView.Columns(8).Text = d
            d = inFile.ReadLine
            Me.lView.Columns(9).Text = d
            d = inFile.ReadLine
            Me.lView.Columns(10).Text = d
            d = inFile.ReadLine
            Me.lView.Columns(11).Text = d
            d = inFile.ReadLine
            Me.lView.Columns(12).Text = d
            d = inFile.ReadLine
            Me.lView.Columns(13).Text = d
            'Reading finished / close file
            inFile.Close()
        Catch ex As Exception
            SetEvent(ex.ToString, 1)
            SetEvent(ex.StackTrace, 1)
            SetEvent(ex.TargetSite.ToString, 1)
        End Try
        'New Language system topmost done
        ' Next Extended Area
        a = My.Application.Info.DirectoryPath & "\Languages\" & strLan & ".lng"

        ' Reopens the file from the start and scans every line until ReadLine returns Nothing. If
        ' the marker is missing, the ext and ribbon captions keep their current text. If the
        ' marker appears more than once, each block is applied in turn.
        Try
            'Open Languagefile
            Dim inFile As New System.IO.StreamReader(a)
            Do
                'Read one line 
                d = inFile.ReadLine
                'look if line match with any exd - tag
                If d = "[Extended-Tags]" Then
                    ' The 39 lines after the marker go to ext1 through ext39 in order.
                    d = inFile.ReadLine
                    ext1.Text = d
                    d = inFile.ReadLine
                    ext2.Text = d
                    d = inFile.ReadLine
                    ext3.Text = d
                    d = inFile.ReadLine
                    ext4.Text = d
                    d = inFile.ReadLine
                    ext5.Text = d
                    d = inFile.ReadLine
                    ext6.Text = d
                    d = inFile.ReadLine
                    ext7.Text = d
                    d = inFile.ReadLine
                    ext8.Text = d
                    d = inFile.ReadLine
                    ext9.Text = d
                    d = inFile.ReadLine
                    ext10.Text = d
                    d = inFile.ReadLine
                    ext11.Text = d
                    d = inFile.ReadLine
                    ext12.Text = d
                    d = inFile.ReadLine
                    ext13.Text = d
                    d = inFile.ReadLine
                    ext14.Text = d
                    d = inFile.ReadLine
                    ext15.Text = d
                    d = inFile.ReadLine
                    ext16.Text = d
                    d = inFile.ReadLine
                    ext17.Text = d
                    d = inFile.ReadLine
                    ext18.Text = d
                    d = inFile.ReadLine
                    ext19.Text = d
                    d = inFile.ReadLine
                    ext20.Text = d
                    d = inFile.ReadLine
                    ext21.Text = d
                    d = inFile.ReadLine
                    ext22.Text = d
                    d = inFile.ReadLine
                    ext23.Text = d
                    d = inFile.ReadLine
                    ext24.Text = d
                    d = inFile.ReadLine
                    ext25.Text = d
                    d = inFile.ReadLine
                    ext26.Text = d
                    d = inFile.ReadLine
                    ext27.Text = d
                    d = inFile.ReadLine
                    ext28.Text = d
                    d = inFile.ReadLine
                    ext29.Text = d
                    d = inFile.ReadLine
                    ext30.Text = d
                    d = inFile.ReadLine
                    ext31.Text = d
                    d = inFile.ReadLine
                    ext32.Text = d
                    d = inFile.ReadLine
                    ext33.Text = d
                    d = inFile.ReadLine
                    ext34.Text = d
                    d = inFile.ReadLine
                    ext35.Text = d
                    d = inFile.ReadLine
                    ext36.Text = d
                    d = inFile.ReadLine
                    ext37.Text = d
                    d = inFile.ReadLine
                    ext38.Text = d
                    d = inFile.ReadLine
                    ext39.Text = d
                    ' This line after ext39 is read and dropped, so the ribbon captions start on
                    ' the second line after it.
                    d = inFile.ReadLine
                    'Open line
                    d = inFile.ReadLine
                    RibbonBar1.Text = d
                    d = inFile.ReadLine
                    RibbonBar6.Text = d
                    d = inFile.ReadLine
                    RibbonBar2.Text = d
                    d = inFile.ReadLine
                    RibbonBar4.Text = d
                    d = inFile.ReadLine
                    RibbonBar3.Text = d
                    d = inFile.ReadLine
                    RibbonBar5.Text = d
                    d = inFile.ReadLine
                    ' After this read d is the LogView text, not Nothing, so the loop continues
                    ' scanning the rest of the file.
                    LogView.Text = d

                End If
            Loop While d IsNot Nothing
            'close languagefile

            inFile.Close()
        Catch ex As Exception
            SetEvent(ex.ToString, 1)
            SetEvent(ex.StackTrace, 1)
            SetEvent(ex.TargetSite.ToString, 1)
        End Try
    End Function
    ''' <summary>
    ''' The sender's ToString result is used as the base name of the .lng file, so the menu item
    ''' must render as that name. The same string is saved to My.Settings.Language and written out
    ''' immediately.
    ''' </summary>
    Public Sub _tbbLanguage_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        LoadLanguage(sender.ToString)
        My.Settings.Language = (sender.ToString)
        My.Settings.Save()
    End Sub
    Private Sub lEventView_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lEventView.DoubleClick
        If lEventView.SelectedItems.Count = 0 Then Exit Sub
        ' The first selected event's text is copied to the shared bugTrackerText field before the
        ' bugTracker form is created and shown.
        bugTrackerText = lEventView.SelectedItems.Item(0).Text

        Dim h As New LANDEZO.net.bugTracker
        h.Show()
    End Sub
    Private Sub _tbbLanguageEditor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _tbbLanguageEditor.Click
        ' via language - Form  

        Dim a As New LanguageEditor
        ' Non-modal, with this form as owner.
        a.Show(Me)
    End Sub
#Region "Tag Editing funtions"
    ' we load all info about the track, only when the file is stored as OFR
    Sub ReadOFR(ByVal strOFRFile As String)
        ' Appends nine label/value rows to fileView without clearing it first, so existing rows
        ' stay above them. Numeric values go through CStr; ChannelMode and Compression are added
        ' as-is.
        Dim tmp As TOptimFrog = New TOptimFrog
        tmp.ReadFromFile(strOFRFile)
        With fileView
            Dim t1 As ListViewItem
            t1 = .Items.Add("Bitrate:")
            t1.SubItems.Add(CStr(tmp.BitRate))
            t1 = .Items.Add("Channelmode:")
            t1.SubItems.Add(tmp.ChannelMode)
            t1 = .Items.Add("Bits:")
            t1.SubItems.Add(CStr(tmp.Bits))
            t1 = .Items.Add("Compression:")
            t1.SubItems.Add(tmp.Compression)
            t1 = .Items.Add("Duration:")
            t1.SubItems.Add(CStr(tmp.Duration))
            t1 = .Items.Add("VBR:")
            t1.SubItems.Add(CStr(tmp.IsVBR))
            t1 = .Items.Add("Ratio:")
            t1.SubItems.Add(CStr(tmp.Ratio))
            t1 = .Items.Add("SampleRate:")
            t1.SubItems.Add(CStr(tmp.SampleRate))
            t1 = .Items.Add("Samples:")
            t1.SubItems.Add(CStr(tmp.Samples))
        End With
    End Sub
    'Serach for the COver in Amazon and Display 
    Private Sub btnSearchPicture_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnTag_SearchPicture.Click
        ' Reads the tag of the first selected file in lView and builds search keywords from it. It
        ' then fills a picPreview window with the cover images found. Each image is downloaded,
        ' saved as <ASIN>.jpg in the tmp folder under the application directory and reloaded from
        ' that file into the preview's image list.
        Dim search As Matizha.AmazonECSNet.SearchRequest = New Matizha.AmazonECSNet.SearchRequest()
        Dim searchResult As Matizha.AmazonECSNet.WebServices.Items
        Dim TmpFolder As String = IO.Path.Combine(My.Application.Info.DirectoryPath, "tmp")
        Dim tmpSearchKeys As String = ""
        Dim tmpTag As New clsTag
        search.SubscriptionId = "YOUR_SUBSCRIPTION_ID"
        search.SearchIndex = Matizha.AmazonECSNet.SearchIndex.Music
        If lView.SelectedItems.Count = 0 Then Exit Sub
        ' we build the filename to open a tracks
        If Len(lView.SelectedItems.Item(0).SubItems(1).Text) > 3 Then
            ' The file path is the folder in sub-item 1 joined to the file name in the item text.
            tmpTag.InputFilename = lView.SelectedItems.Item(0).SubItems.Item(1).Text & "\" & lView.SelectedItems.Item(0).Text
        Else
            tmpTag.InputFilename = lView.SelectedItems.Item(0).SubItems.Item(1).Text & "\" & lView.SelectedItems.Item(0).Text
        End If
        tmpTag.readTag()
        ' we sort out the data how to search
        Select Case My.Settings.CoverSearch
            Case 1
                tmpSearchKeys = tmpTag.idTag.tArtist & " " & tmpTag.idTag.tAlbum
            Case 2
                tmpSearchKeys = tmpTag.idTag.tArtist & " " & tmpTag.idTag.tSong
            Case 3
                tmpSearchKeys = tmpTag.idTag.tArtist
            Case 4
                tmpSearchKeys = tmpTag.idTag.tAlbum
        End Select

        search.Keywords = tmpSearchKeys
        ' we search the cover
        ActivateGUI(False)
        Try


            searchResult = search.Search(False)
            Dim results As Matizha.AmazonECSNet.WebServices.Items = searchResult
            SetEvent("Found : " & searchResult.TotalResults & " items.", 1)
            Dim picPrev As New picPreview
            picPrev.Show()

            Dim tmpItem As ListViewItem

            ' A failure on one result is logged and the loop moves on, so a single bad image does
            ' not stop the others.
            For Each item As Matizha.AmazonECSNet.WebServices.Item In searchResult.Item

                Try
                    picPrev.tmpPic.Load(item.LargeImage.URL)
                    picPrev.tmpPic.Image.Save(IO.Path.Combine(TmpFolder, item.ASIN & ".jpg"), System.Drawing.Imaging.ImageFormat.Jpeg)
                    picPrev.tmpPic.Height = 100
                    picPrev.tmpPic.Width = 100
                    picPrev.picView.LargeImageList = picPrev.picList
                    ' The image list key and the list item's ImageKey are both the ASIN, which
                    ' links each caption to its picture. The item's Tag keeps the large-image URL.
                    picPrev.picList.Images.Add(item.ASIN, Image.FromFile(IO.Path.Combine(TmpFolder, item.ASIN & ".jpg")))
                    tmpItem = picPrev.picView.Items.Add(item.ItemAttributes.EAN.ToString)
                    tmpItem.Tag = item.LargeImage.URL.ToString
                    tmpItem.ImageKey = item.ASIN
                Catch ex As Exception
                    SetEvent(ex.ToString, 1)
                    SetEvent(ex.StackTrace, 1)
                    SetEvent(ex.TargetSite.ToString, 1)
                End Try
            Next
            results = Nothing
        Catch

            ' Any failure of the search itself, including a result with no item collection, ends
            ' up here.
            SetEvent("No picture found.", 1)
            ActivateGUI(True)
        End Try
        ActivateGUI(True)
    End Sub
#End Region
#Region "Initalisation/Deinitalisation for VisualPlug-In "
    ' In this part we will load any *.dll (Visualplugin) from our folder [Application Start]\visPlugs
    ' if u have any questions regarding visualplug-ins : the BASS Forum
    ' Init a new VisPlugin
    Sub InitVisual()
        ' Any fake Sonique window left from an earlier plug-in is destroyed before a new one is
        ' created, so each selection starts from scratch.
        Un4seen.Bass.AddOn.Vis.BassVis.BASS_SONIQUEVIS_DestroyFakeSoniqueWnd()
        'This line is importent for compatibility with DirectX mods...

        Dim tmpVis As String = cmbVisuals.Text
        ' get active Visualplug-in From our Combobox
        Dim tmpPath As String = CStr(My.Application.Info.DirectoryPath & "\visPlugs\vis.ini")
        ' The path from the VisPlugin Config Default: [Application Path]\VisPlugs\*.ini
        Dim tmpX As Integer = picVisual.Width
        ' We get the with of our Pictureview
        Dim temY As Integer = picVisual.Height
        ' The height...
        Un4seen.Bass.AddOn.Vis.BassVis.BASS_SONIQUEVIS_CreateFakeSoniqueWnd()
        ' The plug-in name comes from cmbVisuals, its config from visPlugs\vis.ini, and its size
        ' from picVisual. A returned handle of 0 means creation failed.
        visPlugin = Un4seen.Bass.AddOn.Vis.BassVis.BASS_SONIQUEVIS_CreateVis(tmpVis, tmpPath, 0, tmpX, temY)
        'we create our Plugin and save the court with the evronement
        If visPlugin = (0) Then
            SetEvent("Cant load visual plugin.", 1)
        End If
    End Sub
    'Kill it
    Sub DestroyVisual()
        Un4seen.Bass.AddOn.Vis.BassVis.BASS_SONIQUEVIS_DestroyFakeSoniqueWnd()
        ' We disabled the fake Winode 
    End Sub
    'Load Visual
    Sub LoadVisuals()
        ' Adds each plug-in that BASS_VIS_FindPlugins reports in the visPlugs folder to
        ' cmbVisuals, appending to whatever the combo box already holds.
        Dim TmpVisPath As String = My.Application.Info.DirectoryPath & "\visPlugs"
        Dim tmpVisResult() As String = Un4seen.Bass.AddOn.Vis.BassVis.BASS_VIS_FindPlugins(TmpVisPath, Un4seen.Bass.AddOn.Vis.BASSWINAMPFindPlugin.BASS_WINAMP_FIND_INPUT)
        For Each a As String In tmpVisResult
            cmbVisuals.Items.Add(a.ToString())
        Next
    End Sub
    'our combobox !!
    Private Sub cmbVisuals_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbVisuals.SelectedValueChanged
        ' Every change of the selected plug-in rebuilds the visualisation through InitVisual.
        InitVisual()
    End Sub
    'window switching
    Private Sub picVisual_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles picVisual.DoubleClick
        frmV.Show(Me)
        ' visWindow records that the visualisation is now shown in frmV.
        visWindow = True
    End Sub
#End Region
#Region "Standard Functions"
    'New Directory root FileLoader
    Private Sub _tbbAddDirectory_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Only a confirmed dialog with a non-empty path clears lView and loads the folder.
        ' ResizeColumns runs in either case.
        If Me.selectFolder.ShowDialog() = Windows.Forms.DialogResult.OK AndAlso Len(selectFolder.SelectedPath) > 0 Then
            Dim tmp As New clsDirLoader
            Me.lView.Items.Clear()
            tmp.LoadFiles(selectFolder.SelectedPath)
            tmp.GetSubDirectoryNodes(selectFolder.SelectedPath, 4, 1)
        End If
        ResizeColumns()
    End Sub
#End Region
#Region "Net Radio Player"


    Private Sub btnRadioLoadList_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRadioLoadList.Click
        Dim cRadio As New cRadioList
        ' The Save button is enabled only after a full list load. The filter handlers disable it
        ' again.
        cRadio.LoadRadioList()
        btnRadioSave.Enabled = True
    End Sub
    ''' <summary>
    ''' Plays the first selected station. It refuses blacklisted entries (ImageIndex 2), frees any
    ''' earlier stream and restarts BASS on My.Settings.AudioDevice at 44100 Hz. It then opens the
    ''' URL from sub-item 2, waits until the buffer is more than 75% full and shows the ICY station
    ''' name and bitrate. Finally it registers MetaSync for title changes and starts playback. Every
    ''' failure after BASS_Init jumps to Bam, which frees the stream and BASS again.
    ''' </summary>
    Public Sub startNetRadio()
        If lRadioList.SelectedItems.Count = 0 Then Exit Sub
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Timer1.Enabled = False

        If rStream <> Nothing Then stopRadioPlay()
        If lRadioList.SelectedItems(0).ImageIndex = 2 Then
            SetEvent("Blacklisted Station blocked ...", 1)
            Exit Sub
        End If
        Dim bRet As Boolean
        Dim url As String = lRadioList.SelectedItems(0).SubItems(2).Text
        'Bass für Netzwerkstream einrichten
        'Bass_free machen für "frischstart"
        Un4seen.Bass.Bass.BASS_StreamFree(strm)
        ' The earlier stream and the whole BASS instance are released first, so BASS_Init below
        ' starts from a clean state.
        Un4seen.Bass.Bass.BASS_Free()

        bRet = Un4seen.Bass.Bass.BASS_Init(My.Settings.AudioDevice, 44100, Un4seen.Bass.BASSInit.BASS_DEVICE_DEFAULT, IntPtr.Zero, Nothing)
        If bRet = False Then
            SetEvent("Error during audio device init", 1)
            Exit Sub
        End If

        ' Reset Dialog
        Me.txtNetRadio_Station.Text = ""
        Me.txtNetRadio_Title.Text = ""
        Me.txtNetRadio_Info.Text = "connecting..."


        ' streem starten
        strm = Un4seen.Bass.Bass.BASS_StreamCreateURL(url, 0, Un4seen.Bass.BASSStream.BASS_STREAM_STATUS, _downloadProc, 0)

        If strm = Nothing Then
            Me.txtNetRadio_Info.Text = "not playing"
            GoTo Bam
        End If
        Dim t2 As Integer ' Tag handle
        Dim p1 As Integer ' Tag pointer
        Dim s As String ' String von Meta Tags
        While True
            ' BASS_FILEPOS_END gives the size of the buffer being filled; -1 means the position
            ' cannot be read, and buffering is abandoned.
            Dim buff As Integer = Un4seen.Bass.Bass.BASS_StreamGetFilePosition(strm, Un4seen.Bass.BASSStreamFilePosition.BASS_FILEPOS_END)
            If buff = -1 Then
                GoTo Bam
            End If
            ' The buffer fill is (downloaded − current) × 100 / size. For example, download
            ' 180000, current 20000 and size 200000 give 160000 × 100 / 200000 = 80. That is above
            ' 75, so playback starts.
            Dim progress As Long = (((Un4seen.Bass.Bass.BASS_StreamGetFilePosition(strm, Un4seen.Bass.BASSStreamFilePosition.BASS_FILEPOS_DOWNLOAD) - Un4seen.Bass.Bass.BASS_StreamGetFilePosition(strm, Un4seen.Bass.BASSStreamFilePosition.BASS_FILEPOS_CURRENT)) * 100) / buff)
            If (progress > 75) Then
                Exit While
            End If
            Me.txtNetRadio_Info.Text = ("buffering... " & progress & "%")
            Application.DoEvents() ' the window stays live and shows the progress while the station buffers
        End While
        ' The ICY tags are a run of zero-terminated ANSI strings ended by an empty string. The
        ' loop steps the pointer by each string's length plus one for its terminator.
        t2 = Un4seen.Bass.Bass.BASS_ChannelGetTags(strm, Un4seen.Bass.BASSTag.BASS_TAG_ICY)
        If t2 <> Nothing Then ' Displaytitel lesen
            p1 = t2
            Do
                s = Un4seen.Bass.Utils.IntPtrAsStringAnsi(p1)
                p1 = (p1 + (Len(s) + 1))
                ' "icy-name:Foo" sets the station to "Foo", and "icy-br:128" shows "bitrate: 128".
                ' Other lines leave both fields as they were.
                Me.txtNetRadio_Station.Text = IIf(Mid(s, 1, 9) = "icy-name:", Mid(s, 10), txtNetRadio_Station.Text)
                Me.txtNetRadio_Info.Text = IIf(Mid(s, 1, 7) = "icy-br:", ("bitrate: " & Mid(s, 8)), txtNetRadio_Info.Text)
            Loop Until (s = "")
        End If
        ' Shows the title already present when the stream opened. Later changes arrive through the
        ' META sync registered next.
        DoMeta(Un4seen.Bass.Bass.BASS_ChannelGetTags(strm, Un4seen.Bass.BASSTag.BASS_TAG_META))
        Un4seen.Bass.Bass.BASS_ChannelSetSync(strm, Un4seen.Bass.BASSSync.BASS_SYNC_META, 0, _metaSync, Nothing)
        ' Strom playing
        Un4seen.Bass.Bass.BASS_ChannelPlay(strm, False)
        netPlayerActive = True
        Me.Cursor = System.Windows.Forms.Cursors.Default
        btnRadioRecord.Enabled = True
        Exit Sub
' Shared exit for connection and buffering failures.
Bam:    Me.Cursor = System.Windows.Forms.Cursors.Default
        StatusLine.Text = ""
        Un4seen.Bass.Bass.BASS_StreamFree(strm)
        Un4seen.Bass.Bass.BASS_Stop()
        Un4seen.Bass.Bass.BASS_Free()
    End Sub
    Public Sub MetaSync(ByVal handle As Integer, ByVal channel As Integer, ByVal data As Integer, ByVal user As Integer)
        ' data carries the pointer to the new metadata string, which DoMeta parses.
        DoMeta(data)
    End Sub
    ''' <summary>
    ''' Takes the title from metadata such as "StreamTitle='A - B';StreamUrl='';". After the
    ''' 13-character prefix the text is "A - B';...". The first ";" is at position 7, so the first 5
    ''' characters are kept and the closing quote is dropped, giving "A - B". The metadata must
    ''' contain a ";" after the title for this cut to work. A zero pointer is ignored.
    ''' </summary>
    Public Sub DoMeta(ByVal meta As Integer)
        If (meta = Nothing) Then
            Exit Sub
        End If

        Dim lpstrData As String
        Dim lpstrResult As String

        lpstrData = Un4seen.Bass.Utils.IntPtrAsStringAnsi(meta)

        If (Mid(lpstrData, 1, 13) = "StreamTitle='") Then
            lpstrResult = Mid(lpstrData, 14)
            TmpNameHold = Mid(lpstrResult, 1, InStr(lpstrResult, ";") - 2)
            txtNetRadio_Title.Text = TmpNameHold
            ' TmpNameHold2 holds the last title seen, so repeated metadata with the same title
            ' does not split the recording.
            If (TmpNameHold = TmpNameHold2) Then
                ' do nothing !!!
            Else
                ' I consider the file is not saved for the next download.
                TmpNameHold2 = TmpNameHold
                If FileIsOpen = True Then
                    ' The file is closed before DlOutput changes, so mDownloadProc opens the next
                    ' file under the new title.
                    CloseFile()
                End If
                GotHeader = False
                DownloadStarted = False
            End If
            ' DlOutput is refreshed on every StreamTitle, with the file-name characters removed by
            ' RemoveSpecialChar.
            DlOutput = RemoveSpecialChar(Mid(lpstrResult, 1, InStr(lpstrResult, ";") - 2)) & ".mp3"
        End If
        If (DownloadStarted = True) Then
            txtRecordFile.Text = DlOutput
        End If
    End Sub
    Public Sub WriteDataToScreen(ByVal strTitle As String)

    End Sub
    ''' <summary>
    ''' Copies the name one character at a time and drops each of : / \ ? * | &lt; &gt; and the
    ''' double quote. For example, "AC/DC: Live?" becomes "ACDC Live". The return type is
    ''' undeclared, so the result is an Object holding the string.
    ''' </summary>
    Public Function RemoveSpecialChar(ByVal strFileName As String)
        ' we remove any not allowed filechars =! / \ ? etc.
        Dim tmpChar As String = ""
        Dim tmpResult As String = ""
        For iCnt As Byte = 1 To Len(strFileName)
            tmpChar = Mid(strFileName, iCnt, 1)
            If InStr(":/\?*|<>""", tmpChar) > 0 Then
                tmpResult &= ""
            Else
                tmpResult &= tmpChar
            End If
        Next
        RemoveSpecialChar = tmpResult
        WriteDataToScreen(tmpResult)
    End Function
    ''' <summary>
    ''' Data is written only after recording is switched on by btnRadioRecord_Click. A non-null
    ''' buffer opens a file named by DlOutput if none is open and then appends to it.
    ''' </summary>
    Private Sub mDownloadProc(ByVal nBuffer As IntPtr, ByVal nLength As Integer, ByVal nUser As Integer)
        If DoDownload = False Then Exit Sub
        ' An empty buffer marks the end of the stream.
        If nBuffer = IntPtr.Zero Then
            If FileIsOpen = True Then CloseFile()
        Else
            If FileIsOpen = False Then CreateFile(DlOutput)
            WriteToFile(nBuffer, nLength, nUser)
        End If
    End Sub


    ''' <summary>
    ''' Expects _fs to be open; FileIsOpen is cleared so the next buffer creates a new file.
    ''' </summary>
    Public Sub CloseFile()
        _fs.Close()
        FileIsOpen = False
    End Sub
    Private Sub CreateFile(ByVal dlOutput As String)
        ' The recording goes to the NetRadio folder of the settings.
        _fs = New System.IO.FileStream(My.Settings.RadioPath & "\" & dlOutput, System.IO.FileMode.Create)
        FileIsOpen = True
        ' DownloadStarted tells DoMeta to keep txtRecordFile showing the current file name.
        DownloadStarted = True
        txtRecordFile.Text = dlOutput
    End Sub
    Private Sub WriteToFile(ByVal nBuffer As IntPtr, ByVal nLength As Integer, ByVal nUser As Integer)
        ' The callback's unmanaged buffer is copied into a managed array of exactly nLength bytes
        ' before writing. With nLength 0 the array is empty and nothing is written.
        Dim data(nLength - 1) As Byte
        System.Runtime.InteropServices.Marshal.Copy(nBuffer, data, 0, nLength)
        _fs.Write(data, 0, nLength)
    End Sub
    Private Sub btnRadioRecord_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRadioRecord.Click
        ' Until the stream sends a title, the file is named after the station.
        If DlOutput = "" Then DlOutput = RemoveSpecialChar(txtNetRadio_Station.Text) & ".mp3"
        ' Recording starts with the next buffer the download callback receives.
        DoDownload = True
    End Sub
    Private Sub btnRadioPlay_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRadioPlay.Click
        startNetRadio()
    End Sub
    Private Sub btnRadioStop_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRadioStop.Click

        ' Does nothing unless startNetRadio reached playback.
        If netPlayerActive = True Then
            btnRadioRecord.Enabled = False
            ' DoDownload is cleared before the file is closed, so mDownloadProc stops writing
            ' first.
            DoDownload = False
            ' A failed flush or close, for example when no file was ever opened, is ignored so
            ' that playback still stops.
            Try
                _fs.Flush()
                _fs.Close()
            Catch ex As Exception
            End Try
            DownloadStarted = False
            FileIsOpen = False
            stopRadioPlay()

        End If
    End Sub
    ''' <summary>
    ''' Releases the stream held in rStream and shuts down BASS.
    ''' </summary>
    Sub stopRadioPlay()
        Un4seen.Bass.Bass.BASS_StreamFree(rStream)
        Un4seen.Bass.Bass.BASS_Free()
    End Sub

    ''' <summary>
    ''' Picks the filter category and calls the matching cRadioList builder. "Favorites" is applied
    ''' at once by removing every row whose ImageIndex is not 0, the bookmark mark. That choice also
    ''' disables the value combo box. Save stays disabled until btnRadioLoadList_Click loads the
    ''' list again.
    ''' </summary>
    Private Sub cmbRadioFilterBy_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbRadioFilterBy.SelectedIndexChanged
        Dim cRadio As New cRadioList
        btnRadioSave.Enabled = False
        cmbRadioFilterValue.Enabled = True
        Select Case cmbRadioFilterBy.Text
            Case "Genre"
                Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
                cRadio.CreateFilterGenre()
                Me.Cursor = System.Windows.Forms.Cursors.Default
            Case "Bitrate"
                Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
                cRadio.CreateFilterBitrate()
                Me.Cursor = System.Windows.Forms.Cursors.Default
            Case "Type"
                Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
                cRadio.CreateFilterType()
                Me.Cursor = System.Windows.Forms.Cursors.Default
            Case "Favorites"
                Dim item As ListViewItem
                ' The rows are copied into an ArrayList so they can be removed while iterating.
                For Each item In New ArrayList(lRadioList.Items)
                    If item.ImageIndex <> 0 Then
                        item.Remove()
                    End If
                Next
                cmbRadioFilterValue.Enabled = False
        End Select
        cRadio = Nothing

    End Sub

    ''' <summary>
    ''' Applies the chosen value to the category selected in cmbRadioFilterBy. "Favorites" has no
    ''' case here because it is applied when chosen.
    ''' </summary>
    Private Sub cmbRadioFilterValue_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbRadioFilterValue.SelectedIndexChanged
        Dim cRadio As New cRadioList
        Select Case cmbRadioFilterBy.Text
            Case "Genre"
                Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
                cRadio.FilterGenre(cmbRadioFilterValue.Text)
                Me.Cursor = System.Windows.Forms.Cursors.Default
            Case "Bitrate"
                Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
                cRadio.FilterBitrate(cmbRadioFilterValue.Text)
                Me.Cursor = System.Windows.Forms.Cursors.Default
            Case "Type"
                Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
                cRadio.FilterType(cmbRadioFilterValue.Text)
                Me.Cursor = System.Windows.Forms.Cursors.Default
        End Select
        cRadio = Nothing
    End Sub

    Private Sub btnRadioAddBookmark_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRadioAddBookmark.Click
        Dim item As ListViewItem
        For Each item In lRadioList.Items
            If item.Selected = True Then
                ' ImageIndex 0 is the bookmark mark that the Favorites filter keeps. Any earlier
                ' mark on the row, including the blacklist mark, is overwritten.
                item.ImageIndex = 0
            End If
        Next
    End Sub

    Private Sub btnRadioDelBookmark_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRadioDelBookmark.Click
        For Each item As ListViewItem In lRadioList.SelectedItems
            ' Only bookmarked rows are reset to no image; a blacklist mark stays in place.
            If item.ImageIndex = 0 Then item.ImageIndex = -1
        Next
    End Sub

    Private Sub btnRadioBlacklist_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRadioBlacklist.Click
        ' ImageIndex 2 is the blacklist mark that startNetRadio refuses to play.
        For Each item As ListViewItem In lRadioList.SelectedItems
            item.ImageIndex = 2
        Next
    End Sub

    Private Sub btnRadioDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRadioDelete.Click
        ' Removes rows from the end towards the start so that removing one does not shift the rows
        ' still to be checked. For example, with rows 1 and 3 selected, row 3 goes first and row 1
        ' keeps its index.
        For i As Integer = lRadioList.Items.Count - 1 To 0 Step -1
            If lRadioList.Items(i).Selected Then lRadioList.Items(i).Remove()
        Next
    End Sub

    Private Sub btnRadioAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRadioAdd.Click
        Dim url As String = InputBox("Stream URL:", "Add station", "http://")
        ' Cancelling the URL prompt returns an empty string and adds nothing.
        If url = "" Then Exit Sub
        ' Twelve columns, as SaveRadioList writes them: title, URL, genre, bitrate, type, rating, ...
        Dim item As ListViewItem = lRadioList.Items.Add("")
        ' The name goes into sub-item 1 and the URL into sub-item 2, the column startNetRadio
        ' plays from.
        item.SubItems.AddRange(New String() {InputBox("Station name:", "Add station"), url, "", "", "", "", "", "", "", "", ""})
    End Sub

    Private Sub btnRadioEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRadioEdit.Click
        If lRadioList.SelectedItems.Count = 0 Then Exit Sub
        With lRadioList.SelectedItems(0)
            ' Only the first selected station is changed. Cancelling a prompt returns an empty
            ' string, which replaces that field.
            .SubItems(1).Text = InputBox("Station name:", "Edit station", .SubItems(1).Text)
            .SubItems(2).Text = InputBox("Stream URL:", "Edit station", .SubItems(2).Text)
        End With
    End Sub

    Private Sub btnRadioSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRadioSave.Click
        Dim cRadio As New cRadioList
        cRadio.SaveRadioList()
    End Sub

    Private Sub btnRadioLoadFromFile_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRadioLoadFromFile.Click
        ' The filter is set before each dialog because OpenFiles is shared with
        ' btnRadioImport_Click.
        OpenFiles.Filter = "PLS Playlist (*.pls)|*.pls"
        If OpenFiles.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub
        Dim cRadio As New cRadioList
        cRadio.ReadPLS(OpenFiles.FileName)
    End Sub

    Private Sub btnRadioImport_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRadioImport.Click
        OpenFiles.Filter = "All files|*.*"
        If OpenFiles.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub
        Dim cRadio As New cRadioList
        ' Any file type is accepted; cRadioList.Import224 reads it.
        cRadio.Import224(OpenFiles.FileName)
    End Sub

    Private Sub lRadioList_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lRadioList.DoubleClick
        startNetRadio()
    End Sub

    Private Sub tvRadio_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tvRadio.DoubleClick
        ' A value node lists the stations whose field, named by its branch, has that value; the
        ' "_vStatus" branch holds the ratings.
        If tvRadio.SelectedNode Is Nothing OrElse tvRadio.SelectedNode.Parent Is Nothing Then Exit Sub
        ' Any parent name other than the three checked below is treated as the rating branch.
        Dim strSelection As String = "Rating"
        If tvRadio.SelectedNode.Parent.Name = "_vGenre" Then strSelection = "Genre"
        If tvRadio.SelectedNode.Parent.Name = "_vBitrate" Then strSelection = "Bitrate"
        If tvRadio.SelectedNode.Parent.Name = "_vType" Then strSelection = "Type"
        Dim cRadio As New cRadioList
        cRadio.LoadSelected(tvRadio.SelectedNode.Text, strSelection)
    End Sub

#End Region
End Class
End Namespace
