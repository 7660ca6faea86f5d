Imports LANDEZO.net

' TOptimFrog reads the OptimFROG header that Main.ReadOFR shows.
Public Class OptimFrogTests

    <Fact>
    Public Sub HeaderValuesAreRead()
        Dim file As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".ofr")
        Using w As New BinaryWriter(System.IO.File.Create(file))
            w.Write("OFR ".ToCharArray()) : w.Write(15UI)
            w.Write(882000UI) : w.Write(0US)            ' 441000 samples a channel, stereo
            w.Write(CByte(3)) : w.Write(CByte(1))       ' 16 bit signed, stereo
            w.Write(44100UI) : w.Write(0US) : w.Write(CByte(2 << 3))  ' "High"
            w.Write(New Byte(10000 - 25) {})
        End Using
        Dim ofr As New TOptimFrog
        Assert.True(ofr.ReadFromFile(file))
        Assert.Equal(16, ofr.Bits)
        Assert.Equal("Stereo", ofr.ChannelMode)
        Assert.Equal("High", ofr.Compression)
        Assert.Equal(441000, ofr.Samples)
        Assert.Equal(10.0, ofr.Duration)
        Assert.Equal(8, ofr.BitRate)
    End Sub

    <Fact>
    Public Sub OtherFileIsRefused()
        Dim file As String = Path.GetTempFileName()
        System.IO.File.WriteAllBytes(file, New Byte(100) {})
        Assert.False(New TOptimFrog().ReadFromFile(file))
    End Sub

End Class
