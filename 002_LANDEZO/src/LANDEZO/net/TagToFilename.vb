' Builds new names for the audio files selected in the main window's list from their tag fields,
' following a user pattern of %-tokens, and either previews or performs the rename. ParseDirective
' splits the pattern into the shared arrays mDirec, mDeli and mSep, with the token count in
' iCount. RenameFile then walks those arrays, so ParseDirective must run before every RenameFile
' call. RenameFile adds tag values and separators, applies the case setting, blanks reserved
' characters, applies the user's one-character replacement pairs and re-attaches the original
' folder and extension. Every option change saves to My.Settings and re-runs both steps to refresh
' the preview for one selected file.
Namespace LANDEZO.net
Public Class TagToFilename

    ''' <summary>
    ''' 1-based character position of each recognised token in the lowercased pattern; slots 1 to
    ''' 255 are used and slot 0 never is.
    ''' </summary>
    Private mDeli(255) As Integer
    ''' <summary>
    ''' The two-character token itself, such as "%t", for each slot.
    ''' </summary>
    Private mDirec(255) As String
    ''' <summary>
    ''' Literal text between token i and token i+1, cut out by ParseDirective; a reset leaves "0"
    ''' here, which RenameFile treats as no separator.
    ''' </summary>
    Private mSep(255) As String
    ''' <summary>
    ''' Number of tokens found by the last parse; it bounds the loops in RenameFile and btnOK_Click.
    ''' </summary>
    Private iCount As Long



    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub TagToFilename_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim lvData As ListViewItem
        Dim iTag As clsTag
        Dim fName As String

        ' Assigning txtSetting fires TextChanged, but txtOldFilename is still empty at this point,
        ' so no preview is built yet.
        txtSetting.Text = My.Settings.TagToFilename
        cmbTrackFormat.Text = My.Settings.TrackFormat

        ' TagCharacter is written as 1, 2 or 3 and compared here as text; any other value checks
        ' no option. Checking an option fires its CheckedChanged handler, which saves the same
        ' value again.
        fName = My.Settings.TagCharacter
        Select Case fName
            Case "1"
                optOnlyLow.Checked = True
            Case "2"
                optOnlyUp.Checked = True
            Case "3"
                optOnlyFirst.Checked = True
        End Select

        ' When several rows are selected, the last selected one wins; the preview only ever shows
        ' a single file.
        For Each lvData In Main.lView.Items
            If lvData.Selected Then
                ' A folder of length 3 is a drive root such as "C:\", which already ends in a
                ' backslash.
                If Len(lvData.SubItems(1).Text) = 3 Then
                    txtOldFilename.Text = lvData.SubItems(1).Text & lvData.Text
                Else
                    txtOldFilename.Text = lvData.SubItems(1).Text & "\" & lvData.Text
                End If

            End If
        Next

        ' Must run before the preview below, because ReplaceUnChars reads its pairs from
        ' lvReplace; it adds rows without clearing, so it is only called here.
        Call loadReplace()

        If txtOldFilename.Text <> "" Then
            iTag = New clsTag
            iTag.InputFilename = txtOldFilename.Text
            iTag.readTag()
            lblIDAlbum.Text = iTag.idTag.tAlbum
            lblIDTitle.Text = iTag.idTag.tSong
            lblIDArtist.Text = iTag.idTag.tArtist
            lblIDTrack.Text = iTag.idTag.tTrack
            lblIDYear.Text = iTag.idTag.tYear

            iTag = Nothing
        End If

        If txtOldFilename.Text <> "" Then
            Call ParseDirective(txtSetting.Text, txtOldFilename.Text, False)
            Call RenameFile(txtOldFilename.Text, False)
        End If


        chkRename.Checked = My.Settings.RenamerTestmode
    End Sub

    ''' <summary>
    ''' Whichever option is checked decides the stored number; if none is checked, the stored value
    ''' stays as it was.
    ''' </summary>
    Public Sub SaveTagCharacter()
        If optOnlyLow.Checked Then My.Settings.TagCharacter = 1
        If optOnlyUp.Checked Then My.Settings.TagCharacter = 2
        If optOnlyFirst.Checked Then My.Settings.TagCharacter = 3
        My.Settings.Save()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim lvData As ListViewItem
        Dim fName As String
        Dim iCount1 As Integer

        If Main.lView.SelectedItems.Count = 0 Then
            Main.SetEvent("No file marked.", 1)
            Exit Sub
        End If

        With Main.lView

            ' The bar's maximum is the selected count, and it advances once per selected row in
            ' the loop below.
            Main.pgAll.Maximum = Main.lView.SelectedItems.Count
            Main.pgAll.Value = 0

            For Each lvData In .Items

                If lvData.Selected Then
                    Main.pgAll.Value = Main.pgAll.Value + 1
                    If Len(lvData.SubItems(1).Text) > 3 Then
                        fName = lvData.SubItems(1).Text & "\" & lvData.Text
                    Else
                        fName = lvData.SubItems(1).Text & lvData.Text
                    End If

                    Main.SetEvent("Parse file : " & fName, 1)

                    ' The pattern is parsed again for each file, so the arrays are reset before
                    ' every RenameFile call.
                    Call ParseDirective(txtSetting.Text, fName, False)

                    Main.SetEvent("Parsing results:", 1)
                    Main.SetEvent("-----------------------------------------------", 1)

                    ' Logs each parsed slot as token, position, separator and separator length.
                    For iCount1 = 1 To iCount
                        Main.SetEvent(iCount1 & " : " & mDirec(iCount1) & " // " & mDeli(iCount1) & " // " & mSep(iCount1) & " // " & Len(mSep(iCount1)), 1)
                    Next

                    ' A checked chkRename means test mode: the new name is computed and logged,
                    ' but the file is left alone.
                    If Not chkRename.Checked Then
                        Call RenameFile(fName, True)
                    Else
                        Call RenameFile(fName, False)
                        Main.SetEvent("--------------------------------------------------------------", 1)
                        Main.SetEvent("No changed written ... - Testmode", 1)

                    End If


                End If
            Next

        End With


        ' The folder is only re-read when files could actually have been renamed.
        If Not chkRename.Checked Then
            Call Main.ReReadDir()
        End If
    End Sub

    ''' <summary>
    ''' Builds the new full path for strFilename from the arrays filled by the last ParseDirective
    ''' call and the file's own tag. It shows that path in txtNewFilename and renames the file only
    ''' when mRename is True.
    ''' </summary>
    Public Sub RenameFile(ByVal strFilename As String, ByVal mRename As Boolean)
        Dim i As Long
        Dim strBuffer As String = ""
        Dim pFName As String
        Dim fiInfo As System.IO.FileInfo
        Dim iTag As clsTag

        Dim strPath As String
        Dim strName As String
        Dim strExtension As String

        ' DirectoryName has no trailing backslash except at a drive root, and Extension keeps its
        ' leading dot; "C:\Music\a.mp3" gives "C:\Music" and ".mp3".
        fiInfo = My.Computer.FileSystem.GetFileInfo(strFilename)
        strPath = fiInfo.DirectoryName
        strName = fiInfo.Name
        strExtension = fiInfo.Extension

        iTag = New clsTag

        iTag.InputFilename = strFilename
        iTag.readTag()

        ' Each slot adds its tag value and then its separator; the pattern "%n - %t" with track 7
        ' and title "Intro" under the "##" format gives "07 - Intro".
        For i = 1 To iCount

            pFName = mDirec(i)

            Select Case pFName
                Case "%a"
                    strBuffer = strBuffer & iTag.idTag.tAlbum
                Case "%i"
                    strBuffer = strBuffer & iTag.idTag.tArtist
                Case "%n"
                    ' The track is added only when it is numeric and the setting exactly equals
                    ' one of the three format texts; otherwise nothing is added, but the separator
                    ' still follows.
                    If IsNumeric(iTag.idTag.tTrack) Then
                        If My.Settings.TrackFormat = "# (1,2,3 .... 11,12)" Then
                            strBuffer = strBuffer & iTag.idTag.tTrack
                        End If

                        If My.Settings.TrackFormat = "## (01, 02, 03, ... 11, 12)" Then
                            strBuffer = strBuffer & Format(CLng(iTag.idTag.tTrack), "00")
                        End If

                        If My.Settings.TrackFormat = "### (001, 002, 003, ... 011, 012)" Then
                            strBuffer = strBuffer & Format(CLng(iTag.idTag.tTrack), "000")
                        End If
                    End If
                Case "%y"
                    strBuffer = strBuffer & iTag.idTag.tYear
                Case "%t"
                    strBuffer = strBuffer & iTag.idTag.tSong
                Case "%c"
                    strBuffer = strBuffer & iTag.idTag.tComment
                Case "%g"
                    strBuffer = strBuffer & iTag.idTag.tGenre
            End Select

            ' "0" is the value the reset writes, so it marks a slot with no separator, such as the
            ' last one.
            If mSep(i) <> "0" Then
                strBuffer = strBuffer & mSep(i)
            End If

        Next

        Dim sChar As String
        sChar = My.Settings.TagCharacter
        ' Case is applied to the whole name, separators included, before any character
        ' replacement.
        Select Case sChar
            Case "1"
                strBuffer = LCase(strBuffer)

            Case "2"
                strBuffer = UCase(strBuffer)

            Case "3"
                ' Only the letter after each space is uppercased, and the first character of the
                ' name stays as it is, so "the end" becomes "the End". Each step keeps the length
                ' unchanged, so the loop bound taken at the start stays valid.
                For i = 1 To Len(strBuffer)
                    If Mid(strBuffer, i, 1) = " " Then
                        strBuffer = Mid(strBuffer, 1, i) & UCase(Mid(strBuffer, i + 1, 1)) & Mid(strBuffer, i + 2, Len(strBuffer) - 2)
                    End If
                Next
        End Select


        ' Reserved characters are blanked first, so the user's pairs see those spaces and can
        ' replace them; a "\" inside a tag therefore never creates a subfolder.
        strBuffer = Me.RemoveUnChars(strBuffer)
        strBuffer = Me.ReplaceUnChars(strBuffer)
        ' Same root rule as in the form load: a drive root already ends in a backslash.
        If Len(strPath) > 3 Then
            strBuffer = strPath & "\" & strBuffer & strExtension
        Else
            strBuffer = strPath & strBuffer & strExtension
        End If



        ' The rename below takes its target from this text box, so the box must be filled first.
        txtNewFilename.Text = strBuffer
        Main.SetEvent("Old :" & strFilename, 1)
        Main.SetEvent("New : " & strBuffer, 1)

        If mRename Then
            Try
                ' A failed rename is logged and the file keeps its old name.
                Rename(strFilename, txtNewFilename.Text)
            Catch ex As Exception
                Main.SetEvent("Rename failed : " & strFilename & " : " & ex.Message, 1)
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Scans the lowercased pattern for the seven known tokens and records each one's position and
    ''' text. For every token after the first, the literal text since the previous token becomes the
    ''' previous token's separator. Text before the first token or after the last is not stored, and
    ''' unknown %-pairs simply become part of a separator. When the file name or pattern is empty,
    ''' it only logs and leaves the arrays untouched.
    ''' </summary>
    Public Function ParseDirective(ByVal strDirective As String, ByVal strFilename As String, ByVal bWrite As Boolean) As Boolean
        Dim i As Long
        Dim b As Boolean
        Dim aChar As String

        If strFilename = "" Then
            Main.SetEvent("No filename set.", 1)

        ElseIf strDirective = "" Then
            Main.SetEvent("No directive set.", 1)
        Else

            '
            ' Reset variables
            ' 
            For i = 1 To iCount
                ' Clearing only reaches the slots of the previous parse; assigning 0 to the string
                ' arrays stores the text "0".
                mDeli(i) = 0
                mSep(i) = 0
                mDirec(i) = 0
            Next
            iCount = 0

            ' Lowercasing makes "%T" equal "%t", but it also lowercases any separator text,
            ' whatever case it was typed in.
            strDirective = LCase(strDirective)

            ' check first char
            For i = 1 To Len(strDirective)
                aChar = Mid(strDirective, i, 1)
                If aChar = "%" Then


                    ' Mid past the end returns "", so a "%" at the very end matches no token.
                    Select Case Mid(strDirective, i + 1, 1)
                        Case "a"        ' Album
                            b = True
                        Case "i"        ' Artist
                            b = True
                        Case "n"        ' TrackNr
                            b = True
                        Case "y"        ' Year
                            b = True
                        Case "t"        ' Title
                            b = True
                        Case "c"        ' Comment
                            b = True
                        Case "g"        ' Genre
                            b = True
                        Case Else
                            b = False
                    End Select


                    If b Then
                        iCount = iCount + 1
                        mDeli(iCount) = i
                        mDirec(iCount) = Mid(strDirective, i, 2)

                        If iCount > 1 Then
                            ' For "%n - %t", tokens sit at 1 and 6, so the separator starts at
                            ' 1+2=3 with length 6-1-2=3, giving " - ".
                            mSep(iCount - 1) = Mid(strDirective, mDeli(iCount - 1) + 2, mDeli(iCount) - mDeli(iCount - 1) - 2)
                        End If
                    End If
                End If
            Next

        End If

    End Function




    ''' <summary>
    ''' Each option handler saves first, because RenameFile reads the track format and the case from
    ''' My.Settings, not from the controls.
    ''' </summary>
    Private Sub cmbTrackFormat_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTrackFormat.SelectedIndexChanged
        My.Settings.TrackFormat = cmbTrackFormat.Text
        My.Settings.Save()

        If txtOldFilename.Text <> "" Then
            Call ParseDirective(txtSetting.Text, txtOldFilename.Text, False)
            Call RenameFile(txtOldFilename.Text, False)
        End If
    End Sub

    ''' <summary>
    ''' CheckedChanged fires both for the option being cleared and for the one being set; each call
    ''' saves the option that is currently checked.
    ''' </summary>
    Private Sub optOnlyLow_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optOnlyLow.CheckedChanged
        Call SaveTagCharacter()

        If txtOldFilename.Text <> "" Then
            Call ParseDirective(txtSetting.Text, txtOldFilename.Text, False)
            Call RenameFile(txtOldFilename.Text, False)
        End If
    End Sub

    Private Sub optOnlyUp_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optOnlyUp.CheckedChanged
        Call SaveTagCharacter()

        If txtOldFilename.Text <> "" Then
            Call ParseDirective(txtSetting.Text, txtOldFilename.Text, False)
            Call RenameFile(txtOldFilename.Text, False)
        End If
    End Sub

    Private Sub optOnlyFirst_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optOnlyFirst.CheckedChanged
        Call SaveTagCharacter()

        If txtOldFilename.Text <> "" Then
            Call ParseDirective(txtSetting.Text, txtOldFilename.Text, False)
            Call RenameFile(txtOldFilename.Text, False)
        End If
    End Sub

    ''' <summary>
    ''' Shows the list of tokens that ParseDirective recognises.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim sBuffer As String

        sBuffer = "Using Settings : " & vbLf & vbLf
        sBuffer = sBuffer & "--------------------------------------" & vbLf
        sBuffer = sBuffer & "%a = Album" & vbLf
        sBuffer = sBuffer & "%i = Artist" & vbLf
        sBuffer = sBuffer & "%n = Track" & vbLf
        sBuffer = sBuffer & "%y = Year" & vbLf
        sBuffer = sBuffer & "%t = Title" & vbLf
        sBuffer = sBuffer & "%c = Comment" & vbLf
        sBuffer = sBuffer & "%g = Genre" & vbLf
        sBuffer = sBuffer & "--------------------------------------" & vbLf & vbLf

        MsgBox(sBuffer, vbInformation, "Help")
    End Sub

    ''' <summary>
    ''' The pattern is only stored when the box loses focus; typing just refreshes the preview.
    ''' </summary>
    Private Sub txtSetting_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSetting.LostFocus
        My.Settings.TagToFilename = txtSetting.Text
        My.Settings.Save()

    End Sub

    Private Sub txtSetting_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSetting.TextChanged
        If txtOldFilename.Text <> "" Then
            Call ParseDirective(txtSetting.Text, txtOldFilename.Text, False)
            Call RenameFile(txtOldFilename.Text, False)
        End If
    End Sub

    ''' <summary>
    ''' Replaces each of : / \ * ? " | &lt; &gt; with a space in place, so the length and the loop
    ''' positions stay the same; "AC/DC" becomes "AC DC".
    ''' </summary>
    Public Function RemoveUnChars(ByVal strFilename As String) As String
        Dim tmpBuffer As String
        Dim i As Long

        For i = 1 To Len(strFilename)
            tmpBuffer = Mid(strFilename, i, 1)
            If tmpBuffer = ":" Or tmpBuffer = "/" Or tmpBuffer = "\" Or tmpBuffer = "*" Or tmpBuffer = "?" Or tmpBuffer = Chr(34) Or tmpBuffer = "|" Or tmpBuffer = "<" Or tmpBuffer = ">" Then
                strFilename = Mid(strFilename, 1, i - 1) & " " & Mid(strFilename, i + 1, Len(strFilename) - 1)

            End If
        Next

        RemoveUnChars = strFilename
    End Function

    ''' <summary>
    ''' Applies each replacement pair in list order over the whole name, and later pairs see the
    ''' output of earlier ones; the pairs a→b and then b→c turn "a" into "c".
    ''' </summary>
    Public Function ReplaceUnChars(ByVal strFilename As String) As String
        Dim lvData As ListViewItem
        Dim pf1, pf2 As String
        Dim i As Long
        Dim buf2 As String = ""

        For Each lvData In Me.lvReplace.Items
            pf1 = lvData.Text
            pf2 = lvData.SubItems(1).Text

            i = 1
            Do While i <= Len(strFilename)
                buf2 = Mid(strFilename, i, 1)
                If buf2 = pf1 Then
                    ' After a replacement, the index skips past the inserted text, so the same
                    ' pair never matches it again.
                    strFilename = Mid(strFilename, 1, i - 1) & pf2 & Mid(strFilename, i + 1)
                    i = i + Len(pf2)
                Else
                    i = i + 1
                End If
            Loop


        Next
        ReplaceUnChars = strFilename

    End Function

    ''' <summary>
    ''' Both entries must be exactly one character long and must differ, because saveReplace and
    ''' loadReplace store the pairs as consecutive characters with no delimiter.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Dim lvData As ListViewItem
        Dim Buffer1 As String = ""
        Dim Buffer2 As String = ""

        Buffer1 = InputBox("Set char to replace: ", "Replace", Buffer1)
        If Buffer1 = ":" Or Buffer1 = "/" Or Buffer1 = "\" Or Buffer1 = "*" Or Buffer1 = "?" Or Buffer1 = Chr(34) Or Buffer1 = "|" Then
            MsgBox("The " & Buffer1 & " char is not allowed in filenames in Windows.", vbCritical, "Error")
            Exit Sub
        End If

        Buffer2 = InputBox("Set char to replace: ", "Replace", Buffer2)
        If Buffer2 = ":" Or Buffer2 = "/" Or Buffer2 = "\" Or Buffer2 = "*" Or Buffer2 = "?" Or Buffer2 = Chr(34) Or Buffer2 = "|" Then
            MsgBox("The " & Buffer2 & " char is not allowed in filenames in Windows.", vbCritical, "Error")
            Exit Sub
        End If

        If Buffer1 = Buffer2 Then
            MsgBox("Please select two different chars to replace.", vbCritical, "Error")
            Exit Sub
        End If

        If Len(Buffer1) <> 1 Or Len(Buffer2) <> 1 Then
            MsgBox("Please enter exactly one char in each field.", vbCritical, "Error")
            Exit Sub
        End If

        lvData = lvReplace.Items.Add(Buffer1)
        lvData.SubItems.Add(Buffer2)

        Call saveReplace()

    End Sub

    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        Dim lvData As ListViewItem

        If Me.lvReplace.SelectedItems.Count = 0 Then Exit Sub
        For Each lvData In lvReplace.Items
            If lvData.Selected Then lvData.Remove()
        Next
        ' The stored pairs are rewritten from the list after every removal.
        Call saveReplace()


    End Sub

    ''' <summary>
    ''' Pairs are stored as one flat string of two characters per pair; ("_"," ") and ("&amp;","+")
    ''' give "_ &amp;+".
    ''' </summary>
    Public Sub saveReplace()
        Dim lvData As ListViewItem
        Dim strData As String = ""

        For Each lvData In lvReplace.Items
            strData = strData & lvData.Text
            strData = strData & lvData.SubItems(1).Text
        Next

        My.Settings.TagToFilenameReplace = strData
        My.Settings.Save()

    End Sub

    Public Sub loadReplace()
        Dim strData As String = ""
        Dim i As Integer
        Dim lvData As ListViewItem
        Dim pf1, pf2 As String
        pf1 = ""
        pf2 = ""


        strData = My.Settings.TagToFilenameReplace

        ' Reads two characters per step; an odd-length value leaves a last pair whose replacement
        ' is empty.
        For i = 1 To Len(strData) Step 2
            pf1 = Mid(strData, i, 1)
            pf2 = Mid(strData, i + 1, 1)

            lvData = Me.lvReplace.Items.Add(pf1)
            lvData.SubItems.Add(pf2)
        Next

    End Sub
End Class
End Namespace
