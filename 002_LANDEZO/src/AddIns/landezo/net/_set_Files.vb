' Lets the user choose how output files are named and how existing files are handled, keeping each
' choice in My.Settings. On load, captions are localized first, and then four pattern labels,
' three delimiter labels, the additions combo and two radio groups are filled from settings; the
' save button writes them back. The pattern labels share one menu, and each click stores the
' clicked label's index in the menu's Tag so that the menu item handlers know which label to
' change. The naming choice enables at most one of the two dependent groups.
Namespace AddIns.landezo.net
Public Class _set_Files

    ''' <summary>
    ''' Captions come from the main form's GetLanString by key. The two group captions reuse the
    ''' optFilename1 and optFilename2 keys, so each group carries the same text as the naming option
    ''' that enables it. The naming radio group needs at least three items and the overwrite group
    ''' at least four, or the indexing fails.
    ''' </summary>
    Private Sub LoadLan()
        With My.Forms.main
            radioGroup_Naming.Properties.Items(0).Description = .GetLanString("optFilename0")
            radioGroup_Naming.Properties.Items(1).Description = .GetLanString("optFilename1")
            radioGroup_Naming.Properties.Items(2).Description = .GetLanString("optFilename2")

            radioOverwrite.Properties.Items(0).Description = .GetLanString("optOverwrite0")
            radioOverwrite.Properties.Items(1).Description = .GetLanString("optOverwrite1")
            radioOverwrite.Properties.Items(2).Description = .GetLanString("optOverwrite2")
            radioOverwrite.Properties.Items(3).Description = .GetLanString("optOverwrite3")

            groupFileOverwiteSettings.Text = .GetLanString("groupOverwriteSettings")
            groupTagPatterns.Text = .GetLanString("optFilename2")
            groupAdditionalInfo.Text = .GetLanString("optFilename1")
            btnSave.Text = .GetLanString("btnSave")

        End With
    End Sub

    ''' <summary>
    ''' The Tag value 0 marks the first pattern label as the target. The cursor's screen position is
    ''' read at click time so that the menu opens at the pointer.
    ''' </summary>
    Private Sub lblPatter1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblPatter1.Click
        Dim loc As New Point(Windows.Forms.Control.MousePosition.X, Windows.Forms.Control.MousePosition.Y)
        menuPattern.Tag = 0

        menuPattern.Show(loc)
    End Sub

    Private Sub lblPatter2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblPatter2.Click
        Dim loc As New Point(Windows.Forms.Control.MousePosition.X, Windows.Forms.Control.MousePosition.Y)
        menuPattern.Tag = 1
        menuPattern.Show(loc)
    End Sub

    Private Sub lblPetter3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblPatter3.Click
        Dim loc As New Point(Windows.Forms.Control.MousePosition.X, Windows.Forms.Control.MousePosition.Y)
        menuPattern.Tag = 2
        menuPattern.Show(loc)
    End Sub

    Private Sub lblPetter4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblPatter4.Click
        Dim loc As New Point(Windows.Forms.Control.MousePosition.X, Windows.Forms.Control.MousePosition.Y)
        menuPattern.Tag = 3
        menuPattern.Show(loc)
    End Sub

    Private Sub ArtistToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ArtistToolStripMenuItem.Click
        ' index is inferred from Tag as Object, so each comparison is resolved at run time against
        ' the Integer that a label click handler stored. A Tag value outside 0–3 changes no label.
        Dim index = menuPattern.Tag
        If index = 0 Then
            lblPatter1.Text = "Artist"
        ElseIf index = 1 Then
            lblPatter2.Text = "Artist"
        ElseIf index = 2 Then
            lblPatter3.Text = "Artist"
        ElseIf index = 3 Then
            lblPatter4.Text = "Artist"

        End If
    End Sub

    ''' <summary>
    ''' Uses the same Tag-to-label mapping as the Artist item: 0–3 select pattern labels 1–4.
    ''' </summary>
    Private Sub AlbumToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AlbumToolStripMenuItem.Click
        Dim index = menuPattern.Tag
        If index = 0 Then
            lblPatter1.Text = "Album"
        ElseIf index = 1 Then
            lblPatter2.Text = "Album"
        ElseIf index = 2 Then
            lblPatter3.Text = "Album"
        ElseIf index = 3 Then
            lblPatter4.Text = "Album"

        End If
    End Sub

    ''' <summary>
    ''' Uses the same Tag-to-label mapping; the label text itself is what gets saved as Pat1–Pat4.
    ''' </summary>
    Private Sub TitleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TitleToolStripMenuItem.Click
        Dim index = menuPattern.Tag
        If index = 0 Then
            lblPatter1.Text = "Title"
        ElseIf index = 1 Then
            lblPatter2.Text = "Title"
        ElseIf index = 2 Then
            lblPatter3.Text = "Title"
        ElseIf index = 3 Then
            lblPatter4.Text = "Title"

        End If
    End Sub

    ''' <summary>
    ''' Uses the same Tag-to-label mapping as the other pattern items.
    ''' </summary>
    Private Sub TrackToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackToolStripMenuItem.Click
        Dim index = menuPattern.Tag
        If index = 0 Then
            lblPatter1.Text = "Track"
        ElseIf index = 1 Then
            lblPatter2.Text = "Track"
        ElseIf index = 2 Then
            lblPatter3.Text = "Track"
        ElseIf index = 3 Then
            lblPatter4.Text = "Track"

        End If
    End Sub
    ''' <summary>
    ''' Uses the same Tag-to-label mapping as the other pattern items.
    ''' </summary>
    Private Sub YearToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles YearToolStripMenuItem.Click
        Dim index = menuPattern.Tag
        If index = 0 Then
            lblPatter1.Text = "Year"
        ElseIf index = 1 Then
            lblPatter2.Text = "Year"
        ElseIf index = 2 Then
            lblPatter3.Text = "Year"
        ElseIf index = 3 Then
            lblPatter4.Text = "Year"

        End If
    End Sub

    ''' <summary>
    ''' Each of the three delimiter labels opens the same delimiter menu at the cursor and records
    ''' its own index in that menu's Tag.
    ''' </summary>
    Private Sub lblDel2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblDel2.Click
        Dim loc As New Point(Windows.Forms.Control.MousePosition.X, Windows.Forms.Control.MousePosition.Y)
        menuDeli.Tag = 1
        menuDeli.Show(loc)
    End Sub

    Private Sub lblDel3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblDel3.Click
        Dim loc As New Point(Windows.Forms.Control.MousePosition.X, Windows.Forms.Control.MousePosition.Y)
        menuDeli.Tag = 2
        menuDeli.Show(loc)
    End Sub

    Private Sub lblDeli1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblDel1.Click
        Dim loc As New Point(Windows.Forms.Control.MousePosition.X, Windows.Forms.Control.MousePosition.Y)
        menuDeli.Tag = 0
        menuDeli.Show(loc)
    End Sub

    ''' <summary>
    ''' Each delimiter item overwrites all three delimiter labels, whichever label opened the menu,
    ''' so the three labels keep one shared value. Save relies on this, because it stores only
    ''' lblDel1.
    ''' </summary>
    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        lblDel1.Text = "-"
        lblDel2.Text = "-"
        lblDel3.Text = "-"
    End Sub

    ''' <summary>
    ''' Sets the underscore without spaces on all three delimiter labels.
    ''' </summary>
    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        lblDel1.Text = "_"
        lblDel2.Text = "_"
        lblDel3.Text = "_"
    End Sub

    ''' <summary>
    ''' Sets the spaced variant, so a delimiter placed between two patterns adds surrounding blanks.
    ''' </summary>
    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        lblDel1.Text = " - "
        lblDel2.Text = " - "
        lblDel3.Text = " - "
    End Sub

    ''' <summary>
    ''' Sets the spaced underscore on all three delimiter labels.
    ''' </summary>
    Private Sub ToolStripMenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem5.Click
        lblDel1.Text = " _ "
        lblDel2.Text = " _ "
        lblDel3.Text = " _ "
    End Sub

    ''' <summary>
    ''' Index 0 disables both groups, 1 enables only the additional-info group, and 2 enables only
    ''' the tag-pattern group. Any other index leaves both groups as they were.
    ''' </summary>
    Private Sub RadioGroup1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radioGroup_Naming.SelectedIndexChanged
        Select Case radioGroup_Naming.SelectedIndex
            Case 0
                groupAdditionalInfo.Enabled = False
                groupTagPatterns.Enabled = False
            Case 1
                groupAdditionalInfo.Enabled = True
                groupTagPatterns.Enabled = False
            Case 2
                groupAdditionalInfo.Enabled = False
                groupTagPatterns.Enabled = True
        End Select
    End Sub

    ''' <summary>
    ''' LoadLan runs before the settings are applied. Setting radioGroup_Naming.SelectedIndex
    ''' further down is what lets RadioGroup1_SelectedIndexChanged set the groups' enabled state.
    ''' </summary>
    Private Sub _set_Files_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadLan()
        lblPatter1.Text = My.Settings.Pat1
        lblPatter2.Text = My.Settings.Pat2
        lblPatter3.Text = My.Settings.Pat3
        lblPatter4.Text = My.Settings.Pat4
        ' One stored delimiter fills all three labels, which matches the single value that save
        ' writes back.
        lblDel1.Text = My.Settings.Deli
        lblDel2.Text = My.Settings.Deli
        lblDel3.Text = My.Settings.Deli
        cmbAdditions.Text = My.Settings.FilenameAdddition
        ' A stored Filename outside 0–2 leaves the naming selection at its current index.
        Select Case My.Settings.Filename
            Case 0

                radioGroup_Naming.SelectedIndex = 0
            Case 1

                radioGroup_Naming.SelectedIndex = 1
            Case 2

                radioGroup_Naming.SelectedIndex = 2
        End Select

        ' A stored Overwrite outside 0–3 leaves the overwrite selection unchanged.
        Select Case My.Settings.Overwrite
            Case 0
                radioOverwrite.SelectedIndex = 0
            Case 1
                radioOverwrite.SelectedIndex = 1
            Case 2
                radioOverwrite.SelectedIndex = 2
            Case 3
                radioOverwrite.SelectedIndex = 3
        End Select
    End Sub

  
    ''' <summary>
    ''' Both radio choices are stored as plain selection indices, and load maps them straight back
    ''' to SelectedIndex.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        My.Settings.Overwrite = radioOverwrite.SelectedIndex
        My.Settings.Filename = radioGroup_Naming.SelectedIndex
        My.Settings.Overwrite = radioOverwrite.SelectedIndex
        My.Settings.Filename = radioGroup_Naming.SelectedIndex
        My.Settings.FilenameAdddition = cmbAdditions.Text

        ' Deli is taken from lblDel1 alone, which works because every delimiter menu item sets all
        ' three labels to the same text.
        With My.Settings
            .Pat1 = lblPatter1.Text
            .Pat2 = lblPatter2.Text
            .Pat3 = lblPatter3.Text
            .Pat4 = lblPatter4.Text
            .Deli = lblDel1.Text
            .FilenameAdddition = cmbAdditions.Text
        End With
        ' Save persists the user-scoped settings; without this call the new values would last only
        ' for the current run.
        My.Settings.Save()
    End Sub
End Class
End Namespace
