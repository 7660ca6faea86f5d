' Implements a settings dialog that copies stored application settings into its controls on Load,
' lets the user edit them, and writes them back to My.Settings on Save. Three plugin arrays are
' filled by scanning the executable's folder, one for each plugin interface. The list views keep
' only array indices, and the About and Config buttons use those indices to create a fresh plugin
' instance. Two shortcut menus fill the filename pattern slots and the shared delimiter. The
' Twitter option is kept only while a stored token of at least four characters exists.
Imports AddIns.Interfaces
Namespace AddIns.landezo.net
Public Class Settings
    ''' <summary>
    ''' Plugins found for IPlugin; each entry in lvAddins has a Tag holding its index in this array.
    ''' </summary>
    Dim Plugins() As PluginServices.AvailablePlugin
    ''' <summary>
    ''' Plugins found for IPostPlugin, indexed by the Tag of the matching lvPostPlugins item.
    ''' </summary>
    Dim PostPlugins() As PluginServices.AvailablePlugin
    ''' <summary>
    ''' Plugins found for IPrePlugin, indexed by the Tag of the matching lvPrePlugins item.
    ''' </summary>
    Dim PrePlugins() As PluginServices.AvailablePlugin
    ''' <summary>
    ''' Host object passed to a plugin's Initialize before its About or ShowConfig is called.
    ''' </summary>
    Dim objHost As AddIns.Interfaces.IHost
    Dim iItem As ListViewItem

    ''' <summary>
    ''' Fills the three plugin list views from the same executable folder, one interface name per
    ''' pass. Each pass replaces its array and then adds one row per entry in array order. This
    ''' keeps the invariant that a row's Tag equals the array index it came from. If nothing is
    ''' found, the list simply stays empty.
    ''' </summary>
    Private Sub PopulatePluginList()
        Dim x As Integer

        Plugins = PluginServices.FindPlugins(System.IO.Path.GetDirectoryName(System.Windows.Forms.Application.ExecutablePath), "AddIns.Interfaces.IPlugin")
        For x = 0 To Plugins.Length - 1
            ' A throwaway instance is created only to read the display name and the suffix shown
            ' in the second column. It is not initialized and not kept.
            Dim instance As AddIns.Interfaces.IPlugin = PluginServices.CreateInstance(Plugins(x))
            Dim lvi As New System.Windows.Forms.ListViewItem
            lvi.Text = instance.Name
            lvi.SubItems.Add(instance.GetSuffix)
            ' The click handlers use this Tag as the index to pick the plugin again, so the rows
            ' must not be re-sorted apart from their arrays.
            lvi.Tag = x
            lvAddins.Items.Add(lvi)
        Next x

        PostPlugins = PluginServices.FindPlugins(System.IO.Path.GetDirectoryName(System.Windows.Forms.Application.ExecutablePath), "AddIns.Interfaces.IPostPlugin")
        For x = 0 To PostPlugins.Length - 1
            Dim instance As AddIns.Interfaces.IPostPlugin = PluginServices.CreateInstance(PostPlugins(x))
            Dim lvi As New System.Windows.Forms.ListViewItem
            lvi.Text = instance.Name
            lvi.SubItems.Add(instance.GetSuffix)
            lvi.Tag = x
            lvPostPlugins.Items.Add(lvi)
        Next x

        PrePlugins = PluginServices.FindPlugins(System.IO.Path.GetDirectoryName(System.Windows.Forms.Application.ExecutablePath), "AddIns.Interfaces.IPrePlugin")
        For x = 0 To PrePlugins.Length - 1
            Dim instance As AddIns.Interfaces.IPrePlugin = PluginServices.CreateInstance(PrePlugins(x))
            Dim lvi As New System.Windows.Forms.ListViewItem
            lvi.Text = instance.Name
            lvi.SubItems.Add(instance.GetSuffix)
            lvi.Tag = x
            lvPrePlugins.Items.Add(lvi)
        Next x
    End Sub

    ''' <summary>
    ''' Localizes the visible captions by looking up each control's key through main.GetLanString.
    ''' The window title is copied from the translated header.
    ''' </summary>
    Private Sub LoadLan()
        With main
            lblHeader.Text = .GetLanString("lblHeader")
            Me.Text = lblHeader.Text

            tabPath.Text = .GetLanString("tabPath")
            tabNaming.Text = .GetLanString("tabNaming")
            tabAddIn.Text = .GetLanString("tabAddin")
            tabPrePlugin.Text = .GetLanString("tabPrePlugin")
            tabPostPlugins.Text = .GetLanString("tabPostPlugins")
            tabTag.Text = .GetLanString("tabTag")

            btnSave.Text = .GetLanString("btnSave")
            btnCancel.Text = .GetLanString("btnCancel")
            lblOutputPath1.Text = .GetLanString("lblOutputPath1")
            lblTempPath.Text = .GetLanString("lblTempPath")
            lblInputPath.Text = .GetLanString("lblInputPath")
            chkLastDirectory.Text = .GetLanString("chkLastDirectory")

            optFilename0.Text = .GetLanString("optFilename0")
            optFilename1.Text = .GetLanString("optFilename1")
            optFilename2.Text = .GetLanString("optFilename2")
            groupOverwriteSettings.Text = .GetLanString("groupOverwriteSettings")
            optOverwrite0.Text = .GetLanString("optOverwrite0")
            optOverwrite1.Text = .GetLanString("optOverwrite1")
            optOverwrite2.Text = .GetLanString("optOverwrite2")
            optOverwrite3.Text = .GetLanString("optOverwrite3")
            chkSaveLastUsed.Text = .GetLanString("chkSaveLastUsed")

            btnConfigAddIns.Text = .GetLanString("btnConfigAddins")
            btnAboutAddIns.Text = .GetLanString("btnAboutAddins")
            colAddIns.Text = .GetLanString("colAddins")
            colFormat.Text = .GetLanString("colFormat")

            btnConfigPlugins.Text = .GetLanString("btnConfigPlugins")
            btnAboutPlugins.Text = .GetLanString("btnAboutPlugins")
            colPlugins.Text = .GetLanString("colPlugins")
            colProcess.Text = .GetLanString("colProcess")

            btnConfigPostPlugins.Text = .GetLanString("btnConfigPostPlugins")
            btnAboutPostPlugins.Text = .GetLanString("btnAboutPostPlugins")
            colPostPlugins.Text = .GetLanString("colPostPlugins")
            colPostProcess.Text = .GetLanString("colPostProcess")

            groupTagMpeg.Text = .GetLanString("groupTagMpeg")
            groupNoneMpeg.Text = .GetLanString("groupNoneMpeg")

            ' The Twitter controls are first set from the raw settings here. Settings_Load later
            ' overrides the checkbox according to whether a stored token exists.
            chkUseTwitter.Checked = My.Settings.UseTwitter
            groupTwitter.Enabled = My.Settings.UseTwitter
            txtMsg.Text = My.Settings.TwitterString
        End With

    End Sub

    ''' <summary>
    ''' Both Save and Cancel end in Me.Close, so this handler is where main.isSetting is cleared on
    ''' every way the dialog can close.
    ''' </summary>
    Private Sub Settings_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        main.isSetting = False
    End Sub

    ''' <summary>
    ''' The load order matters: captions are set first, then stored values, then the plugin lists,
    ''' decoder versions, format list, option groups, patterns and finally the Twitter state. A
    ''' missing DLL stops Load at the version step, so the later controls keep their designer
    ''' defaults.
    ''' </summary>
    Private Sub Settings_Load(sender As [Object], e As EventArgs) Handles Me.Load
        LoadLan()

        txtOutputPath.Text = My.Settings.OutputPath
        txtInputPath.Text = My.Settings.InputPath
        txtTempPath.Text = My.Settings.TempPath

        chkMPEG_ID3v1.Checked = My.Settings.MPEG_ID3v1
        chkMPEG_ID3v2.Checked = My.Settings.MPEG_ID3v2
        chkMPEG_APE.Checked = My.Settings.MPEG_APE
        chkNMPEG_ID3v1.Checked = My.Settings.NMPEG_ID3v1
        chkNMPEG_ID3v2.Checked = My.Settings.NMPEG_ID3v2
        chkNMPEG_APE.Checked = My.Settings.NMPEG_APE

        chkLastDirectory.Checked = My.Settings.SaveLastDir
        PopulatePluginList()

        Dim dec As New clsDecoder
        ' The decoder is the transcoder's own clsDecoder; bass.net.dll is read from the application folder.
        ' GetVersionInfo throws FileNotFoundException if it is absent, which stops the rest of Load.
        Dim fvi As FileVersionInfo = FileVersionInfo.GetVersionInfo(GetType(clsDecoder).Assembly.Location)
        ' The label is built in two steps: the decoder assembly's version first, then ", Bass : "
        ' and the bass.net.dll version appended below.
        lblDecoderVersion.Text = "Decoder Ver. : " & fvi.FileVersion.ToString
        fvi = FileVersionInfo.GetVersionInfo(My.Application.Info.DirectoryPath & "\bass.net.dll")
        lblDecoderVersion.Text &= ", Bass : " & fvi.FileVersion.ToString

        ' The default add-in choices are copied from the main window's format combo. cmbStdAddIn
        ' then offers the same formats that Save writes back into main.cmbFormat.
        For Each item As String In main.cmbFormat.Items
            cmbStdAddIn.Items.Add(item.ToString)
        Next
        cmbStdAddIn.Text = My.Settings.LastAddIn

        chkSaveLastUsed.Checked = My.Settings.SaveLastUsed
        ' Filename is an integer code from 0 to 2 that selects one radio button. Any other value
        ' leaves all three as the designer set them.
        Select Case My.Settings.Filename
            Case 0
                optFilename0.Checked = True
            Case 1
                optFilename1.Checked = True
            Case 2
                optFilename2.Checked = True
        End Select

        ' Overwrite uses codes 0 to 3 in the same way. Save maps the checked option back to the
        ' same number.
        Select Case My.Settings.Overwrite
            Case 0
                optOverwrite0.Checked = True
            Case 1
                optOverwrite1.Checked = True
            Case 2
                optOverwrite2.Checked = True
            Case 3
                optOverwrite3.Checked = True
        End Select

        cmbAddition.Text = My.Settings.FilenameAdddition
        lblPatter1.Text = My.Settings.Pat1
        lblPatter2.Text = My.Settings.Pat2
        lblPatter3.Text = My.Settings.Pat3
        lblPatter4.Text = My.Settings.Pat4

        ' Only one delimiter is stored, so all three delimiter labels show the same value.
        lblDel1.Text = My.Settings.Deli
        lblDel2.Text = My.Settings.Deli
        lblDel3.Text = My.Settings.Deli

        ' ReadTW returns the stored OAuth values. A cToken shorter than four characters counts as
        ' no authorization. For example, an empty token has length 0, so the checkbox is forced
        ' off whatever UseTwitter says.
        Dim Clas As New cTwitter()
        Dim tempOAuthVars As cTwitter.oAuthVars = Clas.ReadTW()
        If tempOAuthVars.cToken.Length < 4 Then
            chkUseTwitter.Checked = False
            txtMsg.Text = My.Settings.TwitterString
        Else
            chkUseTwitter.Checked = My.Settings.UseTwitter
            txtMsg.Text = My.Settings.TwitterString
        End If
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Each folder button opens the dialog at the saved setting rather than the current textbox
    ''' text. Cancelling leaves the textbox unchanged.
    ''' </summary>
    Private Sub btnOutputPath_Click(sender As Object, e As EventArgs) Handles btnOutputPath.Click
        sFolder.ShowNewFolderButton = True
        sFolder.SelectedPath = My.Settings.OutputPath
        If sFolder.ShowDialog() = System.Windows.Forms.DialogResult.OK Then txtOutputPath.Text = sFolder.SelectedPath
    End Sub

    Private Sub btnTempPath_Click(sender As Object, e As EventArgs) Handles btnTempPath.Click
        sFolder.ShowNewFolderButton = True
        sFolder.SelectedPath = My.Settings.TempPath
        If sFolder.ShowDialog() = System.Windows.Forms.DialogResult.OK Then txtTempPath.Text = sFolder.SelectedPath
    End Sub

    Private Sub btnInputPath_Click(sender As Object, e As EventArgs) Handles btnInputPath.Click
        sFolder.ShowNewFolderButton = True
        sFolder.SelectedPath = My.Settings.InputPath
        If sFolder.ShowDialog() = System.Windows.Forms.DialogResult.OK Then txtInputPath.Text = sFolder.SelectedPath
    End Sub

    ''' <summary>
    ''' With no row selected nothing happens. Otherwise the selected row's Tag picks the plugin, and
    ''' a new instance is created and initialized with objHost. Only the About call is inside the
    ''' Try, so an exception from Initialize is not turned into the message box.
    ''' </summary>
    Private Sub btnAbout_Click(sender As Object, e As EventArgs) Handles btnAboutAddIns.Click
        If lvAddins.SelectedItems.Count = 0 Then
        Else
            Dim instance As AddIns.Interfaces.IPlugin = PluginServices.CreateInstance(Plugins(lvAddins.SelectedItems(0).Tag))
            instance.Initialize(objHost)
            Try
                instance.About()
            Catch exception As Exception
                MessageBox.Show("Error performing addin.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as the About handler, but it opens the add-in's own configuration through
    ''' ShowConfig.
    ''' </summary>
    Private Sub btnConfig_Click(sender As Object, e As EventArgs) Handles btnConfigAddIns.Click
        If lvAddins.SelectedItems.Count = 0 Then
        Else
            Dim instance As AddIns.Interfaces.IPlugin = PluginServices.CreateInstance(Plugins(lvAddins.SelectedItems(0).Tag))
            instance.Initialize(objHost)
            Try
                instance.ShowConfig()
            Catch exception As Exception
                MessageBox.Show("Error performing calculation. Please ensure you have entered two integers in to the textboxes.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Copies the controls back into My.Settings and pushes two values straight into the main
    ''' window: the default format into main.cmbFormat and the output path into main.txtOutputPath.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        My.Settings.InputPath = txtInputPath.Text
        My.Settings.OutputPath = txtOutputPath.Text
        My.Settings.TempPath = txtTempPath.Text

        My.Settings.MPEG_ID3v1 = chkMPEG_ID3v1.Checked
        My.Settings.MPEG_ID3v2 = chkMPEG_ID3v2.Checked
        My.Settings.MPEG_APE = chkMPEG_APE.Checked
        My.Settings.NMPEG_ID3v1 = chkNMPEG_ID3v1.Checked
        My.Settings.NMPEG_ID3v2 = chkNMPEG_ID3v2.Checked
        My.Settings.NMPEG_APE = chkNMPEG_APE.Checked

        My.Settings.LastAddIn = cmbStdAddIn.Text
        main.cmbFormat.Text = My.Settings.LastAddIn

        My.Settings.SaveLastUsed = chkSaveLastUsed.Checked
        My.Settings.SaveLastDir = chkLastDirectory.Checked

        My.Settings.Save()
        main.txtOutputPath.Text = My.Settings.OutputPath

        ' The radio buttons are exclusive within their group, so only one of these assignments
        ' takes effect. For example, with optFilename2 checked Filename becomes 2.
        If optFilename0.Checked = True Then My.Settings.Filename = 0
        If optFilename1.Checked = True Then My.Settings.Filename = 1
        If optFilename2.Checked = True Then My.Settings.Filename = 2

        If optOverwrite0.Checked = True Then My.Settings.Overwrite = 0
        If optOverwrite1.Checked = True Then My.Settings.Overwrite = 1
        If optOverwrite2.Checked = True Then My.Settings.Overwrite = 2
        If optOverwrite3.Checked = True Then My.Settings.Overwrite = 3

        My.Settings.FilenameAdddition = cmbAddition.Text
        My.Settings.Pat1 = lblPatter1.Text
        My.Settings.Pat2 = lblPatter2.Text
        My.Settings.Pat3 = lblPatter3.Text
        My.Settings.Pat4 = lblPatter4.Text

        ' Only the first delimiter label is read. The delimiter menu keeps all three labels equal
        ' anyway.
        My.Settings.Deli = lblDel1.Text

        ' The token is read again at save time. Authorizing through btnAuth while the dialog is
        ' open therefore lets a checked Use Twitter box be kept. Without a token, both the
        ' checkbox and the setting are reset to False.
        Dim Clas As New cTwitter()
        Dim tempOAuthVars As cTwitter.oAuthVars = Clas.ReadTW()
        If tempOAuthVars.cToken.Length < 4 Then
            chkUseTwitter.Checked = False
            My.Settings.UseTwitter = False
        Else
            My.Settings.UseTwitter = chkUseTwitter.Checked
        End If

        My.Settings.TwitterString = txtMsg.Text
        Me.Close()
    End Sub

    ''' <summary>
    ''' Pre-plugin configuration follows the same select, create, initialize and ShowConfig steps,
    ''' using PrePlugins and lvPrePlugins.
    ''' </summary>
    Private Sub btnConfigPlugins_Click(sender As Object, e As EventArgs) Handles btnConfigPlugins.Click
        If lvPrePlugins.SelectedItems.Count = 0 Then
        Else
            Dim instance As AddIns.Interfaces.IPrePlugin = PluginServices.CreateInstance(PrePlugins(lvPrePlugins.SelectedItems(0).Tag))
            instance.Initialize(objHost)
            Try
                instance.ShowConfig()
            Catch exception As Exception
                MessageBox.Show("Error performing calculation. Please ensure you have entered two integers in to the textboxes.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Shows the About box of the selected pre-plugin through a fresh instance, in the same way as
    ''' the add-in handler.
    ''' </summary>
    Private Sub btnAboutPlugins_Click(sender As Object, e As EventArgs) Handles btnAboutPlugins.Click
        If lvPrePlugins.SelectedItems.Count = 0 Then
        Else
            Dim instance As AddIns.Interfaces.IPrePlugin = PluginServices.CreateInstance(PrePlugins(lvPrePlugins.SelectedItems(0).Tag))
            instance.Initialize(objHost)
            Try
                instance.About()
            Catch exception As Exception
                MessageBox.Show("Error performing addin.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Each pattern label stores its slot number from 0 to 3 in menuPattern.Tag before opening the
    ''' menu at the cursor. The menu item handlers read that Tag to know which label to fill.
    ''' </summary>
    Private Sub lblPatter1_Click(sender As Object, e As EventArgs) Handles lblPatter1.Click
        Dim pset As New Point
        pset.X = Control.MousePosition.X
        pset.Y = Control.MousePosition.Y
        menuPattern.Tag = 0
        menuPattern.Show(pset)
    End Sub

    Private Sub lblPatter2_Click(sender As Object, e As EventArgs) Handles lblPatter2.Click
        Dim pset As New Point
        pset.X = Control.MousePosition.X
        pset.Y = Control.MousePosition.Y
        menuPattern.Tag = 1
        menuPattern.Show(pset)
    End Sub

    Private Sub lblPetter3_Click(sender As Object, e As EventArgs) Handles lblPatter3.Click
        Dim pset As New Point
        pset.X = Control.MousePosition.X
        pset.Y = Control.MousePosition.Y
        menuPattern.Tag = 2
        menuPattern.Show(pset)
    End Sub

    Private Sub lblPetter4_Click(sender As Object, e As EventArgs) Handles lblPatter4.Click
        Dim pset As New Point
        pset.X = Control.MousePosition.X
        pset.Y = Control.MousePosition.Y
        menuPattern.Tag = 3
        menuPattern.Show(pset)
    End Sub

    ''' <summary>
    ''' Writes the field name into the label whose slot number was stored in menuPattern.Tag. For
    ''' example, clicking lblPatter3 sets Tag 2, so choosing Artist sets lblPatter3.Text to
    ''' "Artist". The Album, Title, Track and Year handlers below follow the same mapping.
    ''' </summary>
    Private Sub ArtistToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ArtistToolStripMenuItem.Click
        Select Case menuPattern.Tag
            Case 0
                lblPatter1.Text = "Artist"
            Case 1
                lblPatter2.Text = "Artist"
            Case 2
                lblPatter3.Text = "Artist"
            Case 3
                lblPatter4.Text = "Artist"
        End Select
    End Sub

    Private Sub AlbumToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AlbumToolStripMenuItem.Click
        Select Case menuPattern.Tag
            Case 0
                lblPatter1.Text = "Album"
            Case 1
                lblPatter2.Text = "Album"
            Case 2
                lblPatter3.Text = "Album"
            Case 3
                lblPatter4.Text = "Album"
        End Select
    End Sub

    Private Sub TitleToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TitleToolStripMenuItem.Click
        Select Case menuPattern.Tag
            Case 0
                lblPatter1.Text = "Title"
            Case 1
                lblPatter2.Text = "Title"
            Case 2
                lblPatter3.Text = "Title"
            Case 3
                lblPatter4.Text = "Title"
        End Select
    End Sub

    Private Sub TrackToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TrackToolStripMenuItem.Click
        Select Case menuPattern.Tag
            Case 0
                lblPatter1.Text = "Track"
            Case 1
                lblPatter2.Text = "Track"
            Case 2
                lblPatter3.Text = "Track"
            Case 3
                lblPatter4.Text = "Track"
        End Select
    End Sub

    Private Sub YearToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles YearToolStripMenuItem.Click
        Select Case menuPattern.Tag
            Case 0
                lblPatter1.Text = "Year"
            Case 1
                lblPatter2.Text = "Year"
            Case 2
                lblPatter3.Text = "Year"
            Case 3
                lblPatter4.Text = "Year"
        End Select
    End Sub
    ''' <summary>
    ''' The delimiter labels set menuDeli.Tag to 0, 1 or 2, but the delimiter item handlers ignore
    ''' the Tag.
    ''' </summary>
    Private Sub lblDel2_Click(sender As Object, e As EventArgs) Handles lblDel2.Click
        Dim pset As New Point
        pset.X = Control.MousePosition.X
        pset.Y = Control.MousePosition.Y
        menuDeli.Tag = 1
        menuDeli.Show(pset)
    End Sub

    Private Sub lblDel3_Click(sender As Object, e As EventArgs) Handles lblDel3.Click
        Dim pset As New Point
        pset.X = Control.MousePosition.X
        pset.Y = Control.MousePosition.Y
        menuDeli.Tag = 2
        menuDeli.Show(pset)
    End Sub

    Private Sub lblDeli1_Click(sender As Object, e As EventArgs) Handles lblDel1.Click
        Dim pset As New Point
        pset.X = Control.MousePosition.X
        pset.Y = Control.MousePosition.Y
        menuDeli.Tag = 0
        menuDeli.Show(pset)
    End Sub
    ''' <summary>
    ''' Each delimiter choice overwrites all three labels at once, so the three separators between
    ''' the pattern fields are always identical.
    ''' </summary>
    Private Sub ToolStripMenuItem3_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem3.Click
        lblDel1.Text = "-"
        lblDel2.Text = "-"
        lblDel3.Text = "-"
    End Sub

    Private Sub ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem2.Click
        lblDel1.Text = "_"
        lblDel2.Text = "_"
        lblDel3.Text = "_"
    End Sub

    Private Sub ToolStripMenuItem4_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem4.Click
        lblDel1.Text = " - "
        lblDel2.Text = " - "
        lblDel3.Text = " - "
    End Sub

    Private Sub ToolStripMenuItem5_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem5.Click
        lblDel1.Text = " _ "
        lblDel2.Text = " _ "
        lblDel3.Text = " _ "
    End Sub

    ''' <summary>
    ''' Post-plugin configuration uses PostPlugins and lvPostPlugins, with the same Tag-to-index
    ''' lookup as the other lists.
    ''' </summary>
    Private Sub btnConfigPostPlugins_Click(sender As Object, e As EventArgs) Handles btnConfigPostPlugins.Click
        If lvPostPlugins.SelectedItems.Count = 0 Then
        Else
            Dim instance As AddIns.Interfaces.IPostPlugin = PluginServices.CreateInstance(PostPlugins(lvPostPlugins.SelectedItems(0).Tag))
            instance.Initialize(objHost)
            Try
                instance.ShowConfig()
            Catch exception As Exception
                MessageBox.Show("Error performing calculation. Please ensure you have entered two integers in to the textboxes.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Shows the About box of the selected post-plugin through a newly created and initialized
    ''' instance.
    ''' </summary>
    Private Sub btnAboutPostPlugins_Click(sender As Object, e As EventArgs) Handles btnAboutPostPlugins.Click
        If lvPostPlugins.SelectedItems.Count = 0 Then
        Else
            Dim instance As AddIns.Interfaces.IPostPlugin = PluginServices.CreateInstance(PostPlugins(lvPostPlugins.SelectedItems(0).Tag))
            instance.Initialize(objHost)
            Try
                instance.About()
            Catch exception As Exception
                MessageBox.Show("Error performing addin.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try
        End If
    End Sub
    Private Sub LanguageChanged()

    End Sub

    ''' <summary>
    ''' Runs the Twitter authorization and reports the Boolean result: success goes to the main
    ''' window's status label, failure to a message box. The checkbox is not changed here, because
    ''' Save checks the stored token again.
    ''' </summary>
    Private Sub btnAuth_Click(sender As Object, e As EventArgs) Handles btnAuth.Click
        Dim Clas As New cTwitter()
        Dim ret As Boolean
        ret = Clas.AuthTwitter
        If ret = True Then
            main.statusLabel.Text = "Access granted to twitter ..."
        Else
            MsgBox("Error during twitter access process.", MsgBoxStyle.Exclamation, "Error")
        End If
    End Sub

    ''' <summary>
    ''' Keeps the Twitter message group enabled only while the option is checked. Setting Checked in
    ''' code during Load fires this handler as well.
    ''' </summary>
    Private Sub chkUseTwitter_CheckedChanged(sender As Object, e As EventArgs) Handles chkUseTwitter.CheckedChanged
        groupTwitter.Enabled = chkUseTwitter.Checked
    End Sub
End Class
End Namespace
