Imports System.Reflection
Imports LANDEZO.net

' clsTag: a file it can't open fails; the extended fields go through Main's tag page.
Public Class TagTests

    ' Ten silent MPEG-1 layer III frames (128 kbit/s, 44.1 kHz, 417 bytes each).
    Private Shared Function NewMp3() As String
        Dim file As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".mp3")
        Dim frame(416) As Byte
        frame(0) = &HFF : frame(1) = &HFB : frame(2) = &H90 : frame(3) = &H64
        Using s = System.IO.File.Create(file)
            For i = 1 To 10 : s.Write(frame, 0, frame.Length) : Next
        End Using
        Return file
    End Function

    <Fact>
    Public Sub MissingFileFailsToRead()
        Dim t As New clsTag
        t.InputFilename = Path.Combine(Path.GetTempPath(), "no-such-file.mp3")
        Assert.False(t.readTag())
        Assert.False(t.saveTag())
    End Sub

    <Fact>
    Public Sub ExtendedFieldsOfTheTagPageAreWrittenAndRead()
        Dim forms As Object = GetType(Main).Assembly.GetType("My.MyProject").GetProperty("Forms", BindingFlags.Static Or BindingFlags.NonPublic).GetValue(Nothing)
        Dim main As Main = forms.GetType().GetProperty("Main").GetValue(forms)
        Dim file = NewMp3()
        Dim t As New clsTag With {.InputFilename = file}
        main.cmbComposer.Text = "Composer"
        main.cmbArtistURL.Text = "http://artist.example/"
        Assert.True(t.SaveExtendedTag())
        ' A file without ID3v2 (FLAC, Ogg) is left as it is, and that is no failure.
        For Each kind In {"flac fLaC", "ogg OggS"}
            Dim other = Program.MakeAudio(Path.ChangeExtension(file, Split(kind)(0)))
            Assert.True(New clsTag With {.InputFilename = other}.SaveExtendedTag())
            Assert.Equal(Split(kind)(1), System.Text.Encoding.ASCII.GetString(IO.File.ReadAllBytes(other), 0, 4))
        Next

        main.cmbComposer.Text = "<No Change>"
        main.cmbArtistURL.Text = "<No Change>"
        t.ReadExtendedTag()
        Assert.Equal("Composer", main.cmbComposer.Text)
        Assert.Equal("http://artist.example/", main.cmbArtistURL.Text)
        main.cmbComposer.Text = "<No Change>"
        main.cmbArtistURL.Text = "<No Change>"
    End Sub

End Class
