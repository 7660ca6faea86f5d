' Drives the main form's database player, equalizer, event log and filter lists, and supplies a
' column comparer for sorting lists. Most handlers read the record GUID from sub-item 11 of the
' first selected lvDBFiles row, pass it to a new cDB instance, and log the returned message
' through SetEvent with 1 as the second argument. Play handlers update the record first, copy its
' new play count and last-played date into sub-items 8 and 7, set dbPlayer, and then call
' StartPlay(0). SetupEQ gives a stream ten peak bands centred on the slider tags and then calls
' ChangePreset. ChangePreset moves sliders EQ1 to EQ10 and sends each value through EQSlideChanged
' to strm. So the stream passed to SetupEQ must be strm for the preset gains to reach it.
Imports System.Collections
Imports System.Drawing
Imports System.Windows.Forms
Imports VB = Microsoft.VisualBasic
Imports System.Runtime.InteropServices
Imports System
Imports Un4seen.Bass
Imports Un4seen.Bass.AddOn
Imports Un4seen.Bass.AddOn.Fx
Imports Un4seen.Bass.Misc
Imports System.Diagnostics


Namespace LANDEZO.net
Partial Public Class Main
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

#Region "local variables"
#Region "public variables"

    ''' <summary>
    ''' Holds the GUID of the row chosen for editing. It is taken from sub-item 11 and set just
    ''' before the edit form is shown.
    ''' </summary>
    Public strGUIIDEntry As String

#End Region

#Region "Event Viewer Column Setup"

#Region "Player"
#End Region

#End Region

#Region "user defined methods"
#Region "Database Player"

#Region "Buttons"
    ''' <summary>
    ''' Runs a forward FindItem over the window handle of lvDBFiles using the search box text, and
    ''' shows the returned row index unchanged in a message box.
    ''' </summary>
    Private Sub btnDB_Search_Click(sender As Object, e As EventArgs) Handles btnDB_Search.Click
        Dim intResult As Integer

        'used to debug
        intResult = FindItem(True, txtDB_Search.Text, Me.lvDBFiles.Handle)

        MsgBox(intResult)
    End Sub
    ''' <summary>
    ''' Lowers the BASS output volume by 5 and clamps it at 0, so 12 becomes 7 and any value of 5 or
    ''' less becomes 0. Any exception from BASS is swallowed without a log entry.
    ''' </summary>
    Private Sub btnDBPlayer_VolumeMinus_Click(sender As Object, e As EventArgs) Handles btnDBPlayer_VolumeMinus.Click
        Try
            Dim value As Integer = Bass.BASS_GetVolume()

            If value > 5 Then
                value = value - 5
            Else
                value = 0
            End If

            Bass.BASS_SetVolume(value)
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Raises the volume by 5 up to a ceiling of 100, so 90 becomes 95 and 95 or more becomes 100.
    ''' Exceptions are swallowed, as with the minus button.
    ''' </summary>
    Private Sub btnDBPlayer_VolumePlus_Click(sender As Object, e As EventArgs) Handles btnDBPlayer_VolumePlus.Click
        Try
            Dim value As Integer = Bass.BASS_GetVolume()

            If value < 95 Then
                value = value + 5
            Else
                value = 100
            End If

            Bass.BASS_SetVolume(value)
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Opens EditDBEntry, owned by this form, for the first selected row; with no selection nothing
    ''' happens. strGUIIDEntry is filled before Show, so it already holds the GUID when the form
    ''' opens.
    ''' </summary>
    Private Sub btnDBPlayer_Edit_Click(sender As Object, e As EventArgs) Handles btnDBPlayer_Edit.Click
        If lvDBFiles.SelectedItems.Count > 0 Then
            strGUIIDEntry = lvDBFiles.SelectedItems(0).SubItems(11).Text()
            Dim oEditDBEntry As New EditDBEntry
            oEditDBEntry.Show(Me)
        End If
    End Sub
    Private Sub btnDBPlayer_Import_Click(sender As Object, e As EventArgs) Handles btnDBPlayer_Import.Click


        ' Runs the XML import through a new cDB and logs the message it returns.
        Dim objDB As New cDB
        SetEvent(objDB.ImportXML(), 1)
    End Sub
    ''' <summary>
    ''' Plays the first selected row; with no selection nothing is logged or played. UpdateRecord
    ''' must run before the two sub-item copies, because they read lngUpdateCounter and
    ''' dateLastPlayed from the same cDB instance after the update.
    ''' </summary>
    Private Sub btnDBPlayer_Play_Click(sender As Object, e As EventArgs) Handles btnDBPlayer_Play.Click
        Dim objDB As New cDB
        Dim strReturn As String

        If lvDBFiles.SelectedItems.Count = 0 Then Exit Sub

        Dim strGUID As String = lvDBFiles.SelectedItems(0).SubItems(11).Text()
        strReturn = objDB.UpdateRecord(strGUID, False)
        SetEvent(strReturn, 1)

        lvDBFiles.SelectedItems(0).SubItems(8).Text = objDB.lngUpdateCounter
        lvDBFiles.SelectedItems(0).SubItems(7).Text = objDB.dateLastPlayed

        ' dbPlayer is set before StartPlay, because the rewind and fast-forward buttons do nothing
        ' while it is False.
        dbPlayer = True
        StartPlay(0)
    End Sub
    Private Sub btnDBPlayer_Stop_Click(sender As Object, e As EventArgs) Handles btnDBPlayer_Stop.Click
        ' flgStop is set first, so it is already True while StopPlayer runs.
        flgStop = True
        StopPlayer()
    End Sub
    Private Sub btnDBPlayer_StepBack_Click(sender As Object, e As EventArgs) Handles btnDBPlayer_StepBack.Click
        PlayPrevious()
    End Sub
    Private Sub btnDBPlayer_StepForward_Click(sender As Object, e As EventArgs) Handles btnDBPlayer_StepForward.Click
        PlayNext()
    End Sub
    ''' <summary>
    ''' Shared by lvDBFiles and lRadioList. Because o is typed Object, ListViewItemSorter is set
    ''' late bound on whichever list raised the click. Each click builds a new comparer, so the list
    ''' always sorts ascending on the clicked column.
    ''' </summary>
    Private Sub ColumnClick(o As Object, e As System.Windows.Forms.ColumnClickEventArgs) Handles lvDBFiles.ColumnClick, lRadioList.ColumnClick
        ' Set the ListViewItemSorter property to a new ListViewItemComparer
        ' object. Setting this property immediately sorts the 
        ' ListView using the ListViewItemComparer object.
        o.ListViewItemSorter = New ListViewItemComparer(e.Column)
    End Sub
    ''' <summary>
    ''' Re-sorts lvDBFiles with whatever comparer ListViewItemSorter already holds; the iColumn
    ''' argument plays no part.
    ''' </summary>
    Private Sub SortColumn(ByVal iColumn As Integer)

        lvDBFiles.Sort()
    End Sub


    ''' <summary>
    ''' A double-click does the same as the Play button: it updates the record, copies the new
    ''' counter and date into sub-items 8 and 7, and starts play with dbPlayer set.
    ''' </summary>
    Private Sub lvDBFiles_DoubleClick(sender As Object, e As EventArgs) Handles lvDBFiles.DoubleClick
        If lvDBFiles.SelectedItems.Count > 0 Then
            Dim objDB As New cDB
            Dim strReturn As String

            Dim strGUID As String = lvDBFiles.SelectedItems(0).SubItems(11).Text()
            strReturn = objDB.UpdateRecord(strGUID, False)
            SetEvent(strReturn, 1)

            lvDBFiles.SelectedItems(0).SubItems(8).Text = objDB.lngUpdateCounter
            lvDBFiles.SelectedItems(0).SubItems(7).Text = objDB.dateLastPlayed

            dbPlayer = True
            StartPlay(0)
        End If

    End Sub
    Private Sub btnDBPlayer_Pause_Click(sender As Object, e As EventArgs) Handles btnDBPlayer_Pause.Click
        PausePlayer()
    End Sub
    ''' <summary>
    ''' Seeks 5 seconds back in strm. It acts only while the channel is not stopped and the database
    ''' player is the one playing.
    ''' </summary>
    Private Sub btnDBPlayer_FR_Click(sender As Object, e As EventArgs) Handles btnDBPlayer_FR.Click
        If Bass.BASS_ChannelIsActive(strm) = BASSActive.BASS_ACTIVE_STOPPED Then
            Exit Sub
        End If

        If dbPlayer = False Then
            Exit Sub
        End If

        Dim pos As Long = Bass.BASS_ChannelGetPosition(strm)
        Dim secs As Long
        Dim Bytes As Long

        ' The byte position is converted to seconds and stored in a Long, so the fraction is
        ' rounded away. At 12.7 s, secs becomes 13, then 8, and that value is converted back to a
        ' byte offset.
        secs = Bass.BASS_ChannelBytes2Seconds(strm, pos)
        secs = secs - 5
        Bytes = Bass.BASS_ChannelSeconds2Bytes(strm, secs)

        ' Any exception from the seek is swallowed without a log entry.
        Try
            Bass.BASS_ChannelSetPosition(strm, Bytes)
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Mirrors the rewind button with the same guards but moves 5 seconds forward. For example,
    ''' 12.2 s rounds to 12, and the seek goes to 17 s.
    ''' </summary>
    Private Sub btnDBPlayer_FF_Click(sender As Object, e As EventArgs) Handles btnDBPlayer_FF.Click
        If Bass.BASS_ChannelIsActive(strm) = BASSActive.BASS_ACTIVE_STOPPED Then
            Exit Sub
        End If

        If dbPlayer = False Then
            Exit Sub
        End If

        Dim pos As Long = Bass.BASS_ChannelGetPosition(strm)
        Dim secs As Long
        Dim Bytes As Long

        secs = Bass.BASS_ChannelBytes2Seconds(strm, pos)
        secs = secs + 5
        Bytes = Bass.BASS_ChannelSeconds2Bytes(strm, secs)

        Try
            Bass.BASS_ChannelSetPosition(strm, Bytes)
        Catch ex As Exception

        End Try
    End Sub
    Private Sub btnDBPlayer_Standard_Click(sender As Object, e As EventArgs) Handles btnDBPlayer_Standard.Click
        ' Each of the three mode buttons only sets flgPlayType. Nothing is stopped or restarted
        ' here.
        flgPlayType = PlayTypes.Standard
    End Sub
    Private Sub btnDBPlayer_Loop_Click(sender As Object, e As EventArgs) Handles btnDBPlayer_Loop.Click
        flgPlayType = PlayTypes.LoopTrack
    End Sub
    Private Sub btnDBPlayer_Random_Click(sender As Object, e As EventArgs) Handles btnDBPlayer_Random.Click
        flgPlayType = PlayTypes.Random
    End Sub
    ''' <summary>
    ''' Wired to both Refresh and Open Database, so either click only calls ReloadDB.
    ''' </summary>
    Private Sub btnDBPlayer_Refresh_Click(sender As Object, e As EventArgs) Handles btnDBPlayer_Refresh.Click, btnDBPlayer_OpenDatabase.Click
        Dim objDB As New cDB
        objDB.ReloadDB()
    End Sub
    Private Sub btnDBPlayer_Export_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDBPlayer_Export.Click
        Dim objDB As New cDB
        Dim sReturn As String
        sReturn = objDB.ExportXML

        SetEvent(sReturn, 1)
    End Sub
    ''' <summary>
    ''' Deletes the records of the selected rows after a Yes/No prompt. The guard checks only that
    ''' the list has items, not that any are selected. With no row selected, the loop deletes
    ''' nothing.
    ''' </summary>
    Private Sub btnDBPlayer_DeleteRecord_Click(sender As Object, e As EventArgs) Handles btnDBPlayer_DeleteRecord.Click
        Dim objDB As New cDB

        Dim intResult As Integer
        Dim intLoop As Integer
        Dim sReturn As String
        Dim sGUID As String

        ' check if anything is selected
        If lvDBFiles.Items.Count = 0 Then
            SetEvent("Select files first.", 1)
            Exit Sub
        End If

        ' MsgBox returns a MsgBoxResult, which is compared with vbNo to leave early.
        intResult = MsgBox("Delete DB content?", MsgBoxStyle.YesNo, "Question")

        ' if NO then exit sub
        If intResult = vbNo Then Exit Sub



        ' Walks from the last row to the first and calls DeleteRecord for each selected row,
        ' logging every result. ReloadDB runs once, after all deletions.
        For intLoop = lvDBFiles.Items.Count - 1 To 0 Step -1
            If lvDBFiles.Items(intLoop).Selected = True Then
                ' get GUID from lvDBFiles.items
                sGUID = lvDBFiles.Items(intLoop).SubItems(11).Text

                sReturn = objDB.DeleteRecord(sGUID)
                SetEvent(sReturn, 1)
            End If

        Next

        objDB.ReloadDB()
    End Sub
    Private Sub btnDBPlayer_DeleteDatabase_Click(sender As Object, e As EventArgs) Handles btnDBPlayer_DeleteDatabase.Click
        Dim objDB As New cDB
        Dim sReturn As String
        ' Empties the database without asking, logs the message from DeleteContent, and then
        ' reloads.
        sReturn = objDB.DeleteContent()
        SetEvent(sReturn, 1)


        objDB.ReloadDB()
    End Sub
    Private Sub btnDBPlayer_DBCreate_Click(sender As Object, e As EventArgs) Handles btnDBPlayer_DBCreate.Click
        Dim objDB As New cDB
        ' Creates the database, logs the message from CreateDB, and then reloads through the same
        ' instance.
        SetEvent(objDB.CreateDB(), 1)
        objDB.ReloadDB()
    End Sub
    Private Sub btnDBPlayer_AddDirToDatabase_Click(sender As Object, e As EventArgs) Handles btnDBPlayer_AddDirToDatabase.Click
        Dim objDirs As New cReadDirs
        ' Lets cReadDirs choose a root folder, then reloads through a separate cDB instance.
        objDirs.SelectRootDir()
        Dim objDB As New cDB
        objDB.ReloadDB()
    End Sub
    Private Sub btnDBPlayer_AddFileToDatabase_Click(sender As Object, e As EventArgs) Handles btnDBPlayer_AddFileToDatabase.Click
        ' Adds one file chosen in OpenFiles, filtered by strFilter. Cancel leaves everything
        ' untouched.
        OpenFiles.Filter = strFilter
        If OpenFiles.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub
        Dim objDirs As New cReadDirs
        ' The chosen path is split into a DirectoryInfo for its folder and the bare file name for
        ' getFiles. For example, C:\Music\a.mp3 gives the folder C:\Music and the name a.mp3.
        objDirs.getFiles(New IO.DirectoryInfo(IO.Path.GetDirectoryName(OpenFiles.FileName)), IO.Path.GetFileName(OpenFiles.FileName))
        Dim objDB As New cDB
        objDB.ReloadDB()
    End Sub

#End Region

#Region "ListView"
#Region "lvDBFiles"


    Private Sub lvDBFiles_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lvDBFiles.MouseDown
        Dim Location As System.Drawing.Point
        ' On a right-button press, shows mnuPlayer at the click point. e.X and e.Y are already
        ' relative to lvDBFiles, which is passed as the control the menu is placed on.
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Location.X = e.X
            Location.Y = e.Y
            Me.mnuPlayer.Show(Me.lvDBFiles, Location)
        End If
    End Sub
    Private Sub lvDBFiles_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvDBFiles.SelectedIndexChanged
        ' On each selection change with a row selected, reads the tags for the row's GUID and then
        ' loads an image for its full file path.
        If lvDBFiles.SelectedItems.Count = 0 Then Exit Sub

        Dim objDB As New cDB
        Dim strGUID As String = lvDBFiles.SelectedItems(0).SubItems(11).Text()
        objDB.ReadTag(strGUID)

        Dim strImg As String
        ' Sub-item 10 is the folder and sub-item 9 the file name. A folder longer than three
        ' characters gets a backslash between the two, while a shorter one is appended directly.
        If lvDBFiles.SelectedItems(0).SubItems(10).Text().Length > 3 Then
            ' For example, the folder C:\ (3 characters) with a.mp3 gives C:\a.mp3, while C:\Music
            ' gives C:\Music\a.mp3.
            strImg = lvDBFiles.SelectedItems(0).SubItems(10).Text + "\" + lvDBFiles.SelectedItems(0).SubItems(9).Text()
        Else
            strImg = lvDBFiles.SelectedItems(0).SubItems(10).Text & lvDBFiles.SelectedItems(0).SubItems(9).Text()
        End If

        objDB.GetImage(strImg)
    End Sub

#Region "mnuPlayer/lvDBFiles"
    ''' <summary>
    ''' The context-menu Play runs the same steps as the Play button, including the order of update,
    ''' column copy and StartPlay.
    ''' </summary>
    Private Sub mnuPlayer_Play_Click(sender As Object, e As EventArgs) Handles mnuPlayer_Play.Click
        Dim objDB As New cDB
        Dim strReturn As String

        If lvDBFiles.SelectedItems.Count = 0 Then Exit Sub

        Dim strGUID As String = lvDBFiles.SelectedItems(0).SubItems(11).Text()
        strReturn = objDB.UpdateRecord(strGUID, False)
        SetEvent(strReturn, 1)

        lvDBFiles.SelectedItems(0).SubItems(8).Text = objDB.lngUpdateCounter
        lvDBFiles.SelectedItems(0).SubItems(7).Text = objDB.dateLastPlayed

        dbPlayer = True
        StartPlay(0)
    End Sub
    Private Sub mnuPlay_Stop_Click(sender As Object, e As EventArgs) Handles mnuPlay_Stop.Click
        flgStop = True
        StopPlayer()
    End Sub
    Private Sub mnuPlay_Prev_Click(sender As Object, e As EventArgs) Handles mnuPlay_Prev.Click
        PlayPrevious()
    End Sub

    Private Sub mnPlayer_Next_Click(sender As Object, e As EventArgs) Handles mnPlayer_Next.Click
        PlayNext()
    End Sub


    ''' <summary>
    ''' The context-menu Remove uses the same prompt, backward delete loop and single reload as the
    ''' Delete Record button.
    ''' </summary>
    Private Sub mnuPlayer_Remove_Click(sender As Object, e As EventArgs) Handles mnuPlayer_Remove.Click
        ' get GUID from selected value from lvDBFiles
        Dim objDB As New cDB

        Dim intResult As Integer
        Dim intLoop As Integer
        Dim sReturn As String
        Dim sGUID As String

        ' check if anything is selected
        If lvDBFiles.Items.Count = 0 Then
            SetEvent("Select files first.", 1)
            Exit Sub
        End If

        intResult = MsgBox("Delete DB content?", MsgBoxStyle.YesNo, "Question")

        ' if NO then exit sub
        If intResult = vbNo Then Exit Sub


        For intLoop = lvDBFiles.Items.Count - 1 To 0 Step -1
            If lvDBFiles.Items(intLoop).Selected = True Then
                ' get GUID from lvDBFiles.items
                sGUID = lvDBFiles.Items(intLoop).SubItems(11).Text

                sReturn = objDB.DeleteRecord(sGUID)
                SetEvent(sReturn, 1)
            End If

        Next

        objDB.ReloadDB()
    End Sub
    ''' <summary>
    ''' Rates the first selected row 1. The row's icon index and text are set to 1 whatever message
    ''' RateFile returned.
    ''' </summary>
    Private Sub mnuPlayer_Rate1_Click(sender As Object, e As EventArgs) Handles mnuPlayer_Rate1.Click
        Dim objDB As New cDB
        Dim strReturn As String

        If lvDBFiles.SelectedItems.Count = 0 Then Exit Sub

        Dim strGUID As String = lvDBFiles.SelectedItems(0).SubItems(11).Text()
        strReturn = objDB.RateFile(strGUID, 1)
        SetEvent(strReturn, 1)

        lvDBFiles.SelectedItems(0).ImageIndex = 1
        lvDBFiles.SelectedItems(0).Text = "1"
    End Sub
    ''' <summary>
    ''' Same as rating 1 with the value 2. The image index and the row text follow the rating
    ''' number.
    ''' </summary>
    Private Sub mnuPlayer_Rate2_Click(sender As Object, e As EventArgs) Handles mnuPlayer_Rate2.Click
        Dim objDB As New cDB
        Dim strReturn As String

        If lvDBFiles.SelectedItems.Count = 0 Then Exit Sub

        Dim strGUID As String = lvDBFiles.SelectedItems(0).SubItems(11).Text()
        strReturn = objDB.RateFile(strGUID, 2)
        SetEvent(strReturn, 1)

        lvDBFiles.SelectedItems(0).ImageIndex = 2
        lvDBFiles.SelectedItems(0).Text = "2"
    End Sub
    ''' <summary>
    ''' Same as rating 1 with the value 3, so image 3 and text "3" are shown.
    ''' </summary>
    Private Sub mnuPlayer_Rate3_Click(sender As Object, e As EventArgs) Handles mnuPlayer_Rate3.Click
        Dim objDB As New cDB
        Dim strReturn As String

        If lvDBFiles.SelectedItems.Count = 0 Then Exit Sub

        Dim strGUID As String = lvDBFiles.SelectedItems(0).SubItems(11).Text()
        strReturn = objDB.RateFile(strGUID, 3)
        SetEvent(strReturn, 1)

        lvDBFiles.SelectedItems(0).ImageIndex = 3
        lvDBFiles.SelectedItems(0).Text = "3"
    End Sub
#End Region

#End Region
#End Region

#End Region

#Region "Log"
    Private Sub btnLog_Delete_Click(sender As Object, e As EventArgs) Handles btnLog_Delete.Click
        Dim objItem As ListViewItem

        ' BeginUpdate and EndUpdate bracket the removals, so the log list redraws once at the end
        ' rather than after each item.
        lEventView.BeginUpdate()

        For Each objItem In lEventView.Items.Cast(Of ListViewItem)().ToArray() ' a copy: the removals change the list
            objItem.Remove()
        Next

        lEventView.EndUpdate()
    End Sub

#End Region

#Region "Event Handler"

    'EQ
    Private Sub SetupEQ(ByVal Stream As Integer)
        ' Configures a ten-band peak EQ on Stream. It reads the channel frequency, adds the peak
        ' EQ DSP ten times, and sets each band's centre from the Tag of its slider. It then
        ' applies the current preset's gains through ChangePreset.
        Dim i As Integer = -1

        Dim pFreq As Integer
        Dim e, e6, e9 As BASSErrorCode
        Dim eqp As New BASS_FX_DSPPEAKEQ
        ' If the attribute read fails, the BASS error code is kept and eqp keeps its default
        ' fields. Otherwise lFreq follows the channel frequency with zero gain and Q.
        If Not Bass.BASS_ChannelGetAttributes(Stream, pFreq, 0, 0) Then
            e = Bass.BASS_ErrorGetCode()
        Else
            eqp.lFreq = pFreq 'same freq as channel
            eqp.fBandwidth = 2.5 'octaves
            eqp.fQ = 0
            eqp.fGain = 0
        End If

        ' enable 10 bands eq
        For i = 0 To 9
            ' BASS_FX_DSP_Set is called once per pass with priority 0. A failure only records the
            ' error code and does not stop the loop.
            Dim a = BassFx.BASS_FX_DSP_Set(Stream, BASSFXDsp.BASS_FX_DSPFX_PEAKEQ, 0)

            If a = False Then
                e6 = Bass.BASS_ErrorGetCode()
            End If
        Next

        For i = 0 To 9
            eqp.lBand = i
            ' Band i uses slider EQ(i+1) taken directly from mixerPanel.Controls. A missing slider
            ' leaves Slider as Nothing, and reading Slider.Tag then throws.
            Dim Slider As TrackBar = Me.mixerPanel.Controls("EQ" & (i + 1))

            'center freqs
            If IsNumeric(Slider.Tag) Then
                ' A Tag that is not numeric skips this band, leaving its centre and parameters
                ' unset.
                eqp.fCenter = Val(Slider.Tag)

                ' set it...
                If Not BassFx.BASS_FX_DSP_SetParameters(Stream, eqp) Then
                    e9 = Bass.BASS_ErrorGetCode()
                End If
            End If

        Next
        ' ChangePreset sets gains on strm, not on Stream, so they reach this stream only when the
        ' two are the same handle.
        ChangePreset()

    End Sub
    Private Sub EQSlideChanged(ByVal EQBand As Integer, ByVal Value As Integer)
        Dim eq As BASS_FX_DSPPEAKEQ = New BASS_FX_DSPPEAKEQ

        ' Set the band number (the index of the slider) and retrieve the 
        ' previous settings

        If EQBand = 0 Then EQBand = 10
        ' Bands arrive as 1 to 10, and 0 stands for 10 because the name EQ10 ends in 0. lBand is
        ' 0-based, so EQ3 gives lBand 2, and EQ10 gives 0, then 10, then lBand 9.
        eq.lBand = EQBand - 1
        ' The band's current parameters are read first, so its centre and bandwidth survive and
        ' only fGain is replaced. A slider value of 15 gives 0 dB, 24 gives +9 and 10 gives -5.
        BassFx.BASS_FX_DSP_GetParameters(strm, eq)

        ' Set the gain based on the slider's value (offset from its center)
        eq.fGain = Value - 15

        ' Assign the new params to the channel
        Dim a = BassFx.BASS_FX_DSP_SetParameters(strm, eq)
        ' On failure, the name of the BASS error enum value is logged.
        If a = False Then
            Dim strError As String
            Dim errorcode As BASSErrorCode
            errorcode = Bass.BASS_ErrorGetCode

            strError = errorcode.ToString()

            SetEvent(strError, 1)
        End If
    End Sub
    ''' <summary>
    ''' Each of the ten Scroll handlers passes the last character of its slider's name as the band.
    ''' EQ1 to EQ9 give 1 to 9, and EQ10 gives 0.
    ''' </summary>
    Private Sub EQ1_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles EQ1.Scroll
        Dim trk As TrackBar = CType(sender, TrackBar)
        Dim Value As Integer = trk.Value

        EQSlideChanged(CType(trk.Name.Substring(trk.Name.Length - 1, 1), Integer), Value)
    End Sub
    Private Sub EQ2_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles EQ2.Scroll
        Dim trk As TrackBar = CType(sender, TrackBar)
        Dim Value As Integer = trk.Value

        EQSlideChanged(CType(trk.Name.Substring(trk.Name.Length - 1, 1), Integer), Value)
    End Sub
    Private Sub EQ3_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles EQ3.Scroll
        Dim trk As TrackBar = CType(sender, TrackBar)
        Dim Value As Integer = trk.Value

        EQSlideChanged(CType(trk.Name.Substring(trk.Name.Length - 1, 1), Integer), Value)
    End Sub
    Private Sub EQ4_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles EQ4.Scroll
        Dim trk As TrackBar = CType(sender, TrackBar)
        Dim Value As Integer = trk.Value

        EQSlideChanged(CType(trk.Name.Substring(trk.Name.Length - 1, 1), Integer), Value)
    End Sub
    Private Sub EQ5_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles EQ5.Scroll
        Dim trk As TrackBar = CType(sender, TrackBar)
        Dim Value As Integer = trk.Value

        EQSlideChanged(CType(trk.Name.Substring(trk.Name.Length - 1, 1), Integer), Value)
    End Sub
    Private Sub EQ6_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles EQ6.Scroll
        Dim trk As TrackBar = CType(sender, TrackBar)
        Dim Value As Integer = trk.Value

        EQSlideChanged(CType(trk.Name.Substring(trk.Name.Length - 1, 1), Integer), Value)
    End Sub
    Private Sub EQ7_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles EQ7.Scroll
        Dim trk As TrackBar = CType(sender, TrackBar)
        Dim Value As Integer = trk.Value

        EQSlideChanged(CType(trk.Name.Substring(trk.Name.Length - 1, 1), Integer), Value)
    End Sub
    Private Sub EQ8_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles EQ8.Scroll
        Dim trk As TrackBar = CType(sender, TrackBar)
        Dim Value As Integer = trk.Value

        EQSlideChanged(CType(trk.Name.Substring(trk.Name.Length - 1, 1), Integer), Value)
    End Sub
    Private Sub EQ9_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles EQ9.Scroll
        Dim trk As TrackBar = CType(sender, TrackBar)
        Dim Value As Integer = trk.Value

        EQSlideChanged(CType(trk.Name.Substring(trk.Name.Length - 1, 1), Integer), Value)
    End Sub
    ''' <summary>
    ''' The name EQ10 ends in 0, so this handler sends band 0, which EQSlideChanged maps back to
    ''' band 10.
    ''' </summary>
    Private Sub EQ10_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles EQ10.Scroll
        Dim trk As TrackBar = CType(sender, TrackBar)
        Dim Value As Integer = trk.Value

        EQSlideChanged(CType(trk.Name.Substring(trk.Name.Length - 1, 1), Integer), Value)
    End Sub
    ''' <summary>
    ''' Moves EQ1 to EQ10 to the values of the preset named in cmbPresets and applies each one to
    ''' strm. Text that matches no Case leaves the sliders and gains unchanged.
    ''' </summary>
    Public Sub ChangePreset()
        ' set trackbar position and changes the eq respectively
        Dim i As Integer
        Dim objListItem As TrackBar = Nothing
        ' Indexes 1 to 10 are used, one per slider, and index 0 stays empty. The array has no
        ' declared type, so each value is an Object converted when it is assigned to Value.
        Dim arrValues(10)

        Select Case cmbPresets.Text
            Case "Standard"
                For i = 1 To 10
                    objListItem = Me.mixerPanel.Controls("EQ" & i)
                    ' Setting Value from code does not raise Scroll, so EQSlideChanged is called
                    ' explicitly. A value of 15 on every band gives 0 dB everywhere, a flat curve.
                    objListItem.Value = 15

                    EQSlideChanged(CType(objListItem.Name.Substring(objListItem.Name.Length - 1, 1), Integer), objListItem.Value)
                Next
            Case "Full Bass"
                ' 6/12 db range
                arrValues(1) = 24
                arrValues(2) = 24
                arrValues(3) = 24
                arrValues(4) = 20
                arrValues(5) = 18
                arrValues(6) = 16
                arrValues(7) = 14
                arrValues(8) = 12
                arrValues(9) = 10
                arrValues(10) = 10

                ' With 15 as 0 dB, this curve runs from +9 dB on bands 1 to 3 down to -5 dB on
                ' bands 9 and 10. Every preset value must lie within the slider's Minimum and
                ' Maximum, or setting Value throws.
                For i = 1 To 10
                    objListItem = Me.mixerPanel.Controls("EQ" & i)
                    objListItem.Value = arrValues(i)

                    EQSlideChanged(CType(objListItem.Name.Substring(objListItem.Name.Length - 1, 1), Integer), objListItem.Value)
                Next
            Case "Pop"
                ' Pop raises the middle to a peak of +3 dB (18) on band 4 and ends at -3 dB (12)
                ' on band 10.
                arrValues(1) = 14
                arrValues(2) = 16
                arrValues(3) = 17
                arrValues(4) = 18
                arrValues(5) = 16
                arrValues(6) = 15
                arrValues(7) = 14
                arrValues(8) = 14
                arrValues(9) = 13
                arrValues(10) = 12

                For i = 1 To 10
                    objListItem = Me.mixerPanel.Controls("EQ" & i)
                    objListItem.Value = arrValues(i)

                    EQSlideChanged(CType(objListItem.Name.Substring(objListItem.Name.Length - 1, 1), Integer), objListItem.Value)
                Next
            Case "Rock"
                ' Rock lifts both ends by +5 dB (20) and dips to -3 dB (12) on band 4.
                arrValues(1) = 20
                arrValues(2) = 18
                arrValues(3) = 13
                arrValues(4) = 12
                arrValues(5) = 14
                arrValues(6) = 15
                arrValues(7) = 17
                arrValues(8) = 18
                arrValues(9) = 20
                arrValues(10) = 20

                For i = 1 To 10
                    objListItem = Me.mixerPanel.Controls("EQ" & i)
                    objListItem.Value = arrValues(i)

                    EQSlideChanged(CType(objListItem.Name.Substring(objListItem.Name.Length - 1, 1), Integer), objListItem.Value)
                Next
            Case "Laptop / Headphone"
                ' This curve dips to -3 dB on band 4 and climbs to +8 dB (23) on band 10.
                arrValues(1) = 17
                arrValues(2) = 20
                arrValues(3) = 17
                arrValues(4) = 12
                arrValues(5) = 13
                arrValues(6) = 15
                arrValues(7) = 17
                arrValues(8) = 19
                arrValues(9) = 21
                arrValues(10) = 23

                For i = 1 To 10
                    objListItem = Me.mixerPanel.Controls("EQ" & i)
                    objListItem.Value = arrValues(i)

                    EQSlideChanged(CType(objListItem.Name.Substring(objListItem.Name.Length - 1, 1), Integer), objListItem.Value)
                Next
            Case "Dance"
                ' Dance starts at +5 dB on band 1, falls to -3 dB on bands 7 and 8, and returns to
                ' flat on bands 9 and 10.
                arrValues(1) = 20
                arrValues(2) = 18
                arrValues(3) = 16
                arrValues(4) = 15
                arrValues(5) = 15
                arrValues(6) = 13
                arrValues(7) = 12
                arrValues(8) = 12
                arrValues(9) = 15
                arrValues(10) = 15

                For i = 1 To 10
                    objListItem = Me.mixerPanel.Controls("EQ" & i)
                    objListItem.Value = arrValues(i)

                    EQSlideChanged(CType(objListItem.Name.Substring(objListItem.Name.Length - 1, 1), Integer), objListItem.Value)
                Next
            Case "Party"
                ' Party adds +3 dB on the two lowest and two highest bands and leaves bands 3 to 8
                ' flat.
                arrValues(1) = 18
                arrValues(2) = 18
                arrValues(3) = 15
                arrValues(4) = 15
                arrValues(5) = 15
                arrValues(6) = 15
                arrValues(7) = 15
                arrValues(8) = 15
                arrValues(9) = 18
                arrValues(10) = 18

                For i = 1 To 10
                    objListItem = Me.mixerPanel.Controls("EQ" & i)
                    objListItem.Value = arrValues(i)

                    EQSlideChanged(CType(objListItem.Name.Substring(objListItem.Name.Length - 1, 1), Integer), objListItem.Value)
                Next
            Case "Techno"
                ' Techno dips to -3 dB on band 4 and holds +4 dB (19) on bands 8 to 10.
                arrValues(1) = 19
                arrValues(2) = 17
                arrValues(3) = 15
                arrValues(4) = 12
                arrValues(5) = 13
                arrValues(6) = 15
                arrValues(7) = 17
                arrValues(8) = 19
                arrValues(9) = 19
                arrValues(10) = 19

                For i = 1 To 10
                    objListItem = Me.mixerPanel.Controls("EQ" & i)
                    objListItem.Value = arrValues(i)

                    EQSlideChanged(CType(objListItem.Name.Substring(objListItem.Name.Length - 1, 1), Integer), objListItem.Value)
                Next
        End Select

    End Sub
    Private Sub cmbPresets_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbPresets.SelectedIndexChanged
        ' Choosing a preset applies it to strm at once, through the same path SetupEQ uses.
        ChangePreset()
    End Sub

    'others
    Private Sub txtSearch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSearch.KeyDown
        ' Enter with a non-empty box searches lRadioList through FindItemWithText. result and
        ' index are still False and 0, so the search starts at the first item and skips sub-items.
        If e.KeyCode = Keys.Enter Then
            If txtSearch.Text <> "" Then
                Dim result As Boolean, resultItem As ListViewItem
                Dim index As Integer

                resultItem = lRadioList.FindItemWithText(txtSearch.Text, result, index)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Searches the list view behind hwnd by sending message 4109 with an LVFINDINFO through
    ''' Gobal.SendMessage. Mode only chooses flags 2 or 8. The text, zeroed point and direction, and
    ''' the wParam of -1 are the same in both branches. The reply is read into a string and turned
    ''' into the index with CInt.
    ''' </summary>
    Private Function FindItem(ByVal Mode As Boolean, ByVal Find As String, ByVal hwnd As IntPtr) As Integer

        'Mode = true: search forward;Mode = false: search backward；

        'Find：The text you want to be found；

        'Return value：If success, then return the index of list item. If fail, then return -1;

        Dim stu As Gobal.LVFINDINFO
        Dim a As String = String.Empty
        Dim intResult As Integer

        If Mode Then

            stu.flags = 2
            stu.psz = Find
            stu.lParam = 0
            stu.pt.X = 0
            stu.pt.Y = 0
            stu.vkDirection = 0

            a = Gobal.SendMessage(hwnd, 4109, -1, stu)
            intResult = CInt(a)

            Return intResult
        Else

            stu.flags = 8
            stu.psz = Find
            stu.lParam = 0
            stu.pt.X = 0
            stu.pt.Y = 0
            stu.vkDirection = 0

            a = Gobal.SendMessage(hwnd, 4109, -1, stu)
            intResult = CInt(a)

            Return intResult

        End If


    End Function

#Region "contextmenus"
#Region "mnuMood"
    ''' <summary>
    ''' The five mood items store a fixed label (Bad, Low, Pleasant, Subdued or Merry) for the first
    ''' selected row through MoodFile and log the reply. Unlike rating, they change no column of the
    ''' row.
    ''' </summary>
    Private Sub BadMoodToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BadMoodToolStripMenuItem.Click
        Dim objDB As New cDB
        Dim strReturn As String

        If lvDBFiles.SelectedItems.Count = 0 Then Exit Sub

        Dim strGUID As String = lvDBFiles.SelectedItems(0).SubItems(11).Text()
        strReturn = objDB.MoodFile(strGUID, "Bad")
        SetEvent(strReturn, 1)
    End Sub
    Private Sub LowMoodToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LowMoodToolStripMenuItem.Click
        Dim objDB As New cDB
        Dim strReturn As String

        If lvDBFiles.SelectedItems.Count = 0 Then Exit Sub

        Dim strGUID As String = lvDBFiles.SelectedItems(0).SubItems(11).Text()
        strReturn = objDB.MoodFile(strGUID, "Low")
        SetEvent(strReturn, 1)
    End Sub
    Private Sub PleasantMoodToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PleasantMoodToolStripMenuItem.Click
        Dim objDB As New cDB
        Dim strReturn As String

        If lvDBFiles.SelectedItems.Count = 0 Then Exit Sub

        Dim strGUID As String = lvDBFiles.SelectedItems(0).SubItems(11).Text()
        strReturn = objDB.MoodFile(strGUID, "Pleasant")
        SetEvent(strReturn, 1)
    End Sub
    Private Sub SubduedMoodToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SubduedMoodToolStripMenuItem.Click
        Dim objDB As New cDB
        Dim strReturn As String

        If lvDBFiles.SelectedItems.Count = 0 Then Exit Sub

        Dim strGUID As String = lvDBFiles.SelectedItems(0).SubItems(11).Text()
        strReturn = objDB.MoodFile(strGUID, "Subdued")
        SetEvent(strReturn, 1)
    End Sub
    Private Sub MerryMoodToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MerryMoodToolStripMenuItem.Click
        Dim objDB As New cDB
        Dim strReturn As String

        If lvDBFiles.SelectedItems.Count = 0 Then Exit Sub

        Dim strGUID As String = lvDBFiles.SelectedItems(0).SubItems(11).Text()
        strReturn = objDB.MoodFile(strGUID, "Merry")
        SetEvent(strReturn, 1)
    End Sub
#End Region
#End Region

#End Region


#Region " Treeview1 "
    ''' <summary>
    ''' Nodes without a parent are branch nodes and do nothing. The parent's Name picks the filter
    ''' field, so node 1999 under tYear calls FindFilterData("1999", "Year"). Any parent not matched
    ''' keeps Rating.
    ''' </summary>
    Private Sub tvPlayer_AfterSelect(sender As Object, e As System.Windows.Forms.TreeViewEventArgs) Handles tvPlayer.AfterSelect
        ' A value node lists its files; its branch names the field, and the "tFav" branch holds the ratings.
        If e.Node.Parent Is Nothing Then Exit Sub
        Dim strType As String = "Rating"
        If e.Node.Parent.Name = "tAlbum" Then strType = "Album"
        If e.Node.Parent.Name = "tArtist" Then strType = "Artist"
        If e.Node.Parent.Name = "tGenre" Then strType = "Genre"
        If e.Node.Parent.Name = "tYear" Then strType = "Year"
        Dim objDB As New cDB
        SetEvent(objDB.FindFilterData(e.Node.Text, strType), 1)
    End Sub
    ''' <summary>
    ''' One handler serves five filter lists, and the sender is matched by reference.
    ''' lvFavoriteslist, like any unmatched list, keeps Rating, and the first selected item's text
    ''' is the filter value.
    ''' </summary>
    Private Sub lvAlbumlist_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvAlbumlist.SelectedIndexChanged, lvArtistlist.SelectedIndexChanged, lvGenrelist.SelectedIndexChanged, lvYearlist.SelectedIndexChanged, lvFavoriteslist.SelectedIndexChanged
        Dim lv As ListView = sender
        If lv.SelectedItems.Count = 0 Then Exit Sub
        ' The favourites list holds the ratings.
        Dim strType As String = "Rating"
        If lv Is lvAlbumlist Then strType = "Album"
        If lv Is lvArtistlist Then strType = "Artist"
        If lv Is lvGenrelist Then strType = "Genre"
        If lv Is lvYearlist Then strType = "Year"
        Dim objDB As New cDB
        SetEvent(objDB.FindFilterData(lv.SelectedItems(0).Text, strType), 1)
    End Sub
#End Region

#End Region

#End Region


End Class

#Region "Class"
''' <summary>
''' Orders ListView items by the text of one column; a list uses it once it is assigned to
''' ListViewItemSorter.
''' </summary>
Class ListViewItemComparer
    Implements IComparer
    ''' <summary>
    ''' Index of the compared column; 0 is the item's own text.
    ''' </summary>
    Private col As Integer
    ''' <summary>
    ''' Without an argument, the comparer sorts by column 0.
    ''' </summary>
    Public Sub New()
        col = 0
    End Sub
    Public Sub New(ByVal column As Integer)
        col = column
    End Sub
    ''' <summary>
    ''' x and y arrive as Object, so SubItems is reached late bound, and both must be ListViewItems.
    ''' For example, with col 2, rows lacking that sub-item compare as empty text and sort before
    ''' the rest.
    ''' </summary>
    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
        ' Uses culture-aware String.Compare and always sorts ascending. Numbers sort as text, so
        ' "10" comes before "9". An item without a sub-item at col yet (rows are filled one column at a
        ' time after Items.Add) sorts as empty text.
        Return [String].Compare(If(x.SubItems.Count > col, x.SubItems(col).Text, ""), If(y.SubItems.Count > col, y.SubItems(col).Text, ""))
    End Function
End Class

#End Region

End Namespace
