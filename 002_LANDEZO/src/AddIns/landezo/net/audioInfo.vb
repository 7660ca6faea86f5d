' Reads the file path left in main.fileinfoString, opens it with TagLib, and fills two list views:
' technical properties in lvFileInfo and tag fields in lvTag. Any exception while reading reports
' a format error in main's status caption and closes the form.
Imports TagLib
Imports DevExpress.XtraEditors
Namespace AddIns.landezo.net
Public Class audioInfo
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Close()
    End Sub

    Private Sub audioInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim infile As String = main.fileinfoString
        Try
            Dim f As TagLib.File = TagLib.File.Create(infile)
            AddEntry("Description", f.Properties.Description, lvFileInfo)
            ' Joins the duration parts with colons and no padding, so 3 min 5 s 40 ms shows as
            ' 3:5:40; hours are not included.
            AddEntry("Duration", f.Properties.Duration.Minutes & ":" & f.Properties.Duration.Seconds & ":" & f.Properties.Duration.Milliseconds, lvFileInfo)
            AddEntry("Bitrate", f.Properties.AudioBitrate, lvFileInfo)
            AddEntry("Bits/Sample", f.Properties.BitsPerSample, lvFileInfo)
            AddEntry("Media Type", f.Properties.MediaTypes, lvFileInfo)
            AddEntry("Sample Rate", f.Properties.AudioSampleRate, lvFileInfo)
            AddEntry("Channels", f.Properties.AudioChannels, lvFileInfo)

            AddEntry("Title", f.Tag.Title, lvTag)
            AddEntry("Artist", f.Tag.FirstPerformer, lvTag)
            AddEntry("Album", f.Tag.Album, lvTag)
            AddEntry("Track", f.Tag.Track, lvTag)
            AddEntry("Year", f.Tag.Year, lvTag)
            AddEntry("Genre", f.Tag.FirstGenre, lvTag)
            AddEntry("Comment", f.Tag.Comment, lvTag)
        Catch ex As Exception
            main._lblStatus.Caption = "Wrong file format."
            Me.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Adds one row, with the label in the first column and the value as its sub-item; numeric
    ''' values arrive here converted to strings.
    ''' </summary>
    Private Sub AddEntry(ByVal entry As String, ByVal value As String, ByVal lv As ListView)
        Dim lvitem As ListViewItem
        lvitem = New ListViewItem
        lvitem.Text = entry
        lvitem.SubItems.Add(value)
        lv.Items.Add(lvitem)
    End Sub

End Class
End Namespace
