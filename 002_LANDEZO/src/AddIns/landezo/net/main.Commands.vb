' Wires the main form's ribbon buttons and menu items to their actions: editing the file list,
' playback, dialogs, plugin configuration, startup and shutdown. Every playback command goes
' through the one cPlayer instance, and Timer1 passes its ticks to it while enabled. Files picked
' in the open dialog go to AddFile, and the list buttons then act on gridFiles, whose rows come
' from gridDataList. main_Load loads the BASS plugin set and the settings that the add-files
' dialog and cmbFormat later read. Closing writes the defaults through cInitDefaults before asking
' for confirmation.
Imports System.IO
Imports System.Text
Imports System.Windows
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraTab
Imports AddIns.Interfaces
Imports gx_UpdateEngine
Imports NLog
Imports Un4seen.Bass
Imports Un4seen.Bass.AddOn.Tags
Imports Un4seen.Bass.AddOn.Mix
Imports Un4seen.Bass.Utils
Imports TagLib
Imports TagLib.Mpeg
Imports System.Collections.Generic
Imports DevExpress.XtraEditors.Controls
Imports Microsoft.Win32
Imports DevExpress.XtraBars.Ribbon
Imports System.Runtime.InteropServices

Namespace AddIns.landezo.net
Partial Public Class main
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'UI...
    Public WithEvents _btnSelectAll As DevExpress.XtraBars.BarButtonItem
    Public WithEvents tbVolume As DevExpress.XtraBars.BarEditItem
    Public WithEvents _groupExtension As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Public WithEvents mainTab As DevExpress.XtraTab.XtraTabControl

    ''' <summary>
    ''' These three objects are created with the form and declared WithEvents, so handlers can
    ''' attach to their events through Handles clauses.
    ''' </summary>
    Private WithEvents Dec As New clsDecoder
    ''' <summary>
    ''' The field has the same name as its type, so calls such as cPlayer.StartPlay below go to this
    ''' single instance and not to shared members.
    ''' </summary>
    Private WithEvents cPlayer As New cPlayer
    Private WithEvents CLW As New CPULoadWatcher()

#Region "Security"
    Public Sub SecuritySettings()
    End Sub
    Public Sub Response(sText As String)
        ' Shows the given text unchanged on the server label.
        _lblServer.Caption = (sText)
    End Sub
#End Region
#Region "Select all files"
    Private Sub _btnSelectAll_ItemClick(sender As Object, e As ItemClickEventArgs) Handles _btnSelectAll.ItemClick
        gridFiles.SelectAll()
    End Sub

    Private Sub _btnSelectNone_ItemClick(sender As Object, e As ItemClickEventArgs) Handles _btnSelectNone.ItemClick
        ' Clears the selection row by row. When the grid is empty, RowCount - 1 is -1 and the loop
        ' body never runs.
        For intCount = 0 To gridFiles.RowCount - 1
            gridFiles.UnselectRow(intCount)
        Next
    End Sub
#End Region
#Region "Facebook and Homepage ItemClickEvents"

    Private Sub btnFacebook_Click(sender As Object, e As EventArgs) Handles _hdFacebook.ItemClick
        Process.Start("https://www.facebook.com/ExampleSoft")
    End Sub
    Private Sub btnWeb_Click(sender As Object, e As EventArgs) Handles _hdWeb.ItemClick
        Process.Start("http://www.examplesoft.example")
    End Sub
    'Open Updatedialog with gx_UpdateEngine Class
    Private Sub _hdEncoder_Click(sender As Object, e As EventArgs) Handles _hdEncoder.ItemClick
        Dim engine As New cUpdateBase()
    End Sub
#End Region

    Private Sub mnuPlay_Click(sender As Object, e As EventArgs) Handles mnuPlay.Click
        cPlayer.StartPlay()
    End Sub

    Private Sub mnuStop_Click(sender As Object, e As EventArgs) Handles mnuStop.Click
        'ADDED 06.09.12. Fix for trying to read from deleted files!
        Timer1.Enabled = False
        ' Timer1 is disabled first, so no further TimerTick calls reach cPlayer once it has
        ' stopped.
        cPlayer.StopPlayer()
    End Sub

    Private Sub mnuBack_Click(sender As Object, e As EventArgs) Handles mnuBack.Click
        cPlayer.PlayPrev()
    End Sub

    Private Sub mnuNext_Click(sender As Object, e As EventArgs) Handles mnuNext.Click
        cPlayer.PlayNext()
    End Sub

    Private Sub mnuPause_Click(sender As Object, e As EventArgs) Handles mnuPause.Click
        cPlayer.Pause()
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles _btnExit.ItemClick
        If MessageBox.Show("Exit?", "Confirm Closing", MessageBoxButtons.YesNo) = DialogResult.No Then
            Return
        End If
        ' The defaults are written before End, because End stops the process at once and the
        ' FormClosing handler, which also writes them, never runs.
        Dim defInitObject As cInitDefaults = New cInitDefaults
        defInitObject.WriteValues()
        End
    End Sub

    Private Sub btnAddFiles_Click(sender As Object, e As EventArgs) Handles _btnAddFiles.ItemClick
        'Open the addfiles dialog and choose Multiselect true
        Dim curFile As String
        ' The filter is built from bPlugins, the plugin handles loaded in main_Load. The dialog
        ' can only offer formats known once those plugins are loaded.
        Dim fileName As String = Utils.BASSAddOnGetSupportedFileFilter(bPlugins, GetLanString("_AllSupportedFormats"))
        oFile.Filter = fileName
        oFile.DefaultExt = "MP3 (MP3)"
        ' With SaveLastDir on, the dialog opens in the last folder used; otherwise it opens in the
        ' fixed input path.
        If My.Settings.SaveLastDir Then
            oFile.InitialDirectory = My.Settings.LastInputDir
        Else
            oFile.InitialDirectory = My.Settings.InputPath
        End If
        oFile.Multiselect = True
        oFile.FileName = "*.*"
        If oFile.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Exit Sub
        Try
            Dim files As String() = DirectCast(oFile.FileNames, String())
            ' If any file throws, the loop ends and the remaining files are not added. The status
            ' update and save after the Try still run.
            For Each curFile In files
                AddFile(curFile)
                Dim curFileInfo As New FileInfo(curFile)
                If My.Settings.SaveLastDir Then
                    ' This is overwritten for each file, so it ends up holding the folder of the
                    ' last file added.
                    My.Settings.LastInputDir = curFileInfo.DirectoryName
                End If
            Next
        Catch ex As Exception
        End Try
        If My.Settings.SaveLastDir Then
            _lblStatus.Caption = My.Settings.LastInputDir
            ' Settings are saved only when SaveLastDir is on, since that is the only case in which
            ' this method changed them.
            My.Settings.Save()
        End If
    End Sub

    Private Sub btnSettings_Click() Handles _btnSettings.ItemClick
        ' No double form calls!
        If isSetting Then
            Return
        End If
        ' The flag is set before the modeless form is shown, and this method never clears it. A
        ' second click returns early until other code resets isSetting.
        isSetting = True
        Dim objSettings As New _Settings
        objSettings.Show(Me)
    End Sub

    Private Sub btnRemoveFiles_Click(sender As Object, e As EventArgs) Handles _btnRemove.ItemClick
        'Remove selected files
        gridFiles.DeleteSelectedRows()
    End Sub

    Private Sub btnClearList_Click(sender As Object, e As EventArgs) Handles _btnClearList.ItemClick
        'Clear the complete list!
        gridDataList.Clear()
    End Sub

    Private Sub btnAbout_Click(sender As Object, e As EventArgs) Handles _btnAbout.ItemClick
        Dim myAbout As New nAbout
        ' isAbout is only set here and is not checked first, so each click opens another About
        ' form.
        isAbout = True
        myAbout.Show(Me)
    End Sub

    Private Sub btnConfig_Click(sender As Object, e As EventArgs) Handles _btnAddInConfig.Click
        ' With no format chosen, the click does nothing.
        If cmbFormat.Text = "" Then
        Else
            ' The plugin is picked by cmbFormat.SelectedIndex, so the combo items must be in the
            ' same order as Plugins. Each click creates a fresh instance and initializes it with
            ' objHost before showing its config.
            Dim objIPlugin As IPlugin = CType(PluginServices.CreateInstance(Plugins(cmbFormat.SelectedIndex)), IPlugin)
            objIPlugin.Initialize(objHost)
            ' Only ShowConfig is guarded. A failure in CreateInstance or Initialize is not caught
            ' here.
            Try
                objIPlugin.ShowConfig()
            Catch
                MessageBox.Show(GetLanString("_ErrorPerformingAddin"), Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try
        End If
    End Sub
    Private Sub btnPlay_Click(sender As Object, e As EventArgs) Handles _playPlay.ItemClick
        ' Enabling Timer1 is what drives cPlayer.TimerTick during playback. The stop button below
        ' does not disable it again.
        Timer1.Enabled = True
        cPlayer.StartPlay()
    End Sub

    Private Sub btnStopPlay_Click(sender As Object, e As EventArgs) Handles _playStop.ItemClick
        cPlayer.StopPlayer()
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        cPlayer.TimerTick()
    End Sub

    Private Sub btnPlayBack_Click(sender As Object, e As EventArgs) Handles _playBack.ItemClick
        cPlayer.PlayPrev()
    End Sub

    Private Sub btnPlayNext_Click(sender As Object, e As EventArgs) Handles _playNext.ItemClick
        cPlayer.PlayNext()
    End Sub

    Private Sub btnPlayPause_Click(sender As Object, e As EventArgs) Handles _playPause.ItemClick
        cPlayer.Pause()
    End Sub

    Private Sub btnAutoUpdate_Click(sender As Object, e As EventArgs) Handles _hdAutoUpdate.ItemClick
        Dim cAutoUpdate As New cAutoUpdate
        cAutoUpdate.AutoUpdate()
    End Sub
    ' Create the infoview page
    Private Sub btnAudioInfo_Click(sender As Object, e As EventArgs) Handles _fiInfo.ItemClick
        If gridFiles.SelectedRowsCount = 0 Then
            _lblStatus.Caption = "Select file(s) first."
        Else
            Dim selFile As cFile
            Dim curAudio As audioInfo
            Dim intSelectedIndices() As Integer
            ' Only the first selected row is used, even when several are selected.
            intSelectedIndices = gridFiles.GetSelectedRows()
            selFile = CType(gridFiles.GetRow(intSelectedIndices(0)), cFile)
            ' fileinfoString is set before the audioInfo form is created and shown, so it holds
            ' the chosen file's name when the form opens.
            fileinfoString = selFile.Filename
            curAudio = New audioInfo
            curAudio.Show(Me)
        End If
    End Sub
    'Btn for moving files in the list UP
    Private Sub btnFileUp_Click(sender As Object, e As EventArgs) Handles _fiUp.ItemClick
        If gridFiles.SelectedRowsCount = 0 Then
            _lblStatus.Caption = GetLanString("_SelectFilesFirst")
        Else
            Dim intSelectedIndices() As Integer
            Dim selFile As cFile
            Dim selFileInt As Integer
            intSelectedIndices = gridFiles.GetSelectedRows()
            selFile = CType(gridFiles.GetRow(intSelectedIndices(0)), cFile)
            ' Moving up wraps around. With 5 rows and row 0 selected, rows 0 and 4 swap and row 4
            ' becomes selected. With row 2 selected, rows 2 and 1 swap and row 1 becomes selected.
            If intSelectedIndices(0) = 0 Then
                Dim otherFile As cFile = CType(gridFiles.GetRow(gridFiles.RowCount - 1), cFile)
                ' The swap writes into gridDataList using the view's row indices, so it relies on
                ' view rows matching list positions, for example no sorting or filtering.
                gridDataList(gridFiles.RowCount - 1) = selFile
                gridDataList(0) = otherFile
                ' RefreshData is needed so the grid shows the swapped items before the selection
                ' is moved to the new position.
                gridFiles.RefreshData()
                For selFileInt = 0 To gridFiles.RowCount - 1
                    gridFiles.UnselectRow(selFileInt)
                Next selFileInt
                gridFiles.SelectRow(gridFiles.RowCount - 1)
            Else
                Dim otherFile As cFile = CType(gridFiles.GetRow(intSelectedIndices(0) - 1), cFile)
                gridDataList(intSelectedIndices(0) - 1) = selFile
                gridDataList(intSelectedIndices(0)) = otherFile
                gridFiles.RefreshData()
                For selFileInt = 0 To gridFiles.RowCount - 1
                    gridFiles.UnselectRow(selFileInt)
                Next selFileInt
                gridFiles.SelectRow(intSelectedIndices(0) - 1)
            End If
        End If
    End Sub
    'Btn for moving files in the list DOWN
    Private Sub btnFileDown_Click(sender As Object, e As EventArgs) Handles _fiDown.ItemClick
        If gridFiles.SelectedRowsCount = 0 Then
            _lblStatus.Caption = GetLanString("_SelectFilesFirst")
        Else
            Dim intSelectedIndices() As Integer
            Dim selFile As cFile
            Dim selFileInt As Integer
            intSelectedIndices = gridFiles.GetSelectedRows()
            selFile = CType(gridFiles.GetRow(intSelectedIndices(0)), cFile)
            ' Moving down wraps the same way. With 5 rows and row 4 selected, rows 4 and 0 swap
            ' and row 0 becomes selected. Otherwise the row swaps with the one below and the
            ' selection follows it.
            If intSelectedIndices(0) = gridFiles.RowCount - 1 Then
                Dim otherFile As cFile = CType(gridFiles.GetRow(0), cFile)
                gridDataList(0) = selFile
                gridDataList(gridFiles.RowCount - 1) = otherFile
                gridFiles.RefreshData()
                For selFileInt = 0 To gridFiles.RowCount - 1
                    gridFiles.UnselectRow(selFileInt)
                Next selFileInt
                gridFiles.SelectRow(0)
            Else
                Dim otherFile As cFile = CType(gridFiles.GetRow(intSelectedIndices(0) + 1), cFile)
                gridDataList(intSelectedIndices(0) + 1) = selFile
                gridDataList(intSelectedIndices(0)) = otherFile
                gridFiles.RefreshData()
                For selFileInt = 0 To gridFiles.RowCount - 1
                    gridFiles.UnselectRow(selFileInt)
                Next selFileInt
                gridFiles.SelectRow(intSelectedIndices(0) + 1)
            End If
        End If
    End Sub

    Private Sub main_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        'Read values from the defaults 
        Dim defInitObject As cInitDefaults = New cInitDefaults
        ' CheckFirst runs before any setting below is read.
        defInitObject.CheckFirst()
        'Add version info to the title of the form
        Me.Text = ("PelraVex Transcoder " &
                   My.Application.Info.Version.Major &
                   "." & My.Application.Info.Version.Minor &
                   "." & My.Application.Info.Version.Build &
                   "." & My.Application.Info.Version.Revision &
                   " final")
        Try

            ' The watcher starts here and is stopped only when the close is confirmed in
            ' main_FormClosing.
            StartCPUWatch()

            ' On the first run, both the last input folder and the input path default to the
            ' user's Music folder and are saved at once.
            If My.Settings.LastInputDir = "" Then
                My.Settings.LastInputDir = My.Computer.FileSystem.SpecialDirectories.MyMusic
                My.Settings.InputPath = My.Settings.LastInputDir
                My.Settings.Save()
            End If

            BassNet.Registration("registration@examplesoft.example", "YOUR-BASS-REGISTRATION-KEY")

            GetLanguages()
            localizeUI()
            GetLanInfo()

            CheckPathAtStart()

            'setting the last used output path
            txtOutputPath.Text = My.Settings.OutputPath
            ' If any step in this Try throws, the remaining steps are skipped, including plugin
            ' loading and restoring the last add-in. The message box then shows the error.
            PopulatePluginList()
            'BASS Plugins
            bPlugins = Un4seen.Bass.Bass.BASS_PluginLoadDirectory(My.Computer.FileSystem.CurrentDirectory)
            'end of BASS plugins

            SecuritySettings()
            cmbFormat.Text = My.Settings.LastAddIn

        Catch ex As Exception
            MsgBox(ex.Message & vbLf & ex.Source)
        End Try
        ' These lines are outside the Try, so they run even when startup fails above.
        cmbTagChars.SelectedIndex = 0
        If My.Settings.UseInputAsOutput Then
            chkUseSameFolder.Checked = True
            ' With input used as output, the output path button is disabled, since the output
            ' folder follows each input file.
            _btnSelectOutputPath.Enabled = False
        End If
    End Sub
    Private Sub main_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Dim defInitObject As cInitDefaults = New cInitDefaults
        ' Values are written before the prompt, so they are saved even when the user cancels
        ' closing.
        defInitObject.WriteValues()
        If MessageBox.Show("Exit?", "Confirm Closing", MessageBoxButtons.YesNo) = DialogResult.No Then
            e.Cancel = True
        Else
            ' The watcher stops only when the close goes ahead; after a cancel it keeps running.
            StopCPUWatch()
        End If
    End Sub

    Private Sub InitGrid()
        ' Binds the tagger grid to the same gridDataList that the move and clear buttons change,
        ' so those changes appear here too.
        gridTagger.DataSource = gridDataList
    End Sub
End Class
End Namespace
