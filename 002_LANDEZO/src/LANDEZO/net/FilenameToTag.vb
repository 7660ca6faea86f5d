Imports System.Text.RegularExpressions

Namespace LANDEZO.net
''' <summary>
''' Fills the tags of the selected files from their file names, by a pattern with the tokens of
''' TagToFilename (%a album, %i artist, %n track, %y year, %t title, %c comment, %g genre).
''' Settings: FilenameToTag (pattern), FilenameToTag_Char (0 as is, 1 lower, 2 upper, 3 first
''' letters up), FilenameToTag_Replace (characters read as spaces, e.g. "_").
''' </summary>
Public Class FilenameToTag

    ''' <summary>
    ''' Shows the saved options, takes the first selected row's name as the sample and builds the
    ''' preview. The stored Char value must be a valid index of cmbChar. With no row selected, the
    ''' sample stays empty and every preview field is blank.
    ''' </summary>
    Private Sub FilenameToTag_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtSetting.Text = My.Settings.FilenameToTag
        txtReplace.Text = My.Settings.FilenameToTag_Replace
        cmbChar.SelectedIndex = My.Settings.FilenameToTag_Char
        If Main.lView.SelectedItems.Count > 0 Then
            txtOldFilename.Text = Main.lView.SelectedItems(0).Text
        End If
        ShowPreview()
    End Sub

    ''' <summary>
    ''' Any change to the pattern, the replace characters or the case choice reparses the sample
    ''' name at once.
    ''' </summary>
    Private Sub Options_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSetting.TextChanged, txtReplace.TextChanged, cmbChar.SelectedIndexChanged
        ShowPreview()
    End Sub

    Private Sub ShowPreview()
        ' The preview parses only the sample name, not the file's tag, so fields the pattern
        ' doesn't name show as empty.
        Dim t As clsTag.TagFields = ParseFilename(txtSetting.Text, txtOldFilename.Text, cmbChar.SelectedIndex, txtReplace.Text)
        txtPreview.Text = "Title: " & t.tSong & vbCrLf & "Artist: " & t.tArtist & vbCrLf & "Album: " & t.tAlbum & vbCrLf &
            "Track: " & t.tTrack & vbCrLf & "Year: " & t.tYear & vbCrLf & "Genre: " & t.tGenre & vbCrLf & "Comment: " & t.tComment
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Options are saved before any file is touched, so they persist even if every tag write
        ' fails.
        My.Settings.FilenameToTag = txtSetting.Text
        My.Settings.FilenameToTag_Replace = txtReplace.Text
        My.Settings.FilenameToTag_Char = cmbChar.SelectedIndex
        My.Settings.Save()

        For Each lvData As ListViewItem In Main.lView.SelectedItems
            Dim fName As String = If(Len(lvData.SubItems(1).Text) > 3, lvData.SubItems(1).Text & "\" & lvData.Text, lvData.SubItems(1).Text & lvData.Text)
            ' Only the row text, the file name, is parsed; the folder in subitem 1 is used only to
            ' build the path.
            Dim p As clsTag.TagFields = ParseFilename(txtSetting.Text, lvData.Text, cmbChar.SelectedIndex, txtReplace.Text)
            Dim iTag As New clsTag
            iTag.InputFilename = fName
            ' The existing tag is read first so that fields left Nothing by the parse keep their
            ' current values when the tag is saved.
            iTag.readTag()
            ' Only the fields the pattern names are changed.
            If p.tSong IsNot Nothing Then iTag.idTag.tSong = p.tSong
            If p.tArtist IsNot Nothing Then iTag.idTag.tArtist = p.tArtist
            If p.tAlbum IsNot Nothing Then iTag.idTag.tAlbum = p.tAlbum
            If p.tTrack IsNot Nothing Then iTag.idTag.tTrack = p.tTrack
            If p.tYear IsNot Nothing Then iTag.idTag.tYear = p.tYear
            If p.tGenre IsNot Nothing Then iTag.idTag.tGenre = p.tGenre
            If p.tComment IsNot Nothing Then iTag.idTag.tComment = p.tComment
            If iTag.saveTag() Then
                Main.SetEvent("Tag from filename written: " & fName, 1)
            Else
                Main.SetEvent("Tag from filename failed: " & fName, 1)
            End If
        Next
        ' The list is reloaded so its rows show the new tags.
        Main.ReReadDir()
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Reads the tag fields out of a file name (the extension is dropped) by the pattern. Fields
    ''' the pattern doesn't name, and all fields when the name doesn't fit, stay Nothing.
    ''' </summary>
    Public Shared Function ParseFilename(ByVal strPattern As String, ByVal strFilename As String, ByVal intChar As Integer, ByVal strReplace As String) As clsTag.TagFields
        Dim result As New clsTag.TagFields
        Dim name As String = System.IO.Path.GetFileNameWithoutExtension(strFilename)
        ' Each character of strReplace becomes a space; for example, "01_-_Song" with "_" becomes
        ' "01 - Song". An empty string changes nothing.
        For Each c As Char In strReplace
            name = name.Replace(c, " "c)
        Next
        ' Case is changed before matching, so literal pattern text must match the changed case;
        ' with upper case, a pattern containing "live" no longer fits. Other indexes leave the
        ' name as is.
        Select Case intChar
            Case 1 : name = LCase(name)
            Case 2 : name = UCase(name)
            Case 3 : name = StrConv(name, VbStrConv.ProperCase)
        End Select

        Dim rx As String = "^"
        Dim tokens As New List(Of Char)
        Dim i As Integer = 0
        Do While i < strPattern.Length
            ' A "%" counts as a token only when followed by one of the seven letters, in either
            ' case. Otherwise it is matched literally, so "%x" must appear in the name.
            If strPattern(i) = "%"c AndAlso i + 1 < strPattern.Length AndAlso "aintycg".IndexOf(Char.ToLower(strPattern(i + 1))) >= 0 Then
                tokens.Add(Char.ToLower(strPattern(i + 1)))
                ' Each token becomes a lazy group, and the regex is anchored at both ends: "%n -
                ' %t" on "01 - A - B" gives track "01" and title "A - B".
                rx &= "(.*?)"
                i += 2
            Else
                rx &= Regex.Escape(strPattern(i))
                i += 1
            End If
        Loop
        Dim m As Match = Regex.Match(name, rx & "$")
        ' With no tokens or no match every field stays Nothing, so btnOK rewrites the tag
        ' unchanged.
        If tokens.Count = 0 OrElse Not m.Success Then Return result

        For k As Integer = 0 To tokens.Count - 1
            ' Groups follow the token order, and values are trimmed. An empty capture gives an
            ' empty string, which clears that field rather than keeping it. A token used twice
            ' keeps its last capture.
            Dim v As String = m.Groups(k + 1).Value.Trim()
            Select Case tokens(k)
                Case "a"c : result.tAlbum = v
                Case "i"c : result.tArtist = v
                Case "n"c : result.tTrack = v
                Case "y"c : result.tYear = v
                Case "t"c : result.tSong = v
                Case "c"c : result.tComment = v
                Case "g"c : result.tGenre = v
            End Select
        Next
        Return result
    End Function

End Class
End Namespace
