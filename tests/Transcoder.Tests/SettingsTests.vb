Imports System.Reflection
Imports AddIns.landezo.net
Imports DevExpress.XtraNavBar

' The settings window from the ribbon, each of its pages, the values they load from and save to
' My.Settings (read back from the saved file), and the window opening again after it closed.
Public Class SettingsTests

    ' A user's click on a link of the settings window's side menu (or of the GUI add-ins page).
    Friend Shared Sub Open(ByVal item As NavBarItem)
        ' The non-public Click takes one argument, given as Nothing, as the side menu raises it on
        ' a user's click.
        GetType(NavBarItem).GetMethod("Click", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(item, {Nothing})
    End Sub

    ' Runs action, answering each modal window it opens (message box, input box) with the next of buttons (the
    ' last one again when they run out); gives their titles, and their messages in Texts.
    Friend Shared Texts As New List(Of String)
    ''' <summary>
    ''' action blocks inside each modal window's ShowDialog loop. A WinForms Timer's Tick still runs
    ''' on the UI thread during that loop, which is how the windows get answered. Texts is shared
    ''' and cleared on each call, so it holds only the last call's messages.
    ''' </summary>
    Friend Shared Function Answering(ByVal action As Action, ParamArray buttons As String()) As List(Of String)
        Dim seen As New List(Of String), t As New Timer With {.Interval = 100}
        Texts.Clear()
        AddHandler t.Tick, Sub()
                               ' ToList takes a snapshot, since the click below closes the window
                               ' and changes OpenForms during the loop.
                               For Each d In Application.OpenForms.Cast(Of Form)().Where(Function(w) w.Modal).ToList()
                                   seen.Add(d.Text)
                                   ' Windows without a private msgbox_text field add a title but
                                   ' no text.
                                   Dim msg = d.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                                   If msg IsNot Nothing Then Texts.Add(CStr(msg.GetValue(d)))
                                   ' With buttons {"No","Yes"}, the first window gets index
                                   ' min(1,2)-1=0 (No), and the third gets min(3,2)-1=1 (Yes).
                                   ' With no buttons, OK is pressed.
                                   Dim answer = If(buttons.Length = 0, "OK", buttons(Math.Min(seen.Count, buttons.Length) - 1))
                                   ' The ampersand is stripped because it marks a mnemonic. First
                                   ' throws if no button has that text.
                                   d.Controls.OfType(Of Button)().First(Function(b) b.Text.Replace("&", "") = answer).PerformClick()
                               Next
                           End Sub
        t.Start()
        action()
        ' Disposing stops the timer, so windows opened later are not answered.
        t.Dispose()
        Return seen
    End Function

    ''' <summary>
    ''' Single needs exactly one T in Panel2, so opening a page must replace the previous one, not
    ''' stack on it.
    ''' </summary>
    Private Shared Function Page(Of T As Control)(ByVal s As _Settings, ByVal item As NavBarItem) As T
        Open(item)
        Return s.Splitter.Panel2.Controls.OfType(Of T)().Single()
    End Function

    <Fact>
    Public Sub SettingsWindowShowsEachPageAndOpensAgain()
        If RanInProgram(Me) Then Return
        Dim f = MainForm()
        Click(f._btnSettings)
        Click(f._btnSettings)
        ' Single shows that the second click opened no second window.
        Dim s = Application.OpenForms.OfType(Of _Settings)().Single()
        Assert.Equal("Settings", s.Text)
        Dim pages = {s.itemPath, s.itemFile, s.itemTag, s.itemSocial, s.itemAddins, s.itemPrePlugins, s.itemPostPlugins, s.itemGUI}
        Assert.Equal({"_set_Path", "_set_Files", "_set_Tags", "_set_Social", "_set_Addins", "_set_PrePlugins", "_set_PostPlugins", "_set_GUIPlugins"},
                     pages.Select(Function(p) Page(Of Control)(s, p).GetType().Name))
        ' The GUI add-ins page: a click on the add-in's link shows its settings control.
        Dim gui = s.Splitter.Panel2.Controls.OfType(Of _set_GUIPlugins)().Single()
        Open(gui.navGUI.Items(0))
        Assert.Single(gui.ctlPanel.Controls(0).Controls.OfType(Of NumericUpDown)())
        s.Close()
        ' After Close, isSetting is False again, and the next click opens a new window.
        Assert.False(f.isSetting)
        Click(f._btnSettings)
        Assert.NotSame(s, Application.OpenForms.OfType(Of _Settings)().Single())
    End Sub

    <Fact>
    Public Sub PagesLoadTheSettingsAndSaveTheirChanges()
        If RanInProgram(Me) Then Return
        Dim f = MainForm(), dir = NewDir()
        Click(f._btnSettings)
        Dim s = Application.OpenForms.OfType(Of _Settings)().Single()
        ' Set before the page opens, because the page reads the settings when shown.
        My.Settings.OutputPath = dir
        Dim paths = Page(Of _set_Path)(s, s.itemPath)
        Assert.Equal(dir, paths.txtOutputPath.Text)
        paths.txtTempPath.Text = Path.Combine(dir, "tmp")
        ' Cancelling the folder dialog must leave the typed temp path in place.
        Answering(Sub() paths.btnSelectTempPath.PerformClick(), "Cancel") ' leaves the typed folder
        paths.chkSaveLastUsed.Checked = True
        paths.btnSave.PerformClick()

        Dim files = Page(Of _set_Files)(s, s.itemFile)
        ' Index 2 enables the tag pattern group; the save must store 2 in Filename.
        files.radioGroup_Naming.SelectedIndex = 2
        Assert.True(files.groupTagPatterns.Enabled)
        ' Tag is set before the menu clicks. The check below expects Title in Pat2 and lblPatter2,
        ' and "_" in Deli.
        files.menuPattern.Tag = 1
        files.TitleToolStripMenuItem.PerformClick()
        files.ToolStripMenuItem2.PerformClick()
        files.radioOverwrite.SelectedIndex = 3
        files.btnSave.PerformClick()

        Dim tags = Page(Of _set_Tags)(s, s.itemTag)
        ' Toggling makes the save visible whatever the starting value; ape keeps the expected
        ' value.
        tags.chkNMPEG_APE.Checked = Not tags.chkNMPEG_APE.Checked
        Dim ape = tags.chkNMPEG_APE.Checked
        tags.btnSave.PerformClick()

        Dim social = Page(Of _set_Social)(s, s.itemSocial)
        social.chkUseTwitter.Checked = True
        Assert.True(social.groupTwitter.Enabled)
        social.txtMsg.Text = "Now %a - %i"
        social.btnSave.PerformClick()

        Dim addins = Page(Of _set_Addins)(s, s.itemAddins)
        ' The standard add-in list must match the main form's format list, in the same order.
        Assert.Equal(f.cmbFormat.Items.Cast(Of String)(), addins.cmbStdAddIn.Properties.Items.Cast(Of String)())
        addins.chkSaveLastUsed.Checked = False
        addins.btnSave.PerformClick()

        ' Reload drops unsaved values, so each expected value must have been written by its page's
        ' btnSave.
        My.Settings.Reload()
        Assert.Equal({dir, Path.Combine(dir, "tmp"), "True", "2", "Title", "_", "3", CStr(ape), "True", "Now %a - %i", "False", "Advanced Audio Coding (AAC)"},
                     {My.Settings.OutputPath, My.Settings.TempPath, CStr(My.Settings.SaveLastDir), CStr(My.Settings.Filename), My.Settings.Pat2, My.Settings.Deli,
                      CStr(My.Settings.Overwrite), CStr(My.Settings.NMPEG_APE), CStr(My.Settings.UseTwitter), My.Settings.TwitterString, CStr(My.Settings.SaveLastUsed), My.Settings.LastAddIn})
        ' Opened again, a page shows what was saved.
        files = Page(Of _set_Files)(s, s.itemFile)
        ' Both delimiter labels show the one saved Deli, "_".
        Assert.Equal({"2", "Title", "_", "_", "3"}, {CStr(files.radioGroup_Naming.SelectedIndex), files.lblPatter2.Text, files.lblDel1.Text, files.lblDel3.Text, CStr(files.radioOverwrite.SelectedIndex)})
        ' This is an equality check written as not-unequal.
        Assert.False(Page(Of _set_Social)(s, s.itemSocial).txtMsg.Text <> "Now %a - %i")
    End Sub

    <Fact>
    Public Sub AddInPagesShowTheAddInsConfigurationAndAbout()
        If RanInProgram(Me) Then Return
        Dim f = MainForm()
        Click(f._btnSettings)
        Dim s = Application.OpenForms.OfType(Of _Settings)().Single()
        Dim addins = Page(Of _set_Addins)(s, s.itemAddins)
        ' With no add-in chosen, Config and About do nothing.
        Assert.Empty(Answering(Sub()
                                   addins.btnConfig.PerformClick()
                                   addins.btnAbout.PerformClick()
                               End Sub))
        addins.lstAddins.SelectedIndex = 0
        ' The titles come back in opening order: Config's window first, then About's.
        Assert.Equal({"Advanced Audio Coding (AAC)", "AAC encoder"}, Answering(Sub()
                                                                           addins.btnConfig.PerformClick()
                                                                           addins.btnAbout.PerformClick()
                                                                       End Sub))
        Dim pre = Page(Of _set_PrePlugins)(s, s.itemPrePlugins)
        pre.lstAddins.SelectedIndex = 0
        Assert.Equal({"Normalizer"}, Answering(Sub() pre.btnAbout.PerformClick()))
        Dim post = Page(Of _set_PostPlugins)(s, s.itemPostPlugins)
        post.lstAddins.SelectedIndex = 0
        ' Config on the post page opens one modal window, titled with the add-in's name.
        Assert.Equal({"Playlist writer"}, Answering(Sub() post.btnConfig.PerformClick()))
    End Sub

End Class
