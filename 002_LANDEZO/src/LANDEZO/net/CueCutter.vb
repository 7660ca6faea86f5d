' Splits one album audio file into per-track MP3s, using the track list shown in the fView list
' view. Each row holds its start in milliseconds in subitem 6 and its length in subitem 5, and
' CalcMS fills the length from consecutive starts. Cut goes through the selected rows. For each
' one, CutFile uses BASS to decode that span into a temporary WAV in the chosen output folder,
' clsEncoder turns the WAV into an MP3, the WAV is deleted, and clsTag writes the tags. The output
' folder label must end with a backslash, because output paths are built by joining it directly to
' file names.
Imports System.IO
Imports Un4seen.Bass
Imports Un4seen.Bass.Misc
Imports Un4seen.Bass.Utils
Namespace LANDEZO.net
Public Class CueCutter

    Private Sub CueCutter_Load(ByVal sender As System.Object, _
                               ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Each row's length is the next row's start minus its own; for example, starts of 0 and 215000
    ''' give the first row a length of 215000. The loop runs backwards down to index 1, so the last
    ''' row's length is never set, and nothing runs when there are fewer than two rows.
    ''' </summary>
    Public Sub CalcMS()
        Dim i As Integer
        Dim sNewValue As String = ""

        For i = fView.Items.Count - 1 To 1 Step -1
            fView.Items(i - 1).SubItems(5).Text = _
            CInt(fView.Items(i).SubItems(6).Text - fView.Items(i - 1).SubItems(6).Text)
        Next
    End Sub

    Private Sub btnDir_Click(ByVal sender As System.Object, _
                             ByVal e As System.EventArgs) Handles btnDir.Click

        Dim fOutPut As New FolderBrowserDialog
        fOutPut.ShowDialog()
        If Len(fOutPut.SelectedPath) <> 0 Then
            lblOutputDir.Text = fOutPut.SelectedPath
        End If

        ' Adds a trailing backslash because Cut and CutFile join this folder directly to file
        ' names.
        If Not Mid(lblOutputDir.Text, Len(lblOutputDir.Text), 1) = "\" Then
            lblOutputDir.Text = lblOutputDir.Text & "\"
        End If


    End Sub
    Private Sub Cut()

        ' The bar counts only selected rows, which are the only items the loop below processes.
        pgComplete.Maximum = fView.SelectedItems.Count

        Cursor.Current = Cursors.WaitCursor
        For Each LV As ListViewItem In fView.Items
            If LV.Selected Then

                Dim inputfileName As String
                Dim outputFileName As String
                Dim fDuration As Integer
                Dim fStartPoint As Integer
                Dim bEncodeSucces As Boolean
                Dim strMp3File As String

                ' Builds names like "03 - Artist - Title.wav"; the "0#" format pads the track
                ' number to two digits.
                outputFileName = Format(CInt(LV.Text), "0#") & " - " & LV.SubItems(2).Text & " - " & LV.SubItems(3).Text
                outputFileName = RemoveIllegalChars(outputFileName) & ".wav"

                inputfileName = lblAlbumFile.Text

                ' Converts milliseconds to whole seconds; the division gives a Double that is
                ' rounded when assigned, so 215400 ms becomes 215.
                fStartPoint = CInt(LV.SubItems(6).Text) / 1000
                fDuration = CInt(LV.SubItems(5).Text) / 1000

                ' The second argument is the track's duration, not an end time.
                CutFile(fStartPoint, fDuration, inputfileName, outputFileName)

                With New clsEncoder
                    .OutputDir = lblOutputDir.Text
                    .OutputFormat = "mp3"
                    .InputFileName = lblOutputDir.Text & outputFileName
                    bEncodeSucces = .initEncoder(2)
                    strMp3File = .OutputFileName
                End With

                ' The intermediate WAV is deleted once encoding has run, and tagging then uses the
                ' output name the encoder reported.
                Kill(lblOutputDir.Text & outputFileName)
                Main.SetEvent("Tag file : " & strMp3File, 1)

                With New clsTag
                    .InputFilename = strMp3File
                    .idTag.tAlbum = lblAlbumTitle.Text
                    .idTag.tArtist = LV.SubItems(2).Text
                    .idTag.tSong = LV.SubItems(3).Text
                    .idTag.tTrack = LV.Text
                    .saveTag()

                End With

                ' This check keeps Value from going past Maximum, which would throw.
                If pgComplete.Value + 1 <= pgComplete.Maximum Then pgComplete.Value = pgComplete.Value + 1

            End If


        Next

        Cursor.Current = Cursors.Default

    End Sub

    ''' <summary>
    ''' Decodes the span from startValue to startValue + endValue seconds of inputFile into a 16-bit
    ''' WAV named outputFile in the output folder. BASS is set up and freed on each call.
    ''' </summary>
    Public Sub CutFile(ByVal startValue As Integer, _
                       ByVal endValue As Integer, _
                       ByVal inputFile As String, _
                       ByVal outputFile As String)

        Dim m_Buffer() As Short
        Dim EndPosition As Integer

        Dim Returnedbytes, SamplesPerSecs, iStartPosition As Integer
        Dim sExt As String = ""
        Dim fi As System.IO.FileInfo
        Dim lFileLenght As Long
        Dim sInputExt As String = ""

        'get some information about the file
        Main.Au.AUDIOAnalyzeFile(inputFile)

        'Then get the sampling rate
        SamplesPerSecs = Replace(Main.Au.AUDIOGetSampleRate, ",", "")

        If SamplesPerSecs = 0 Then SamplesPerSecs = 44100

        'Create a default device, this is a software device
        If Not Bass.BASS_Init(-1, SamplesPerSecs, 0, 0, Nothing) Then
            Main.SetEvent("Error during sound system init.", 1)
            Exit Sub
        End If

        'Get the extension
        fi = My.Computer.FileSystem.GetFileInfo(inputFile)
        sInputExt = LCase(fi.Extension)
        lFileLenght = fi.Length

        Main.SetEvent("Decoding: " & inputFile, 1)

        ' Opens a decode-only stream, so the data is pulled with BASS_ChannelGetData rather than
        ' played.
        Dim mStream As Integer = Bass.BASS_StreamCreateFile(inputFile, 0, 0, BASSStream.BASS_STREAM_DECODE)
        If mStream = 0 Then
            Main.SetEvent("Error during stream creation.", 1)
            Bass.BASS_Free()
            Exit Sub
        End If

        ' Creates a WaveWriter an output to a .wav file
        Dim waveWriter As WaveWriter = New WaveWriter(lblOutputDir.Text & outputFile, mStream, 16, True)

        ' Fill a buffer with zeros
        ReDim m_Buffer(32768)
        ' Get position data, start reading from the last position read...
        iStartPosition = Bass.BASS_ChannelSeconds2Bytes(mStream, startValue)
        Bass.BASS_ChannelSetPosition(mStream, iStartPosition)
        'set end
        EndPosition = Bass.BASS_ChannelSeconds2Bytes(mStream, endValue) + iStartPosition
        My.Application.DoEvents()

        ' ...until the end position is reached or no more data could be written
        While ((Bass.BASS_ChannelGetPosition(mStream) <= EndPosition) And (Bass.BASS_ChannelIsActive(mStream) <> BASSActive.BASS_ACTIVE_STOPPED))

            ' Get some samples
            Returnedbytes = Bass.BASS_ChannelGetData(mStream, m_Buffer(0), 32768)

            ' Write to WaveWriter
            waveWriter.Write(m_Buffer, Returnedbytes)

            ' To avoid lock's
            My.Application.DoEvents()
        End While

        ' Close the WaveWriter 
        waveWriter.Close()

        ' Freeing BASS here lets BASS_Init succeed again on the next CutFile call.
        Bass.BASS_ChannelStop(mStream)
        Bass.BASS_Free()

    End Sub


    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, _
                                       ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Cut()

    End Sub

    Private Sub btnSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectAll.Click
        For Each LV As ListViewItem In fView.Items
            LV.Selected = True
        Next
    End Sub

    Private Sub btnSelectNone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectNone.Click
        For Each LV As ListViewItem In fView.Items
            LV.Selected = False
        Next
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btnViewCue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnViewCue.Click

        Dim myCueSheet As CueSharp.CueParser
        Dim ViewCue As New ViewCue

        ViewCue.Show(Me)

        ' Parses the file named in lblCueFile and shows the parsed sheet as text in the ViewCue
        ' window that is already open.
        myCueSheet = New CueSharp.CueParser(lblCueFile.Text)

        ViewCue.rtbCueSheet.Text = myCueSheet.ToString

    End Sub

End Class
End Namespace
