' Handles the transcoder side of the main ribbon form: toolbar clicks, the file list and its
' columns, and the batch encode run. Each row of lView has a fixed layout of name, source folder,
' suffix, target format, target folder, size, date, bitrate and then six tag fields. AddFileToList
' and LoadFileToList fill that layout, and StartEncode and the double-click handler read it back
' by index. StartEncode walks the selected rows. For each one it decodes to an intermediate file,
' encodes that to the row's format and folder, copies the tag over and deletes the intermediate.
' The class-level flgCancel is cleared when a run starts and checked before each file.
Imports System.IO
Imports VB = Microsoft.VisualBasic
Imports System.Runtime.InteropServices
Imports System.Threading.Thread
Imports System.Text

Imports System.Drawing.Drawing2D

Imports Rsp

Imports Bass.Net

Namespace LANDEZO.net
Partial Public Class Main
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    ''' <summary>
    ''' Filter string handed to the open dialog in AddFileToList.
    ''' </summary>
    Dim strFilter As String


    Private Sub _tbbRemove_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _tbbRemove.Click
        Dim nLv As ListViewItem
        For Each nLv In lView.Items.Cast(Of ListViewItem)().ToArray() ' a copy: Mono's live list would skip the row after each removed one
            If nLv.Selected = True Then
                nLv.Remove()
            End If
        Next
    End Sub

    Private Sub _tbbEncode_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _tbbEncode.Click
        StartEncode()
    End Sub

    Private Sub _tbbSelectAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _tbbSelectAll.Click
        SelectAll()
    End Sub

    Private Sub _tbbSelectNone_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _tbbSelectNone.Click
        SelectNone()
    End Sub

    Private Sub _tbbRefresh_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _tbbRefresh.Click
        sysTree.Nodes.Clear()
        FillRootTree(sysTree, False)
    End Sub

    Private Sub _tbbChangeFolder_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _tbbChangeFolder.Click
        If lView.SelectedItems.Count = 0 Then
            Return
        End If

        Dim fDest As New SelectDestPath
        ' Show with an owner is modeless, so this handler returns at once; clearing the local
        ' reference does not close the dialog.
        fDest.Show(Me)
        fDest = Nothing

    End Sub

    Private Sub _tbbChangeFormat_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _tbbChangeFormat.Click
        If lView.SelectedItems.Count = 0 Then
            Return
        End If

        Dim fDst As New SelectDestFormat
        fDst.Show(Me)
        fDst = Nothing
    End Sub

    ''' <summary>
    ''' Only columns 0 to 5 (name through size) are fitted to content. Date, bitrate and tag columns
    ''' 6 to 13 keep the widths the load methods set, including 0 when hidden.
    ''' </summary>
    Public Sub ResizeColumns()
        Dim i As Integer
        For i = 0 To 5
            lView.Columns(i).AutoResize(ColumnHeaderAutoResizeStyle.ColumnContent)
        Next
    End Sub

    Private Sub lView_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lView.DoubleClick
        ' Takes the last three characters of the first selected row's name, lower-cased, so
        ' "Disc.CUE" gives "cue". It needs a selected row and a name of at least three characters,
        ' because Mid rejects a start below 1.
        Dim strFormat As String = LCase(Mid(lView.SelectedItems(0).Text, Len(lView.SelectedItems(0).Text) - 2, 3))

        If strFormat = "cue" Then
            Dim cP As New clsCueParser

            ' A folder of three characters or fewer is treated as a drive root such as "C:\",
            ' which already ends in a backslash. So "C:\" and "a.cue" give "C:\a.cue", while
            ' "D:\Music" gets a "\" added before the name.
            If Len(lView.SelectedItems(0).SubItems(1).Text) > 3 Then
                cP.strFile = lView.SelectedItems(0).SubItems(1).Text & "\" & lView.SelectedItems(0).Text
            Else
                cP.strFile = lView.SelectedItems(0).SubItems(1).Text & lView.SelectedItems(0).Text
            End If

            If Len(lView.SelectedItems(0).SubItems(1).Text) > 3 Then
                cP.strDir = lView.SelectedItems(0).SubItems(1).Text & "\"
            Else
                cP.strDir = lView.SelectedItems(0).SubItems(1).Text
            End If

            ' Cue rows are handed to the parser with the file and folder built above, and playback
            ' is not started for them.
            cP.aParseCue()

            Return

        End If

        dbPlayer = False
        StopPlayer()
        StartPlay(0)
    End Sub

    ''' <summary>
    ''' Appends the text to the event list and scrolls so the newest line is visible.
    ''' </summary>
    Public Sub SetEvent(ByVal strEvent As String, Optional ByVal lngIcon As Long = 1)
        Me.lEventView.Items.Add(strEvent)
        Me.lEventView.EnsureVisible(lEventView.Items.Count - 1)
    End Sub

    Public Sub ActivateGUI(ByVal bolVal As Boolean)
        _tbbAddFile.Enabled = bolVal
        _tbbAddPlaylist.Enabled = bolVal
        _tbbEncode.Enabled = bolVal
        _tbbExit.Enabled = bolVal
        _tbbInfo.Enabled = bolVal
        _tbbNext.Enabled = bolVal
        _tbbPause.Enabled = bolVal
        _tbbPlay.Enabled = bolVal
        _tbbPrev.Enabled = bolVal
        _tbbRemove.Enabled = bolVal
        _tbbStop.Enabled = bolVal

        ' The encode-stop button is the inverse of the others: it is enabled only while the rest
        ' are disabled, and the wait cursor shows in that same state.
        If bolVal = True Then
            _tbbEncodeStop.Enabled = False
        Else
            _tbbEncodeStop.Enabled = True
        End If

        If bolVal = False Then
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Else
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End If
    End Sub

    Private Sub StartEncode()
        Dim DeEncoder As clsDecoder
        Dim Encoder As clsEncoder
        Dim doTag As clsTag
        Dim retParam As Boolean
        Dim retWrite As Boolean

        Dim SourceFile As String = ""
        Dim OutputFormat As String = ""
        Dim OutputPath As String = ""
        Dim inWAV As String = ""
        Dim outFile As String = ""
        ' 2 keeps the target folder of the row (column 4); 0 would put every file in outDir.
        Dim intCore As Integer = 2

        Dim nLv As ListViewItem

        ' Cleared at the start so a cancel left over from an earlier run does not stop this one
        ' before its first file.
        flgCancel = False

        Call StopPlayer()

        ' The maximum is the number of selected rows, and the value advances once per finished
        ' file.
        Me.pgFile.Maximum = lView.SelectedItems.Count
        Me.pgFile.Value = 0


        ' All items are walked and filtered by Selected, so files are processed in list order, not
        ' in the order they were selected.
        For Each nLv In lView.Items
            If nLv.Selected = True Then

                ' Fresh decoder, encoder and tag objects are made for each file, and each
                ' reference is dropped as soon as its result has been read.
                DeEncoder = New clsDecoder
                Encoder = New clsEncoder
                doTag = New clsTag

                ' DoEvents lets pending clicks run between files, so a cancel takes effect before
                ' the next file starts, not in the middle of one.
                System.Windows.Forms.Application.DoEvents()

                If flgCancel = True Then Exit For

                If Len(nLv.SubItems(1).Text) > 3 Then
                    SourceFile = nLv.SubItems(1).Text & "\" & nLv.Text
                Else
                    SourceFile = nLv.SubItems(1).Text & nLv.Text
                End If

                OutputFormat = nLv.SubItems(3).Text
                OutputPath = nLv.SubItems(4).Text

                ' Save Tag
                doTag.InputFilename = SourceFile
                ' The tag is read from the source before decoding so it can be written to the
                ' encoded file later.
                doTag.readTag()
                doTag.ReadExtendedTag()

                ' SPECIAL FOR CDA READING
                If LCase(Mid(SourceFile, Len(SourceFile) - 2, 3)) = "cda" Then
                    ' For cda tracks the tag comes from list columns 8 to 13 instead, overwriting
                    ' whatever readTag found.
                    doTag.idTag.tSong = nLv.SubItems(8).Text
                    doTag.idTag.tArtist = nLv.SubItems(9).Text
                    doTag.idTag.tAlbum = nLv.SubItems(10).Text
                    doTag.idTag.tTrack = nLv.SubItems(11).Text
                    doTag.idTag.tYear = nLv.SubItems(12).Text
                    doTag.idTag.tGenre = nLv.SubItems(13).Text
                End If

                DeEncoder.InputFileName = SourceFile
                retParam = DeEncoder.initDecoder()
                ' The decoder's output file is the intermediate input for the encoder, and it is
                ' deleted with Kill once the file is done.
                inWAV = DeEncoder.OutputFileName
                DeEncoder = Nothing

                ' Returning here skips the remaining selected files, and neither closing message
                ' box is shown.
                If retParam = False Then
                    Call SetEvent("Error during decode.")
                    Return
                End If

                ' SPECIAL FOR CDA ENCODING WITH MUST
                If LCase(Mid(SourceFile, Len(SourceFile) - 2, 3)) = "cda" Then
                    ' cda input is encoded with core 1. Other files use the initial value 2.
                    intCore = 1
                End If


                Encoder.OutputDir = OutputPath
                Encoder.OutputFormat = OutputFormat
                Encoder.InputFileName = inWAV
                ' intCore is never set back to 2 inside the loop. Once a cda row has been seen,
                ' every later row in the same run is also passed 1.
                retParam = Encoder.initEncoder(intCore)
                ' The encoder's output path becomes the target of the tag write below.
                outFile = Encoder.OutputFileName
                Encoder = Nothing

                If retParam = False Then
                    Call SetEvent("Error during encode.")
                    ' As after a failed decode, the batch ends here.
                    Return
                End If

                ' Write Tag
                On Error Resume Next
                ' Errors in the tag write and in the deletion of the intermediate file are passed
                ' over, so a failure there does not end the batch.
                doTag.InputFilename = outFile
                retWrite = doTag.saveTag
                If retWrite = True Then
                    Call SetEvent("Tag written ...")
                Else
                    Call SetEvent("Error during tag ...")
                End If
                doTag = Nothing


                Kill(inWAV)
                On Error GoTo 0 ' the next file's steps raise their errors again, as the first file's do

                ' One step per file: with 3 selected files it goes 1, 2, 3.
                If pgFile.Value < pgFile.Maximum Then
                    pgFile.Value = pgFile.Value + 1
                End If

            End If
        Next

        ' Files converted before the cancel stay in place; only the cancel message is shown.
        If flgCancel = True Then
            MsgBox("Operation canceled.", MsgBoxStyle.Critical)
            Exit Sub
        End If

        MsgBox("Operation done.", MsgBoxStyle.Information)


    End Sub

    Public Sub SelectAll()
        Dim nLv As ListViewItem
        For Each nLv In lView.Items
            nLv.Selected = True
        Next
        ' With several rows selected the tag fields show the "<No Change>" marker instead of one
        ' row's values. ClearExtendedTag is called on the class itself, not on an instance.
        cmbTitle.Text = "<No Change>"
        cmbArtist.Text = "<No Change>"
        cmbAlbum.Text = "<No Change>"
        cmbYear.Text = "<No Change>"
        cmbTrack.Text = "<No Change>"
        cmbComment.Text = "<No Change>"
        cmbGenre.Text = "<No Change>"
        clsTag.ClearExtendedTag()
        ' Gives focus back to the list so the selection is shown as active.
        lView.Select()
    End Sub

    Public Sub SelectNone()
        Dim nLv As ListViewItem
        For Each nLv In lView.Items
            nLv.Selected = False
        Next
    End Sub

    ''' <summary>
    ''' Scans backwards for the last dot. Setting i to 1 makes the following step of -1 end the
    ''' loop, so "a.b.mp3" gives "mp3". A name with no dot gives "Unknown", and a trailing dot gives
    ''' "". A dot in a folder name counts too, so "C:\x.y\f" gives "y\f".
    ''' </summary>
    Public Function getSuffix(ByVal strFileName As String) As String
        Dim strThis As String = "Unknown"
        Dim i As Long
        Dim intI As Integer

        If strFileName = "" Then
            Return strThis
        End If

        For i = Len(strFileName) To 1 Step -1
            If Mid(strFileName, i, 1) = "." Then
                intI = i
                i = 1
            End If
        Next

        If intI <> 0 Then
            ' The length is the number of characters after the dot. For "a.mp3", intI is 2 and 5 -
            ' 2 = 3, which gives "mp3".
            strThis = Mid(strFileName, intI + 1, Len(strFileName) - intI)
            Return strThis
        End If

        Return strThis
    End Function

    Public Sub AddFileToList()
        Dim i As Long
        Dim strFile As String

        Dim itm As ListViewItem

        Dim fDlg As New OpenFileDialog()
        Dim bolFormat As Boolean = False
        Dim intFormat As Long
        Dim strSourcePath As String
        Dim curInfo As System.IO.FileInfo

        fDlg.Filter = strFilter
        fDlg.DefaultExt = My.Settings.StdFormat & " (" & My.Settings.StdFormat & ")"
        fDlg.InitialDirectory = My.Settings.inputDir
        fDlg.Multiselect = True
        ' The dialog result is not checked. After a cancel FileNames is empty, so the event line
        ' reports 0 files and the loop does not run.
        fDlg.ShowDialog()

        Call SetEvent("Add " & fDlg.FileNames.Length & " files to list ...")

        For i = 0 To fDlg.FileNames.Length - 1

            curInfo = My.Computer.FileSystem.GetFileInfo(fDlg.FileNames(i))

            strSourcePath = curInfo.DirectoryName
            strFile = curInfo.Name

            ' The loop runs up to formatCount inclusive, so formatCount is the last index into
            ' DeEncoder. Extensions are compared case-insensitively with a leading dot added.
            For intFormat = 0 To fSettings.formatCount
                If LCase(curInfo.Extension) = LCase("." & fSettings.DeEncoder(intFormat).Format) Then
                    bolFormat = True
                End If
            Next

            If bolFormat = True Then
                itm = lView.Items.Add(strFile)
                itm.SubItems.Add(strSourcePath)
                itm.SubItems.Add(LCase(getSuffix(fDlg.FileNames(i))))
                itm.SubItems.Add(My.Settings.StdFormat)

                ' The target folder is the outDir setting, or the source folder when InputAsOutput
                ' is set.
                If My.Settings.InputAsOutput = False Then
                    itm.SubItems.Add(My.Settings.outDir)
                Else
                    itm.SubItems.Add(strSourcePath)
                End If

                ' The file is analysed here for its size and again below for its bitrate.
                Au.AUDIOAnalyzeFile(fDlg.FileNames(i))

                Dim bbSize As Long

                bbSize = Au.AUDIOGetFileSize()
                itm.SubItems.Add(bbSize)


                If My.Settings.View_Date Then
                    ' Column widths are set each time a row is added, so the settings during the
                    ' last add decide visibility. A width of 0 hides a column, but empty sub-items
                    ' are still added so that column indexes stay aligned for StartEncode.
                    lView.Columns(6).Width = 60
                    itm.SubItems.Add(curInfo.LastWriteTime)

                Else
                    lView.Columns(6).Width = 0
                    itm.SubItems.Add("")
                End If

                If My.Settings.View_Audio Then
                    lView.Columns(7).Width = 60
                    Au.AUDIOAnalyzeFile(fDlg.FileNames(i))
                    itm.SubItems.Add(Au.AUDIOGetBitrate())
                Else
                    lView.Columns(7).Width = 0
                    itm.SubItems.Add("")
                End If

                ' Title, artist, album, track, year and genre in columns 8 to 13, as LoadFileToList fills them.
                If My.Settings.View_Tag Then
                    Dim curTag As clsTag
                    curTag = New clsTag
                    curTag.InputFilename = fDlg.FileNames(i)
                    curTag.readTag()
                    itm.SubItems.Add(curTag.idTag.tSong)
                    itm.SubItems.Add(curTag.idTag.tArtist)
                    itm.SubItems.Add(curTag.idTag.tAlbum)
                    itm.SubItems.Add(curTag.idTag.tTrack)
                    itm.SubItems.Add(curTag.idTag.tYear)
                    itm.SubItems.Add(curTag.idTag.tGenre)
                    For c As Integer = 8 To 13
                        lView.Columns(c).Width = 60
                    Next
                Else
                    For c As Integer = 8 To 13
                        itm.SubItems.Add("")
                        lView.Columns(c).Width = 0
                    Next
                End If

            Else
                Call SetEvent("File " & fDlg.FileNames(i) & " has a not allowed extension")
            End If

            ' Reset for each file; without it, a rejected file that follows an accepted one would
            ' be added.
            bolFormat = False

        Next
    End Sub

    Private Sub lView_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lView.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' The context menu opens at the click point, in list coordinates.
            Me.mnuList.Show(lView, e.X, e.Y)
        End If
    End Sub

    ''' <summary>
    ''' When the configured folder does not exist, only the status strip message appears and no
    ''' files are listed.
    ''' </summary>
    Public Sub LoadStartUpDirectory()
        Dim curDir As IO.DirectoryInfo
        curDir = My.Computer.FileSystem.GetDirectoryInfo(My.Settings.LoadDirectory)

        If curDir.Exists = False Then
            InfoStrip.Text = "Can not found startup directory."
            Return
        End If

        getFiles(curDir)
    End Sub

    ''' <summary>
    ''' Differs from AddFileToList in three ways: it takes one path, it also accepts ".wav" whatever
    ''' the format table holds, and it appends the optional AddPath under the target folder. It
    ''' returns False when the extension is not accepted.
    ''' </summary>
    Public Function LoadFileToList(ByVal strFileName As String, Optional ByVal AddPath As String = "") As Boolean
        Dim strFile As String
        Dim itm As ListViewItem
        Dim bolFormat As Boolean
        Dim fDlg As New OpenFileDialog()
        Dim intFormat As Long
        Dim strSourcePath As String

        Dim curInfo As System.IO.FileInfo

        bolFormat = False

        curInfo = My.Computer.FileSystem.GetFileInfo(strFileName)

        For intFormat = 0 To fSettings.formatCount
            If LCase(curInfo.Extension) = LCase("." & fSettings.DeEncoder(intFormat).Format) Then
                bolFormat = True
            End If
            ' This check sits inside the loop, but it does not depend on intFormat.
            If LCase(curInfo.Extension) = ".wav" Then
                bolFormat = True
            End If
        Next

        If bolFormat = False Then
            Return False
        End If

        strSourcePath = curInfo.DirectoryName
        strFile = curInfo.Name

        itm = lView.Items.Add(strFile)
        itm.SubItems.Add(strSourcePath)
        itm.SubItems.Add(LCase(getSuffix(strFileName)))
        itm.SubItems.Add(My.Settings.StdFormat)

        If My.Settings.InputAsOutput = False Then
            If AddPath = "" Then
                itm.SubItems.Add(My.Settings.outDir)
            Else
                ' A backslash is inserted only when the folder does not already end with one, so
                ' "D:\Out" and "D:\Out\" both give "D:\Out\Album" for AddPath "Album".
                If Mid(My.Settings.outDir, Len(My.Settings.outDir), 1) = "\" Then
                    itm.SubItems.Add(My.Settings.outDir & AddPath)
                Else
                    itm.SubItems.Add(My.Settings.outDir & "\" & AddPath)
                End If
            End If

        Else
            If AddPath = "" Then
                itm.SubItems.Add(strSourcePath)
            Else
                ' The same join applies when the source folder is the base, so a drive root such
                ' as "C:\" gives "C:\Album".
                If Mid(strSourcePath, Len(strSourcePath), 1) = "\" Then
                    itm.SubItems.Add(strSourcePath & AddPath)
                Else
                    itm.SubItems.Add(strSourcePath & "\" & AddPath)
                End If
            End If

        End If

        Au.AUDIOAnalyzeFile(strFileName)

        Dim bbSize As String

        bbSize = Au.AUDIOGetFileSize()
        itm.SubItems.Add(bbSize)


        ' Same column handling as AddFileToList: hidden columns still receive an empty cell so
        ' that the tag fields stay in columns 8 to 13.
        If My.Settings.View_Date = True Then
            lView.Columns(6).Width = 60
            itm.SubItems.Add(curInfo.LastWriteTime)
        Else
            lView.Columns(6).Width = 0
            itm.SubItems.Add("")
        End If

        If My.Settings.View_Audio = True Then
            lView.Columns(7).Width = 60
            Au.AUDIOAnalyzeFile(strFileName)
            itm.SubItems.Add(Au.AUDIOGetBitrate())
        Else
            lView.Columns(7).Width = 0
            itm.SubItems.Add("")
        End If
        ' These tag values are what StartEncode later copies into cda outputs.
        If My.Settings.View_Tag = True Then
            Dim curTag As clsTag
            curTag = New clsTag
            curTag.InputFilename = strFileName
            curTag.readTag()
            itm.SubItems.Add(curTag.idTag.tSong)
            itm.SubItems.Add(curTag.idTag.tArtist)
            itm.SubItems.Add(curTag.idTag.tAlbum)
            itm.SubItems.Add(curTag.idTag.tTrack)
            itm.SubItems.Add(curTag.idTag.tYear)
            itm.SubItems.Add(curTag.idTag.tGenre)
            lView.Columns(8).Width = 60
            lView.Columns(9).Width = 60
            lView.Columns(10).Width = 60
            lView.Columns(11).Width = 60
            lView.Columns(12).Width = 60
            lView.Columns(13).Width = 60

        Else
            itm.SubItems.Add("")
            itm.SubItems.Add("")
            itm.SubItems.Add("")
            itm.SubItems.Add("")
            itm.SubItems.Add("")
            itm.SubItems.Add("")
            lView.Columns(8).Width = 0
            lView.Columns(9).Width = 0
            lView.Columns(10).Width = 0
            lView.Columns(11).Width = 0
            lView.Columns(12).Width = 0
            lView.Columns(13).Width = 0
        End If

    End Function
End Class
End Namespace
