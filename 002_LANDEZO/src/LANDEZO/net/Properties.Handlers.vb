' Backs the settings window: it loads translated captions, switches which settings page is
' visible, picks folders, saves settings and opens helper windows. LoadLanguage scans
' Languages\<name>.lng, in the application folder, for the [Properties-GUI] header. It assigns the
' lines that follow to controls in a fixed order, then applies Main's culture and right-to-left
' value. Each of the twelve navigation buttons makes exactly one group panel visible. Picking a
' language in cmbLanguage stores and saves it, then reloads captions here and on Main. myLan1
' keeps a repeated identical choice from reloading again.
Imports System.IO
Namespace LANDEZO.net
Partial Public Class Properties
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Language name last applied through cmbLanguage. It starts as Nothing and is set at the end
    ''' of cmbLanguage_SelectedIndexChanged, which compares against it to skip reloading an
    ''' unchanged choice.
    ''' </summary>
    Dim myLan1 As String
    ''' <summary>
    ''' Looks up captions by language name; for strLan "English" the file is &lt;application
    ''' folder&gt;\Languages\English.lng. Once the exact header line is found, the next 79 lines are
    ''' consumed one per control in the order below. The line order in every language file must
    ''' therefore match this assignment order, and adding a control means inserting its caption at
    ''' the same position in each file.
    ''' </summary>
    Sub LoadLanguage(ByVal strLan As String)
        Dim strPath As String = My.Application.Info.DirectoryPath + "\Languages\" + strLan + ".lng"
        ' Any failure while opening or reading is caught and ignored, such as a missing file or a
        ' column index out of range. Controls not yet assigned keep their current captions, and
        ' the culture and right-to-left steps after the Try still run.
        Try

            Dim strLine As String
            Dim objReader As New StreamReader(strPath)
            ' A post-test loop: each line read is checked against the header, and the loop ends
            ' once ReadLine returns Nothing at end of file. A header line with extra spaces or
            ' other text does not match, so that section is skipped.
            Do
                strLine = objReader.ReadLine
                If strLine = "[Properties-GUI]" Then
                    ' If the file ends before all 79 caption lines are read, the remaining
                    ' controls receive Nothing as text. strLine then stays Nothing, so the loop
                    ' ends after this block.
                    strLine = objReader.ReadLine
                    ToolStripButton1.Text = strLine
                    strLine = objReader.ReadLine
                    ToolStripButton2.Text = strLine
                    strLine = objReader.ReadLine
                    ToolStripButton3.Text = strLine
                    strLine = objReader.ReadLine
                    ' Thirteen navigation buttons get captions here, in this order. btnNetRadio
                    ' and btnDBPlayer are not in the sequence, so LoadLanguage leaves their text
                    ' as it is.
                    btnStartup.Text = strLine
                    strLine = objReader.ReadLine
                    btnLayout.Text = strLine
                    strLine = objReader.ReadLine
                    btnPathes.Text = strLine
                    strLine = objReader.ReadLine
                    btnFormat.Text = strLine
                    strLine = objReader.ReadLine
                    btnNaming.Text = strLine
                    strLine = objReader.ReadLine
                    btnTags.Text = strLine
                    strLine = objReader.ReadLine
                    btnGrabber.Text = strLine
                    strLine = objReader.ReadLine
                    btnColors.Text = strLine
                    strLine = objReader.ReadLine
                    btnLanguage.Text = strLine
                    strLine = objReader.ReadLine
                    btnPlugins.Text = strLine
                    strLine = objReader.ReadLine
                    chkSavePosition.Text = strLine
                    strLine = objReader.ReadLine
                    chkLoadDirectory.Text = strLine
                    strLine = objReader.ReadLine
                    chkRunAutoUpdate.Text = strLine
                    strLine = objReader.ReadLine
                    GroupBox18.Text = strLine
                    strLine = objReader.ReadLine
                    optGrabberStartUp_Load.Text = strLine
                    strLine = objReader.ReadLine
                    optGrabberStartUp_OnlyAudioCD.Text = strLine
                    strLine = objReader.ReadLine
                    optGrabberStartUp_Request.Text = strLine
                    strLine = objReader.ReadLine
                    optGrabberStartUp_Not.Text = strLine
                    strLine = objReader.ReadLine
                    GroupBox19.Text = strLine
                    strLine = objReader.ReadLine
                    chkNetworkDrivesLoad.Text = strLine
                    strLine = objReader.ReadLine
                    ' The window title is the 24th line after the header, in the middle of the
                    ' sequence rather than first.
                    Text = strLine
                    strLine = objReader.ReadLine
                    groupLayout.Text = strLine
                    strLine = objReader.ReadLine
                    chkAutoResizeColumns.Text = strLine
                    strLine = objReader.ReadLine
                    chkSaveColumnLayout.Text = strLine
                    strLine = objReader.ReadLine
                    GroupBox7.Text = strLine
                    strLine = objReader.ReadLine
                    optViewFileinfo.Text = strLine
                    strLine = objReader.ReadLine
                    optViewTag.Text = strLine
                    strLine = objReader.ReadLine
                    optViewPicture.Text = strLine
                    strLine = objReader.ReadLine
                    GroupBox9.Text = strLine
                    strLine = objReader.ReadLine
                    chkView_Tag.Text = strLine
                    strLine = objReader.ReadLine
                    chkView_Audio.Text = strLine
                    strLine = objReader.ReadLine
                    chkView_Date.Text = strLine
                    strLine = objReader.ReadLine
                    groupPathes.Text = strLine
                    strLine = objReader.ReadLine
                    Label1.Text = strLine
                    strLine = objReader.ReadLine
                    Label2.Text = strLine
                    strLine = objReader.ReadLine
                    Label5.Text = strLine
                    strLine = objReader.ReadLine
                    chkInputAsOutput.Text = strLine
                    strLine = objReader.ReadLine
                    Label3.Text = strLine
                    strLine = objReader.ReadLine
                    groupFormat.Text = strLine
                    strLine = objReader.ReadLine
                    Label6.Text = strLine
                    strLine = objReader.ReadLine
                    Button8.Text = strLine
                    strLine = objReader.ReadLine
                    groupNaming.Text = strLine
                    strLine = objReader.ReadLine
                    GroupBox3.Text = strLine
                    strLine = objReader.ReadLine
                    optFile1.Text = strLine
                    strLine = objReader.ReadLine
                    optFile2.Text = strLine
                    strLine = objReader.ReadLine
                    optFile3.Text = strLine
                    strLine = objReader.ReadLine
                    optFile4.Text = strLine
                    strLine = objReader.ReadLine
                    GroupBox5.Text = strLine
                    strLine = objReader.ReadLine
                    groupTags.Text = strLine
                    strLine = objReader.ReadLine
                    GroupBox6.Text = strLine
                    strLine = objReader.ReadLine
                    GroupBox2.Text = strLine
                    strLine = objReader.ReadLine
                    GroupBox1.Text = strLine
                    strLine = objReader.ReadLine
                    chkRenamerTestmode.Text = strLine
                    strLine = objReader.ReadLine
                    groupGrabber.Text = strLine
                    strLine = objReader.ReadLine
                    chkGrabber_LoadFreeDBData.Text = strLine
                    strLine = objReader.ReadLine
                    Label11.Text = strLine
                    strLine = objReader.ReadLine
                    Label12.Text = strLine
                    strLine = objReader.ReadLine
                    Label16.Text = strLine
                    strLine = objReader.ReadLine
                    Label13.Text = strLine
                    strLine = objReader.ReadLine
                    Label14.Text = strLine
                    strLine = objReader.ReadLine
                    GroupBox17.Text = strLine
                    strLine = objReader.ReadLine
                    chkGrabber_AutoSpeed.Text = strLine
                    strLine = objReader.ReadLine
                    chkGrabber_SkipError.Text = strLine
                    strLine = objReader.ReadLine
                    Label15.Text = strLine
                    strLine = objReader.ReadLine
                    groupColors.Text = strLine
                    strLine = objReader.ReadLine
                    Label7.Text = strLine
                    strLine = objReader.ReadLine
                    Label8.Text = strLine
                    strLine = objReader.ReadLine
                    Label9.Text = strLine
                    strLine = objReader.ReadLine
                    Label10.Text = strLine
                    strLine = objReader.ReadLine
                    groupLanguage.Text = strLine
                    strLine = objReader.ReadLine
                    Label4.Text = strLine
                    strLine = objReader.ReadLine
                    Button7.Text = strLine
                    strLine = objReader.ReadLine
                    groupPlugins.Text = strLine
                    strLine = objReader.ReadLine
                    ' lvPlugins must already have at least three columns; the last three caption
                    ' lines name them in index order 0, 1, 2.
                    lvPlugins.Columns(0).Text = strLine
                    strLine = objReader.ReadLine
                    lvPlugins.Columns(1).Text = strLine
                    strLine = objReader.ReadLine
                    lvPlugins.Columns(2).Text = strLine
                End If
                ' Echoes whatever is left in strLine: an ordinary line, the 79th caption after a
                ' section, or an empty line when strLine is Nothing at end of file.
                Console.WriteLine(strLine)
            Loop Until strLine Is Nothing
            objReader.Close()
        Catch Ex As Exception

        End Try

        ' Runs whether or not the file was read, so Main.cCulture and Main.RtL are applied even
        ' when no captions were loaded.
        CLanguageUI(Main.cCulture)
        RtLChange(Main.RtL)
    End Sub

    ''' <summary>
    ''' Hands the switch to a fresh cLangauge instance; strLan is passed to ChangeCultureUI
    ''' unchanged.
    ''' </summary>
    Sub CLanguageUI(ByVal strLan As String)
        Dim objCultureDialect As New cLangauge()
        objCultureDialect.ChangeCultureUI(strLan)
    End Sub


    Sub RtLChange(ByVal RightToLeftv As Integer)
    End Sub

    ''' <summary>
    ''' Each path button forwards to its chg* method: Button3 to chgInputPath, Button4 to
    ''' chgOutputPath, Button6 to chgDebugPath, Button5 to chgTempPath.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        chgInputPath()
    End Sub
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        chgOutputPath()
    End Sub
    Private Sub Button6_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        chgDebugPath()
    End Sub
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        chgTempPath()
    End Sub
    Private Sub cmdForeColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdForeColor.Click
        chgForeColor()
    End Sub
    Private Sub cmdBackColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBackColor.Click
        chgBackColor()
    End Sub
    Private Sub cmdGridFont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGridFont.Click
        chgGridFont()
    End Sub
    Private Sub cmdTreeFont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTreeFont.Click
        chgTreeFont()
    End Sub

    ''' <summary>
    ''' Panel switching: every navigation handler sets all twelve group panels explicitly and turns
    ''' exactly one on. A new panel needs its Visible line added to every one of these handlers;
    ''' otherwise it keeps whatever visibility it last had while other pages are shown.
    ''' </summary>
    Private Sub ButtonItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStartup.Click
        groupStartup.Visible = True
        groupLayout.Visible = False
        groupFormat.Visible = False
        groupTags.Visible = False
        groupColors.Visible = False
        groupLanguage.Visible = False
        groupGrabber.Visible = False
        groupNaming.Visible = False
        groupPathes.Visible = False
        groupPlugins.Visible = False
        groupNetRadio.Visible = False
        groupDBPlayer.Visible = False
    End Sub
    Private Sub btnLayout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLayout.Click
        groupStartup.Visible = False
        groupLayout.Visible = True
        groupFormat.Visible = False
        groupTags.Visible = False
        groupColors.Visible = False
        groupLanguage.Visible = False
        groupGrabber.Visible = False
        groupNaming.Visible = False
        groupPathes.Visible = False
        groupPlugins.Visible = False
        groupNetRadio.Visible = False
        groupDBPlayer.Visible = False
    End Sub
    Private Sub btnPathes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPathes.Click
        groupStartup.Visible = False
        groupLayout.Visible = False
        groupFormat.Visible = False
        groupTags.Visible = False
        groupColors.Visible = False
        groupLanguage.Visible = False
        groupGrabber.Visible = False
        groupNaming.Visible = False
        groupPathes.Visible = True
        groupPlugins.Visible = False
        groupNetRadio.Visible = False
        groupDBPlayer.Visible = False
    End Sub
    Private Sub btnFormat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFormat.Click
        groupStartup.Visible = False
        groupLayout.Visible = False
        groupFormat.Visible = True
        groupTags.Visible = False
        groupColors.Visible = False
        groupLanguage.Visible = False
        groupGrabber.Visible = False
        groupNaming.Visible = False
        groupPathes.Visible = False
        groupPlugins.Visible = False
        groupNetRadio.Visible = False
        groupDBPlayer.Visible = False
    End Sub
    Private Sub btnPlugins_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPlugins.Click
        groupStartup.Visible = False
        groupLayout.Visible = False
        groupFormat.Visible = False
        groupTags.Visible = False
        groupColors.Visible = False
        groupLanguage.Visible = False
        groupGrabber.Visible = False
        groupNaming.Visible = False
        groupPathes.Visible = False
        groupPlugins.Visible = True
        groupNetRadio.Visible = False
        groupDBPlayer.Visible = False
    End Sub
    Private Sub btnNaming_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNaming.Click
        groupStartup.Visible = False
        groupLayout.Visible = False
        groupFormat.Visible = False
        groupTags.Visible = False
        groupColors.Visible = False
        groupLanguage.Visible = False
        groupGrabber.Visible = False
        groupNaming.Visible = True
        groupPathes.Visible = False
        groupPlugins.Visible = False
        groupNetRadio.Visible = False
        groupDBPlayer.Visible = False
    End Sub
    Private Sub btnGrabber_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGrabber.Click
        groupStartup.Visible = False
        groupLayout.Visible = False
        groupFormat.Visible = False
        groupTags.Visible = False
        groupColors.Visible = False
        groupLanguage.Visible = False
        groupGrabber.Visible = True
        groupNaming.Visible = False
        groupPathes.Visible = False
        groupPlugins.Visible = False
        groupNetRadio.Visible = False
        groupDBPlayer.Visible = False
    End Sub
    Private Sub bntLanguage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLanguage.Click
        groupStartup.Visible = False
        groupLayout.Visible = False
        groupFormat.Visible = False
        groupTags.Visible = False
        groupColors.Visible = False
        groupLanguage.Visible = True
        groupGrabber.Visible = False
        groupNaming.Visible = False
        groupPathes.Visible = False
        groupPlugins.Visible = False
        groupNetRadio.Visible = False
        groupDBPlayer.Visible = False
    End Sub
    Private Sub btnColors_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnColors.Click
        groupStartup.Visible = False
        groupLayout.Visible = False
        groupFormat.Visible = False
        groupTags.Visible = False
        groupColors.Visible = True
        groupLanguage.Visible = False
        groupGrabber.Visible = False
        groupNaming.Visible = False
        groupPathes.Visible = False
        groupPlugins.Visible = False
        groupNetRadio.Visible = False
        groupDBPlayer.Visible = False
    End Sub
    Private Sub btnTags_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTags.Click
        groupStartup.Visible = False
        groupLayout.Visible = False
        groupFormat.Visible = False
        groupTags.Visible = True
        groupColors.Visible = False
        groupLanguage.Visible = False
        groupGrabber.Visible = False
        groupNaming.Visible = False
        groupPathes.Visible = False
        groupPlugins.Visible = False
        groupNetRadio.Visible = False
        groupDBPlayer.Visible = False
    End Sub
    ''' <summary>
    ''' Creates a new Encoder window on every click, owned by this form. Show returns at once, so
    ''' this window stays usable while the encoder window is open.
    ''' </summary>
    Private Sub Button8_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        Dim EncoderForm As New Encoder
        EncoderForm.Show(Me)
    End Sub
    ''' <summary>
    ''' This event fires on every selection change, including ones made in code. Comparing with
    ''' myLan1 keeps the files from being reread when the text equals the language already applied.
    ''' The choice is saved before reloading, so this form and Main both receive the same
    ''' My.Settings.Language.
    ''' </summary>
    Private Sub cmbLanguage_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbLanguage.SelectedIndexChanged
        If cmbLanguage.Text <> myLan1 Then
            My.Settings.Language = cmbLanguage.Text
            My.Settings.Save()
            LoadLanguage(My.Settings.Language)
            ' Main receives the same language name as this form, so both windows are driven from
            ' one choice.
            Main.LoadLanguage(My.Settings.Language)
            myLan1 = My.Settings.Language
        End If
    End Sub

    ''' <summary>
    ''' NetRadio page, using the same one-visible pattern as the other navigation handlers.
    ''' </summary>
    Private Sub btnNetRadio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNetRadio.Click
        groupStartup.Visible = False
        groupLayout.Visible = False
        groupFormat.Visible = False
        groupTags.Visible = False
        groupColors.Visible = False
        groupLanguage.Visible = False
        groupGrabber.Visible = False
        groupNaming.Visible = False
        groupPathes.Visible = False
        groupPlugins.Visible = False
        groupNetRadio.Visible = True
        groupDBPlayer.Visible = False
    End Sub
    ''' <summary>
    ''' The DialogResult from ShowDialog is ignored; an empty SelectedPath is what marks a cancel. A
    ''' new dialog starts with no selection, so cancelling leaves txtRadioPath unchanged.
    ''' </summary>
    Private Sub btnSelectRadioPath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectRadioPath.Click
        Dim dlg As New FolderBrowserDialog
        Dim DirPath As String

        dlg.Description = "Select output folder for the NetRadio:"
        dlg.ShowDialog()
        DirPath = dlg.SelectedPath

        If DirPath = "" Then
            Return
        End If

        txtRadioPath.Text = DirPath
    End Sub
    ''' <summary>
    ''' Same rule, checked with Len: a zero-length SelectedPath, as after cancelling a fresh dialog,
    ''' leaves txtGrabberPath as it was.
    ''' </summary>
    Private Sub btnGrabberPath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGrabberPath.Click
        Dim FBD As New FolderBrowserDialog
        FBD.ShowDialog()

        If Len(FBD.SelectedPath) <> 0 Then
            txtGrabberPath.Text = FBD.SelectedPath
        End If
    End Sub
    ''' <summary>
    ''' Unchecking does nothing here, and this handler does not change the stored AutoSizeColumns
    ''' flag.
    ''' </summary>
    Private Sub chkAutoResizeColumns_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAutoResizeColumns.CheckedChanged
        If chkAutoResizeColumns.Checked And Not My.Settings.AutoSizeColumns Then Main.ResizeColumns() ' turned on by the user, not loaded
    End Sub
    ''' <summary>
    ''' My.Settings.Save comes after SaveSettings, so any values that method puts into My.Settings
    ''' are persisted in the same save. The confirmation appears in Main's InfoStrip, not on this
    ''' form.
    ''' </summary>
    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        SaveSettings()
        My.Settings.Save()
        Main.InfoStrip.Text = "Settings saved ..."
    End Sub
    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' DBPlayer page, using the same one-visible pattern as the other navigation handlers.
    ''' </summary>
    Private Sub btnDBPlayer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDBPlayer.Click
        groupStartup.Visible = False
        groupLayout.Visible = False
        groupFormat.Visible = False
        groupTags.Visible = False
        groupColors.Visible = False
        groupLanguage.Visible = False
        groupGrabber.Visible = False
        groupNaming.Visible = False
        groupPathes.Visible = False
        groupPlugins.Visible = False
        groupNetRadio.Visible = False
        groupDBPlayer.Visible = True
    End Sub
    ''' <summary>
    ''' Opens a new LanguageEditor owned by this form on each click. Nothing here reloads captions
    ''' when the editor closes.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Dim frm1 As New LanguageEditor

        frm1.Show(Me)
    End Sub

End Class
End Namespace
