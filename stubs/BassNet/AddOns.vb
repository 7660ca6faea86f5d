' Stand-in for the Bass.Net add-ons. Every format's StreamCreateFile gives the file's real PCM through
' the core (ffmpeg decodes what is not a 16-bit WAV); WMA encoding hands on to ffmpeg, tags to TagLib#.
' Windows-only plug-ins (Winamp input, Sonique visuals) are never found here.

Namespace Un4seen.Bass.AddOn.Flac
    Public NotInheritable Class BassFlac
        Public Shared Function BASS_FLAC_StreamCreateFile(ByVal file As String, ByVal offset As Long, ByVal length As Long, ByVal flags As Integer) As Integer
            Return Bass.BASS_StreamCreateFile(file, offset, length, flags)
        End Function
    End Class
End Namespace

Namespace Un4seen.Bass.AddOn.Mpc
    Public NotInheritable Class BassMpc
        Public Shared Function BASS_MPC_StreamCreateFile(ByVal file As String, ByVal offset As Long, ByVal length As Long, ByVal flags As Integer) As Integer
            Return Bass.BASS_StreamCreateFile(file, offset, length, flags)
        End Function
    End Class
End Namespace

Namespace Un4seen.Bass.AddOn.Ofr
    Public NotInheritable Class BassOfr
        Public Shared Function BASS_OFR_StreamCreateFile(ByVal file As String, ByVal offset As Long, ByVal length As Long, ByVal flags As Integer) As Integer
            Return Bass.BASS_StreamCreateFile(file, offset, length, flags)
        End Function
    End Class
End Namespace

Namespace Un4seen.Bass.AddOn.Tta
    Public NotInheritable Class BassTta
        Public Shared Function BASS_TTA_StreamCreateFile(ByVal file As String, ByVal offset As Long, ByVal length As Long, ByVal flags As Integer) As Integer
            Return Bass.BASS_StreamCreateFile(file, offset, length, flags)
        End Function
    End Class
End Namespace

Namespace Un4seen.Bass.AddOn.Wv
    Public NotInheritable Class BassWv
        Public Shared Function BASS_WV_StreamCreateFile(ByVal file As String, ByVal offset As Long, ByVal length As Long, ByVal flags As Integer) As Integer
            Return Bass.BASS_StreamCreateFile(file, offset, length, flags)
        End Function
    End Class
End Namespace

Namespace Un4seen.Bass.AddOn.Aac
    Public NotInheritable Class BassAac
        Public Shared Function BASS_AAC_StreamCreateFile(ByVal file As String, ByVal offset As Long, ByVal length As Long, ByVal flags As Integer) As Integer
            Return Bass.BASS_StreamCreateFile(file, offset, length, flags)
        End Function
    End Class
End Namespace

Namespace Un4seen.Bass.AddOn.Alac
    Public NotInheritable Class BassAlac
        Public Shared Function BASS_ALAC_StreamCreateFile(ByVal file As String, ByVal offset As Long, ByVal length As Long, ByVal flags As Integer) As Integer
            Return Bass.BASS_StreamCreateFile(file, offset, length, flags)
        End Function
    End Class
End Namespace

Namespace Un4seen.Bass.AddOn.Ac3
    Public NotInheritable Class BassAc3
        Public Shared Function BASS_AC3_StreamCreateFile(ByVal file As String, ByVal offset As Long, ByVal length As Long, ByVal flags As Integer) As Integer
            Return Bass.BASS_StreamCreateFile(file, offset, length, flags)
        End Function
    End Class
End Namespace

Namespace Un4seen.Bass.AddOn.Ape
    Public NotInheritable Class BassApe
        Public Shared Function BASS_APE_StreamCreateFile(ByVal file As String, ByVal offset As Long, ByVal length As Long, ByVal flags As Integer) As Integer
            Return Bass.BASS_StreamCreateFile(file, offset, length, flags)
        End Function
    End Class
End Namespace

Namespace Un4seen.Bass.AddOn.Spx
    Public NotInheritable Class BassSpx
        Public Shared Function BASS_SPX_StreamCreateFile(ByVal file As String, ByVal offset As Long, ByVal length As Long, ByVal flags As Integer) As Integer
            Return Bass.BASS_StreamCreateFile(file, offset, length, flags)
        End Function
    End Class
End Namespace

Namespace Un4seen.Bass.AddOn.Opus
    Public NotInheritable Class BassOpus
        Public Shared Function BASS_OPUS_StreamCreateFile(ByVal file As String, ByVal offset As Long, ByVal length As Long, ByVal flags As Integer) As Integer
            Return Bass.BASS_StreamCreateFile(file, offset, length, flags)
        End Function
    End Class
End Namespace

Namespace Un4seen.Bass.AddOn.Midi
    Public NotInheritable Class BassMidi
        ' ffmpeg has no synthesiser, so a MIDI file fails as a format that can't be decoded.
        Public Shared Function BASS_MIDI_StreamCreateFile(ByVal file As String, ByVal offset As Long, ByVal length As Long, ByVal flags As Integer, ByVal freq As Integer) As Integer
            ' freq is ignored here, whereas BASSMIDI renders the stream at that sample rate, or at
            ' the output's rate when it is 0.
            Return Bass.BASS_StreamCreateFile(file, offset, length, flags)
        End Function
    End Class
End Namespace

Namespace Un4seen.Bass.AddOn.Wma
    Public Enum BASSWMAEncode
        BASS_WMA_ENCODE_DEFAULT = 0
        BASS_WMA_ENCODE_SCRIPT = &H20000
    End Enum

    Public NotInheritable Class BassWma
        Private Shared ReadOnly Encoders As New Dictionary(Of Integer, Process)
        Private Shared LastHandle As Integer

        Public Shared Function BASS_WMA_StreamCreateFile(ByVal file As String, ByVal offset As Long, ByVal length As Long, ByVal flags As Integer) As Integer
            Return Bass.BASS_StreamCreateFile(file, offset, length, flags)
        End Function

        ' The bit rates offered for a sample rate and channel count; Nothing for a rate WMA doesn't take.
        Public Shared Function BASS_WMA_EncodeGetRates(ByVal freq As Integer, ByVal chans As Integer, ByVal flags As BASSWMAEncode) As Integer()
            ' The rates come from fixed lists and flags is ignored, whereas BASSWMA asks the
            ' system's WMA encoder which rates it supports. For example, 22050 Hz stereo allows up
            ' to 22050 × 2 × 2 = 88200, which gives 32000, 48000 and 64000.
            If Not {8000, 11025, 16000, 22050, 32000, 44100, 48000}.Contains(freq) Then Return Nothing
            Return {32000, 48000, 64000, 96000, 128000, 160000, 192000}.Where(Function(r) r <= freq * chans * 2).ToArray()
        End Function

        ' Starts ffmpeg writing a WMA file from 16-bit samples of the given format; a rate of 100 or less
        ' is a VBR quality in percent, turned into a bit rate.
        Public Shared Function BASS_WMA_EncodeOpenFile(ByVal freq As Integer, ByVal chans As Integer, ByVal flags As BASSWMAEncode, ByVal bitrate As Integer, ByVal file As String) As Integer
            ' BASSWMA encodes a bitrate of 100 or less as VBR at that quality, but here it becomes
            ' a constant bit rate. Quality 50, for instance, gives 32000 + 50 × 1600 = 112000
            ' bit/s. flags is not used.
            If bitrate <= 100 Then bitrate = 32000 + bitrate * 1600
            Try
                Dim p = Process.Start(New ProcessStartInfo("ffmpeg", String.Format("-nostdin -v quiet -y -f s16le -ar {0} -ac {1} -i - -c:a wmav2 -b:a {2} -f asf ""{3}""", freq, chans, bitrate, file.Replace("\"c, "/"c))) With
                                      {.UseShellExecute = False, .RedirectStandardInput = True})
                LastHandle += 1
                Encoders(LastHandle) = p
                Return LastHandle
            Catch ex As ComponentModel.Win32Exception
                Return Bass.Fail(BASSErrorCode.BASS_ERROR_FILEOPEN)
            End Try
        End Function

        Public Shared Function BASS_WMA_EncodeWrite(ByVal handle As Integer, ByVal buffer As Short(), ByVal length As Integer) As Boolean
            If Not Encoders.ContainsKey(handle) Then Return Bass.Failed(BASSErrorCode.BASS_ERROR_HANDLE)
            Dim b(length - 1) As Byte
            System.Buffer.BlockCopy(buffer, 0, b, 0, length)
            Try
                Encoders(handle).StandardInput.BaseStream.Write(b, 0, length)
                Return True
            Catch ex As IOException
                Return Bass.Failed(BASSErrorCode.BASS_ERROR_FILEOPEN)
            End Try
        End Function

        Public Shared Sub BASS_WMA_EncodeClose(ByVal handle As Integer)
            If Not Encoders.ContainsKey(handle) Then Return
            Try
                Encoders(handle).StandardInput.Close()
            Catch ex As IOException
            End Try
            Encoders(handle).WaitForExit()
            Encoders.Remove(handle)
        End Sub
    End Class
End Namespace

Namespace Un4seen.Bass.AddOn.Cd
    ' The one stand-in drive (letter D) is the folder named by the environment variable BASSCD_DRIVE;
    ' its WAV files, in name order, are the tracks, and "TrackNN.cda" opens track NN.
    Public NotInheritable Class BassCd
        Private Shared ReadOnly Property Folder As String
            Get
                Return Environment.GetEnvironmentVariable("BASSCD_DRIVE")
            End Get
        End Property

        Public Shared Function BASS_CD_GetDriveCount() As Integer
            Return If(String.IsNullOrEmpty(Folder), 0, 1)
        End Function

        Public Shared Function BASS_CD_GetDriveLetterChar(ByVal drive As Integer) As Char
            Return If(drive >= 0 AndAlso drive < BASS_CD_GetDriveCount(), "D"c, ChrW(0))
        End Function

        ' The door is open while the drive's folder is missing.
        Public Shared Function BASS_CD_DoorIsOpen(ByVal drive As Integer) As Boolean
            Return drive >= 0 AndAlso drive < BASS_CD_GetDriveCount() AndAlso Not Directory.Exists(Folder)
        End Function

        Public Shared Function BASS_CD_StreamCreateFile(ByVal file As String, ByVal flags As Integer) As Integer
            Dim digits = New String(Path.GetFileNameWithoutExtension(file).Where(AddressOf Char.IsDigit).ToArray())
            Dim tracks = If(BASS_CD_GetDriveCount() > 0 AndAlso Directory.Exists(Folder), Directory.GetFiles(Folder, "*.wav").OrderBy(Function(f) f).ToArray(), New String() {})
            If digits = "" OrElse Val(digits) < 1 OrElse Val(digits) > tracks.Length Then Return Bass.Fail(BASSErrorCode.BASS_ERROR_FILEOPEN)
            Return Bass.BASS_StreamCreateFile(tracks(CInt(Val(digits)) - 1), 0, 0, flags)
        End Function
    End Class
End Namespace

Namespace Un4seen.Bass.AddOn.Winamp
    Public Enum BASSWINAMPFindPlugin
        BASS_WINAMP_FIND_INPUT = 1
    End Enum

    ' Winamp input plug-ins are Windows DLLs: none is found or loaded.
    Public NotInheritable Class BassWinamp
        Public Shared Function BASS_WINAMP_FindPlugins(ByVal dir As String, ByVal flags As BASSWINAMPFindPlugin) As String()
            Return New String() {}
        End Function

        Public Shared Function BASS_WINAMP_LoadPlugin(ByVal file As String) As Integer
            Return Bass.Fail(BASSErrorCode.BASS_ERROR_FILEOPEN)
        End Function

        Public Shared Sub BASS_WINAMP_UnloadPlugin(ByVal handle As Integer)
        End Sub

        Public Shared Function BASS_WINAMP_GetExtentionsFilter(ByVal handle As Integer) As String
            Return ""
        End Function

        Public Shared Function BASS_WINAMP_StreamCreate(ByVal file As String, ByVal flags As Integer) As Integer
            Return Bass.Fail(BASSErrorCode.BASS_ERROR_FILEFORM)
        End Function

        Public Shared Sub FreeMe()
        End Sub
    End Class
End Namespace

' The programs name the Winamp find flag under Vis too, and import both namespaces at once.
Namespace Un4seen.Bass.AddOn.Vis.BASSWINAMPFindPlugin
    Public Module FindFlags
        Public Const BASS_WINAMP_FIND_INPUT As Winamp.BASSWINAMPFindPlugin = Winamp.BASSWINAMPFindPlugin.BASS_WINAMP_FIND_INPUT
    End Module
End Namespace

Namespace Un4seen.Bass.AddOn.Vis

    ' Sonique visual plug-ins are Windows DLLs, which can't run here. Every *.svp file of the folder is
    ' listed (LANDEZO ships the placeholder visPlugs\Levels.svp); a visual created from one draws the
    ' channel's current left and right levels (BASS_ChannelGetLevel) as two bars in its size.
    Public NotInheritable Class BassVis
        Private Shared ReadOnly Sizes As New List(Of Size) ' a visual's handle is its place in the list + 1

        Public Shared Function BASS_VIS_FindPlugins(ByVal dir As String, ByVal flags As Winamp.BASSWINAMPFindPlugin) As String()
            Return Directory.GetFiles(dir.Replace("\"c, "/"c), "*.svp")
        End Function

        Public Shared Sub BASS_SONIQUEVIS_CreateFakeSoniqueWnd()
        End Sub

        Public Shared Sub BASS_SONIQUEVIS_DestroyFakeSoniqueWnd()
        End Sub

        Public Shared Function BASS_SONIQUEVIS_CreateVis(ByVal file As String, ByVal conf As String, ByVal flags As Integer, ByVal width As Integer, ByVal height As Integer) As Integer
            If Not IO.File.Exists(file) Then Return Bass.Fail(BASSErrorCode.BASS_ERROR_FILEOPEN)
            Sizes.Add(New Size(width, height))
            Return Sizes.Count
        End Function

        Public Shared Function BASS_SONIQUEVIS_Render(ByVal handle As Integer, ByVal channel As Integer, ByVal hdc As IntPtr) As Boolean
            If handle < 1 OrElse handle > Sizes.Count Then Return Bass.Failed(BASSErrorCode.BASS_ERROR_HANDLE)
            Dim area = Sizes(handle - 1), level = Math.Max(0, Bass.BASS_ChannelGetLevel(channel))
            Using g = Graphics.FromHdc(hdc)
                g.FillRectangle(Brushes.Black, New Rectangle(Point.Empty, area))
                For i = 0 To 1
                    Dim h = area.Height * ((level >> (16 * i)) And &HFFFF) \ 32768
                    g.FillRectangle(Brushes.Lime, i * area.Width \ 2, area.Height - h, area.Width \ 2 - 1, h)
                Next
            End Using
            Return True
        End Function

        Public Shared Function BASS_SONIQUEVIS_Resize(ByVal handle As Integer, ByVal width As Integer, ByVal height As Integer) As Boolean
            If handle < 1 OrElse handle > Sizes.Count Then Return Bass.Failed(BASSErrorCode.BASS_ERROR_HANDLE)
            Sizes(handle - 1) = New Size(width, height)
            Return True
        End Function
    End Class
End Namespace

Namespace Un4seen.Bass.AddOn.Fx
    Public Enum BASSFXDsp
        BASS_FX_DSPFX_PEAKEQ = 9
    End Enum

    Public Class BASS_FX_DSPPEAKEQ
        Public lBand As Integer
        Public lFreq As Integer
        Public fBandwidth As Single
        Public fQ As Single
        Public fGain As Single
        Public fCenter As Single
    End Class

    ' The peak EQ keeps its parameters per band of each channel.
    Public NotInheritable Class BassFx
        Public Shared Function BASS_FX_DSP_Set(ByVal handle As Integer, ByVal dsp As BASSFXDsp, ByVal priority As Integer) As Boolean
            Dim c = Bass.GetChannel(handle)
            If c Is Nothing Then Return False
            If c.Eq IsNot Nothing Then Return Bass.Failed(BASSErrorCode.BASS_ERROR_ALREADY)
            c.Eq = New Dictionary(Of Integer, BASS_FX_DSPPEAKEQ)
            Return True
        End Function

        Public Shared Function BASS_FX_DSP_SetParameters(ByVal handle As Integer, ByVal par As BASS_FX_DSPPEAKEQ) As Boolean
            Dim c = Bass.GetChannel(handle)
            If c Is Nothing OrElse c.Eq Is Nothing Then Return Bass.Failed(BASSErrorCode.BASS_ERROR_HANDLE)
            c.Eq(par.lBand) = New BASS_FX_DSPPEAKEQ With {.lBand = par.lBand, .lFreq = par.lFreq, .fBandwidth = par.fBandwidth, .fQ = par.fQ, .fGain = par.fGain, .fCenter = par.fCenter}
            Return True
        End Function

        Public Shared Function BASS_FX_DSP_GetParameters(ByVal handle As Integer, ByVal par As BASS_FX_DSPPEAKEQ) As Boolean
            Dim c = Bass.GetChannel(handle)
            If c Is Nothing OrElse c.Eq Is Nothing Then Return Bass.Failed(BASSErrorCode.BASS_ERROR_HANDLE)
            If Not c.Eq.ContainsKey(par.lBand) Then Return Bass.Failed(BASSErrorCode.BASS_ERROR_ILLPARAM)
            Dim b = c.Eq(par.lBand)
            par.lFreq = b.lFreq : par.fBandwidth = b.fBandwidth : par.fQ = b.fQ : par.fGain = b.fGain : par.fCenter = b.fCenter
            Return True
        End Function
    End Class
End Namespace

Namespace Un4seen.Bass.AddOn.Enc
    Public Delegate Sub ENCODEPROC(ByVal handle As Integer, ByVal channel As Integer, ByVal buffer As IntPtr, ByVal length As Integer, ByVal user As Integer)

    ' Runs an encoder's command line and feeds its standard input with the channel's sample data as the
    ' channel is read.
    Public NotInheritable Class BassEnc
        ''' <summary>
        ''' Returns the channel handle, not a separate encoder handle as BASSenc does. proc and user
        ''' are ignored: the encoder's output is not redirected, so proc is never called with
        ''' encoded data.
        ''' </summary>
        Public Shared Function BASS_Encode_Start(ByVal handle As Integer, ByVal cmdline As String, ByVal flags As Integer, ByVal proc As ENCODEPROC, ByVal user As Integer) As Integer
            Dim c = Bass.GetChannel(handle)
            If c Is Nothing Then Return 0
            Dim exe = If(cmdline.StartsWith(""""), cmdline.Substring(1, cmdline.IndexOf(""""c, 1) - 1), cmdline.Split(" "c)(0))
            Dim args = cmdline.Substring(Math.Min(cmdline.Length, exe.Length + If(cmdline.StartsWith(""""), 3, 1)))
            Try
                c.Encoder = Process.Start(New ProcessStartInfo(exe, args) With {.UseShellExecute = False, .RedirectStandardInput = True})
                Return handle
            Catch ex As ComponentModel.Win32Exception
                Return Bass.Fail(BASSErrorCode.BASS_ERROR_FILEOPEN)
            End Try
        End Function

        Public Shared Function BASS_Encode_Stop(ByVal handle As Integer) As Boolean
            Dim c = Bass.GetChannel(handle)
            If c Is Nothing OrElse c.Encoder Is Nothing Then Return False
            c.Encoder.StandardInput.Close()
            c.Encoder.WaitForExit()
            c.Encoder = Nothing
            Return True
        End Function
    End Class
End Namespace

Namespace Un4seen.Bass.AddOn.Tags
    Public Class TAG_INFO
        Public title As String = ""
        Public artist As String = ""
        Public album As String = ""
        Public year As String = ""
        Public comment As String = ""
        Public genre As String = ""
        Public track As String = ""
        Public encodedby As String = ""
    End Class

    ' Reads the tags of the stream's file with TagLib#.
    Public NotInheritable Class BassTags
        Public Shared Function BASS_TAG_GetFromFile(ByVal handle As Integer, ByVal tags As TAG_INFO) As Boolean
            Dim c = Bass.GetChannel(handle)
            If c Is Nothing OrElse c.FilePath Is Nothing Then Return False
            Try
                Using f = TagLib.File.Create(c.FilePath)
                    Dim t = f.Tag
                    tags.title = If(t.Title, "") : tags.artist = If(t.FirstPerformer, "") : tags.album = If(t.Album, "")
                    tags.comment = If(t.Comment, "") : tags.genre = If(t.FirstGenre, "")
                    tags.year = If(t.Year = 0, "", CStr(t.Year)) : tags.track = If(t.Track = 0, "", CStr(t.Track))
                End Using
                Return True
            Catch ex As Exception When TypeOf ex Is TagLib.UnsupportedFormatException OrElse TypeOf ex Is TagLib.CorruptFileException
                Return False
            End Try
        End Function
    End Class
End Namespace
