Imports LANDEZO.net

' On an OptimFROG file, a click on its row shows the header values Main.ReadOFR reads.
Public Class OptimFrogTests

    <Fact>
    Public Sub HeaderValuesAreShown()
        Dim file As String = Path.Combine(TranscodeTests.NewFolder(), "a.ofr")
        Using w As New BinaryWriter(System.IO.File.Create(file))
            w.Write("OFR ".ToCharArray()) : w.Write(15UI)
            w.Write(882000UI) : w.Write(0US)            ' 441000 samples a channel, stereo
            w.Write(CByte(3)) : w.Write(CByte(1))       ' 16 bit signed, stereo
            w.Write(44100UI) : w.Write(0US) : w.Write(CByte(2 << 3))  ' "High"
            w.Write(New Byte(10000 - 25) {})
        End Using
        Dim main = Program.MainForm()
        main.lView.Items.Clear()
        main.LoadFileToList(file)
        TagJobTests.SelectRows(main, "a.ofr")
        Dim shown = {"Bits:", "Channelmode:", "Compression:", "Samples:", "Duration:", "Bitrate:"}.Select(Function(n) main.fileView.Items.Cast(Of ListViewItem)().First(Function(i) i.Text = n).SubItems(1).Text)
        Assert.Equal({"16", "Stereo", "High", "441000", "10", "8"}, shown)
    End Sub

End Class
