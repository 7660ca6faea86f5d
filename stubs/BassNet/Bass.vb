' Stand-in for Un4seen Bass.Net (core): the BASS calls both programs make, written from their callers.
' There is no sound device: streams hold the real PCM of their file (WAV read directly, other formats
' decoded by Debian's ffmpeg), and "playing" is a clock that moves the position on until the end.

Namespace Un4seen.Bass

    ''' <summary>
    ''' Mimics the core Bass.Net calls over an in-memory channel table. Each stream gets its handle
    ''' from a shared counter. Every handle lookup calls the channel's Update before checking that
    ''' it is still there. Failures set one shared last-error code, which BASS_ErrorGetCode reads
    ''' back. Tags are handed out as integer offsets into a byte list that IntPtrAsStringAnsi reads.
    ''' </summary>
    Public Enum BASSActive
        BASS_ACTIVE_STOPPED = 0
        BASS_ACTIVE_PLAYING = 1
        BASS_ACTIVE_STALLED = 2
        BASS_ACTIVE_PAUSED = 3
    End Enum

    Public Enum BASSStream
        BASS_DEFAULT = 0
        BASS_STREAM_AUTOFREE = &H40000
        BASS_STREAM_DECODE = &H200000
        BASS_STREAM_STATUS = &H800000
    End Enum

    Public Enum BASSFlag
        BASS_DEFAULT = 0
        BASS_STREAM_AUTOFREE = &H40000
        BASS_STREAM_DECODE = &H200000
    End Enum

    Public Enum BASSInit
        BASS_DEVICE_DEFAULT = 0
    End Enum

    Public Enum BASSTag
        BASS_TAG_ICY = 4
        BASS_TAG_META = 5
    End Enum

    Public Enum BASSSync
        BASS_SYNC_META = 4
    End Enum

    Public Enum BASSStreamFilePosition
        BASS_FILEPOS_CURRENT = 0
        BASS_FILEPOS_DOWNLOAD = 1
        BASS_FILEPOS_END = 2
    End Enum

    Public Enum BASSErrorCode
        BASS_OK = 0
        BASS_ERROR_FILEOPEN = 2
        BASS_ERROR_HANDLE = 5
        BASS_ERROR_POSITION = 7
        BASS_ERROR_INIT = 8
        BASS_ERROR_ALREADY = 14
        BASS_ERROR_ILLPARAM = 20
        BASS_ERROR_NOTAVAIL = 37
        BASS_ERROR_DECODE = 38
        BASS_ERROR_FILEFORM = 41
        BASS_ERROR_ENDED = 45
    End Enum

    Public Delegate Sub SYNCPROC(ByVal handle As Integer, ByVal channel As Integer, ByVal data As Integer, ByVal user As Integer)
    Public Delegate Sub DOWNLOADPROC(ByVal buffer As IntPtr, ByVal length As Integer, ByVal user As Integer)

    Public Class BASS_CHANNELINFO
        Public freq As Integer
        Public chans As Integer
        Public origres As Integer
        ' The format the PCM came from, e.g. "WAV" or "MP3".
        Public [ctype] As String
    End Class

    Public NotInheritable Class BassNet
        ' Accepted as a call; it unlocks nothing and nothing asks for it.
        Public Shared Sub Registration(ByVal email As String, ByVal key As String)
        End Sub
    End Class

    Public NotInheritable Class Bass
        Friend Shared Inited As Boolean
        Friend Shared LastError As BASSErrorCode
        Friend Shared ReadOnly Channels As New Dictionary(Of Integer, Channel)
        Private Shared NextHandle As Integer = &H10000
        Private Shared Volume As Single = 1
        Private Shared ReadOnly Config As New Dictionary(Of Integer, Integer)
        Private Shared CpuWhen As DateTime = DateTime.UtcNow
        Private Shared CpuUsed As TimeSpan = Process.GetCurrentProcess().TotalProcessorTime

        Friend Shared Function Fail(ByVal code As BASSErrorCode) As Integer
            LastError = code
            Return 0
        End Function

        Friend Shared Function Failed(ByVal code As BASSErrorCode) As Boolean
            LastError = code
            Return False
        End Function

        Friend Shared Function AddChannel(ByVal c As Channel) As Integer
            SyncLock Channels
                NextHandle += 1
                c.Handle = NextHandle
                Channels(NextHandle) = c
            End SyncLock
            LastError = BASSErrorCode.BASS_OK
            Return c.Handle
        End Function

        ' The channel behind a handle, or Nothing (error code set) when it is not (or no longer) there.
        Friend Shared Function GetChannel(ByVal handle As Integer) As Channel
            Dim c As Channel = Nothing
            SyncLock Channels
                Channels.TryGetValue(handle, c)
            End SyncLock
            If c IsNot Nothing Then c.Update()
            If c Is Nothing OrElse c.Freed Then
                LastError = BASSErrorCode.BASS_ERROR_HANDLE
                Return Nothing
            End If
            LastError = BASSErrorCode.BASS_OK
            Return c
        End Function

        Private Shared Function All() As List(Of Channel)
            SyncLock Channels
                Return Channels.Values.ToList()
            End SyncLock
        End Function

        ''' <summary>
        ''' All five arguments are ignored, so the first call always succeeds; BASS itself can fail
        ''' on a missing or bad device.
        ''' </summary>
        Public Shared Function BASS_Init(ByVal device As Integer, ByVal freq As Integer, ByVal flags As Integer, ByVal win As IntPtr, ByVal clsid As Object) As Boolean
            If Inited Then Return Failed(BASSErrorCode.BASS_ERROR_ALREADY)
            Inited = True
            LastError = BASSErrorCode.BASS_OK
            Return True
        End Function

        Public Shared Function BASS_Free() As Boolean
            If Not Inited Then Return Failed(BASSErrorCode.BASS_ERROR_INIT)
            For Each c In All()
                c.Free()
            Next
            Inited = False
            LastError = BASSErrorCode.BASS_OK
            Return True
        End Function

        ' Stops the output: every playing channel stops.
        Public Shared Function BASS_Stop() As Boolean
            If Not Inited Then Return Failed(BASSErrorCode.BASS_ERROR_INIT)
            For Each c In All()
                If Not c.IsDecode Then c.Halt(BASSActive.BASS_ACTIVE_STOPPED)
            Next
            Return True
        End Function

        ' Nothing is buffered for a device here.
        Public Shared Function BASS_Update() As Boolean
            Return Inited
        End Function

        ' The share of one processor this process used since the last call, in percent.
        Public Shared Function BASS_GetCPU() As Single
            ' Counts the whole process, whereas BASS reports only its own processing.
            Dim now = DateTime.UtcNow, used = Process.GetCurrentProcess().TotalProcessorTime
            Dim result = If(now > CpuWhen, CSng((used - CpuUsed).TotalMilliseconds * 100 / (now - CpuWhen).TotalMilliseconds), 0)
            CpuWhen = now : CpuUsed = used
            Return result
        End Function

        ' The master volume is kept as given (no device to apply it to).
        Public Shared Function BASS_GetVolume() As Single
            Return Volume
        End Function

        ''' <summary>
        ''' Keeps any value with no range or init check, where BASS would reject a bad value or a
        ''' missing init.
        ''' </summary>
        Public Shared Function BASS_SetVolume(ByVal value As Single) As Boolean
            Volume = value
            Return True
        End Function

        ''' <summary>
        ''' Options are stored, but nothing in this stub reads them, so no setting changes behaviour
        ''' as it would in BASS.
        ''' </summary>
        Public Shared Function BASS_SetConfig(ByVal opt As Integer, ByVal value As Integer) As Boolean
            Config(opt) = value
            Return True
        End Function

        Public Shared Function BASS_ErrorGetCode() As BASSErrorCode
            Return LastError
        End Function

        ' No BASS plug-ins (Windows DLLs) load here: none are found.
        Public Shared Function BASS_PluginLoadDirectory(ByVal dir As String) As Dictionary(Of Integer, String)
            Return New Dictionary(Of Integer, String)
        End Function

        ''' <summary>
        ''' The offset and length arguments are ignored, so the whole file is always loaded; BASS
        ''' can open just part of a file.
        ''' </summary>
        Public Shared Function BASS_StreamCreateFile(ByVal file As String, ByVal offset As Long, ByVal length As Long, ByVal flags As Integer) As Integer
            If Not Inited Then Return Fail(BASSErrorCode.BASS_ERROR_INIT)
            If Not IO.File.Exists(file) Then Return Fail(BASSErrorCode.BASS_ERROR_FILEOPEN)
            Dim c = Channel.FromFile(file, flags)
            If c Is Nothing Then Return Fail(BASSErrorCode.BASS_ERROR_FILEFORM)
            Return AddChannel(c)
        End Function

        ''' <summary>
        ''' The offset argument is never passed on, so it has no effect here.
        ''' </summary>
        Public Shared Function BASS_StreamCreateURL(ByVal url As String, ByVal offset As Integer, ByVal flags As Integer, ByVal proc As DOWNLOADPROC, ByVal user As Integer) As Integer
            If Not Inited Then Return Fail(BASSErrorCode.BASS_ERROR_INIT)
            Dim c = Channel.FromUrl(url, flags, proc, user)
            If c Is Nothing Then Return Fail(BASSErrorCode.BASS_ERROR_FILEOPEN)
            Return AddChannel(c)
        End Function

        Public Shared Function BASS_StreamFree(ByVal handle As Integer) As Boolean
            Dim c = GetChannel(handle)
            If c Is Nothing Then Return False
            c.Free()
            Return True
        End Function

        Public Shared Function BASS_StreamGetFilePosition(ByVal handle As Integer, ByVal mode As BASSStreamFilePosition) As Long
            Dim c = GetChannel(handle)
            If c Is Nothing Then Return -1
            Return c.FilePosition(mode)
        End Function

        Public Shared Function BASS_ChannelPlay(ByVal handle As Integer, ByVal restart As Boolean) As Boolean
            Dim c = GetChannel(handle)
            If c Is Nothing Then Return False
            If c.IsDecode Then Return Failed(BASSErrorCode.BASS_ERROR_DECODE)
            If restart OrElse c.Pos >= c.Length Then c.Pos = 0
            c.Start()
            Return True
        End Function

        Public Shared Function BASS_ChannelPause(ByVal handle As Integer) As Boolean
            Dim c = GetChannel(handle)
            If c Is Nothing Then Return False
            If c.State <> BASSActive.BASS_ACTIVE_PLAYING Then Return Failed(BASSErrorCode.BASS_ERROR_NOTAVAIL)
            c.Halt(BASSActive.BASS_ACTIVE_PAUSED)
            Return True
        End Function

        Public Shared Function BASS_ChannelStop(ByVal handle As Integer) As Boolean
            Dim c = GetChannel(handle)
            If c Is Nothing Then Return False
            If Not c.IsDecode Then c.Halt(BASSActive.BASS_ACTIVE_STOPPED)
            If c.AutoFree Then c.Free()
            Return True
        End Function

        ' A decoding channel is "playing" while data is left; others as played, paused or stopped.
        Public Shared Function BASS_ChannelIsActive(ByVal handle As Integer) As BASSActive
            Dim c = GetChannel(handle)
            If c Is Nothing Then Return BASSActive.BASS_ACTIVE_STOPPED
            If c.IsDecode Then Return If(c.Pos < c.Length, BASSActive.BASS_ACTIVE_PLAYING, BASSActive.BASS_ACTIVE_STOPPED)
            Return c.State
        End Function

        Public Shared Function BASS_ChannelGetLength(ByVal handle As Integer) As Long
            Dim c = GetChannel(handle)
            If c Is Nothing Then Return -1
            If c.Pcm Is Nothing Then Fail(BASSErrorCode.BASS_ERROR_NOTAVAIL) : Return -1
            Return c.Length
        End Function

        Public Shared Function BASS_ChannelGetPosition(ByVal handle As Integer) As Long
            Dim c = GetChannel(handle)
            If c Is Nothing Then Return -1
            Return c.Pos
        End Function

        Public Shared Function BASS_ChannelSetPosition(ByVal handle As Integer, ByVal pos As Long) As Boolean
            Dim c = GetChannel(handle)
            If c Is Nothing Then Return False
            If c.Pcm Is Nothing OrElse pos < 0 OrElse pos > c.Length Then Return Failed(BASSErrorCode.BASS_ERROR_POSITION)
            Dim playing = c.State = BASSActive.BASS_ACTIVE_PLAYING
            c.Pos = pos - pos Mod c.BlockAlign
            If playing Then c.Start()
            Return True
        End Function

        Public Shared Function BASS_ChannelBytes2Seconds(ByVal handle As Integer, ByVal pos As Long) As Double
            Dim c = GetChannel(handle)
            If c Is Nothing OrElse pos < 0 Then Return -1
            Return pos / c.BytesPerSec
        End Function

        Public Shared Function BASS_ChannelSeconds2Bytes(ByVal handle As Integer, ByVal pos As Double) As Long
            Dim c = GetChannel(handle)
            If c Is Nothing Then Return -1
            Dim b = CLng(Math.Floor(pos * c.BytesPerSec))
            Return b - b Mod c.BlockAlign
        End Function

        Public Shared Function BASS_ChannelGetInfo(ByVal handle As Integer, ByVal info As BASS_CHANNELINFO) As Boolean
            Dim c = GetChannel(handle)
            If c Is Nothing Then Return False
            info.freq = c.Freq : info.chans = c.Chans : info.origres = c.OrigRes : info.[ctype] = c.Kind
            Return True
        End Function

        ''' <summary>
        ''' Volume and pan always come back as 100 and 0, whatever was set on the channel.
        ''' </summary>
        Public Shared Function BASS_ChannelGetAttributes(ByVal handle As Integer, ByRef freq As Integer, ByRef volume As Integer, ByRef pan As Integer) As Boolean
            Dim c = GetChannel(handle)
            If c Is Nothing Then Return False
            freq = c.Freq : volume = 100 : pan = 0
            Return True
        End Function

        ' Peak levels of the last 20 ms before the position: left in the low word, right in the high word.
        Public Shared Function BASS_ChannelGetLevel(ByVal handle As Integer) As Integer
            Dim c = GetChannel(handle)
            If c Is Nothing Then Return -1
            ' A channel that is not playing gives 0 with no error, where BASS returns -1 and sets
            ' an error code.
            If c.Pcm Is Nothing OrElse (Not c.IsDecode AndAlso c.State <> BASSActive.BASS_ACTIVE_PLAYING) Then Return 0
            Dim left = 0, right = 0
            Dim start = Math.Max(0, c.Pos - c.BytesPerSec \ 50)
            start -= start Mod c.BlockAlign
            For i As Long = start To c.Pos - c.BlockAlign Step c.BlockAlign
                left = Math.Max(left, Math.Abs(CInt(BitConverter.ToInt16(c.Pcm, CInt(i)))))
                right = Math.Max(right, Math.Abs(CInt(BitConverter.ToInt16(c.Pcm, CInt(i + If(c.Chans > 1, 2, 0))))))
            Next
            Return (right << 16) Or left
        End Function

        ' 16-bit sample data from the position; a decoding channel moves on by what it returns.
        Public Shared Function BASS_ChannelGetData(ByVal handle As Integer, ByVal buffer As Short(), ByVal length As Integer) As Integer
            ' The length is taken only as a byte count; BASS reads flag bits in it, such as FFT
            ' requests, which this stub ignores.
            Dim data = ReadData(handle, length)
            If data Is Nothing Then Return -1
            System.Buffer.BlockCopy(data, 0, buffer, 0, data.Length)
            Return data.Length
        End Function

        ' The callers pass the first element of their array; the data fills the array from there.
        Public Shared Function BASS_ChannelGetData(ByVal handle As Integer, ByRef buffer As Short, ByVal length As Integer) As Integer
            Dim data = ReadData(handle, length)
            If data Is Nothing Then Return -1
            If data.Length > 0 Then CopyToShort(buffer, data, data.Length)
            Return data.Length
        End Function

        Public Shared Function BASS_ChannelGetData(ByVal handle As Integer, ByRef buffer As Byte, ByVal length As Integer) As Integer
            Dim data = ReadData(handle, length)
            If data Is Nothing Then Return -1
            If data.Length > 0 Then CopyToByte(buffer, data, data.Length)
            Return data.Length
        End Function

        Private Shared Function ReadData(ByVal handle As Integer, ByVal length As Integer) As Byte()
            Dim c = GetChannel(handle)
            If c Is Nothing Then Return Nothing
            If c.Pcm Is Nothing Then Fail(BASSErrorCode.BASS_ERROR_NOTAVAIL) : Return Nothing
            Dim n = CInt(Math.Min(length - length Mod c.BlockAlign, c.Length - c.Pos))
            If n <= 0 AndAlso c.Pos >= c.Length Then Fail(BASSErrorCode.BASS_ERROR_ENDED) : Return Nothing
            Dim data(n - 1) As Byte
            Array.Copy(c.Pcm, c.Pos, data, 0, n)
            If c.IsDecode Then c.Pos += n
            If c.Encoder IsNot Nothing Then c.Encoder.StandardInput.BaseStream.Write(data, 0, n)
            Return data
        End Function

        Private Delegate Sub CopyShortProc(ByRef dst As Short, ByVal src As Byte(), ByVal count As Integer)
        Private Delegate Sub CopyByteProc(ByRef dst As Byte, ByVal src As Byte(), ByVal count As Integer)
        Private Shared ReadOnly CopyToShort As CopyShortProc = MakeCopy(GetType(Short), GetType(CopyShortProc))
        Private Shared ReadOnly CopyToByte As CopyByteProc = MakeCopy(GetType(Byte), GetType(CopyByteProc))

        ' A block copy to a by-reference array element (what "buffer(0)" hands over).
        Private Shared Function MakeCopy(ByVal element As Type, ByVal proc As Type) As [Delegate]
            Dim m As New Reflection.Emit.DynamicMethod("copy", Nothing, {element.MakeByRefType(), GetType(Byte()), GetType(Integer)}, GetType(Bass).Module)
            Dim il = m.GetILGenerator()
            il.Emit(Reflection.Emit.OpCodes.Ldarg_0)
            il.Emit(Reflection.Emit.OpCodes.Ldarg_1)
            il.Emit(Reflection.Emit.OpCodes.Ldc_I4_0)
            il.Emit(Reflection.Emit.OpCodes.Ldelema, GetType(Byte))
            il.Emit(Reflection.Emit.OpCodes.Ldarg_2)
            il.Emit(Reflection.Emit.OpCodes.Cpblk)
            il.Emit(Reflection.Emit.OpCodes.Ret)
            Return m.CreateDelegate(proc)
        End Function

        ' The tags come as an address in Utils' tag memory (0 when there are none).
        Public Shared Function BASS_ChannelGetTags(ByVal handle As Integer, ByVal tags As BASSTag) As Integer
            Dim c = GetChannel(handle)
            If c Is Nothing Then Return 0
            SyncLock c
                If tags = BASSTag.BASS_TAG_ICY AndAlso c.Icy IsNot Nothing Then Return Utils.Store(c.Icy)
                If tags = BASSTag.BASS_TAG_META AndAlso c.Meta IsNot Nothing Then Return Utils.Store({c.Meta})
            End SyncLock
            Return Fail(BASSErrorCode.BASS_ERROR_NOTAVAIL)
        End Function

        ''' <summary>
        ''' The sync type and param are ignored, so every proc joins one list. The returned handle
        ''' is just the list's new count.
        ''' </summary>
        Public Shared Function BASS_ChannelSetSync(ByVal handle As Integer, ByVal type As BASSSync, ByVal param As Long, ByVal proc As SYNCPROC, ByVal user As Integer) As Integer
            Dim c = GetChannel(handle)
            If c Is Nothing Then Return 0
            SyncLock c
                c.Syncs.Add(New KeyValuePair(Of SYNCPROC, Integer)(proc, user))
                Return c.Syncs.Count
            End SyncLock
        End Function
    End Class

    Public NotInheritable Class Utils
        ' The formats BASS itself reads, without plug-ins.
        Friend Shared ReadOnly BuiltIn As String() = {"*.mp3", "*.mp2", "*.mp1", "*.ogg", "*.wav", "*.aif", "*.aiff"}
        Private Shared ReadOnly TagMemory As New List(Of Byte) From {0}

        ' Keeps strings as a run of null-terminated ANSI strings ended by an empty one; returns its address.
        Friend Shared Function Store(ByVal lines As IEnumerable(Of String)) As Integer
            SyncLock TagMemory
                Dim address = TagMemory.Count
                For Each s In lines
                    TagMemory.AddRange(Text.Encoding.Default.GetBytes(s))
                    TagMemory.Add(0)
                Next
                TagMemory.Add(0)
                Return address
            End SyncLock
        End Function

        Public Shared Function IntPtrAsStringAnsi(ByVal address As Integer) As String
            SyncLock TagMemory
                Dim e = TagMemory.IndexOf(0, address)
                Return Text.Encoding.Default.GetString(TagMemory.GetRange(address, e - address).ToArray())
            End SyncLock
        End Function

        ' Seconds as minutes and seconds ("MMSS" gives 03:07).
        Public Shared Function FixTimespan(ByVal seconds As Double, ByVal format As String) As String
            ' The format argument is never read, so the result is always minutes and seconds, even
            ' past an hour (3700 seconds gives 61:40).
            Dim s = CLng(Math.Floor(Math.Max(0, seconds)))
            Return String.Format("{0:00}:{1:00}", s \ 60, s Mod 60)
        End Function

        Public Shared Function BASSAddOnGetSupportedFileFilter(ByVal plugins As Dictionary(Of Integer, String), ByVal allText As String) As String
            Return allText & "|" & String.Join(";", Patterns(plugins))
        End Function

        Public Shared Function BASSAddOnIsFileSupported(ByVal plugins As Dictionary(Of Integer, String), ByVal file As String) As Boolean
            Return Patterns(plugins).Contains("*" & LCase(IO.Path.GetExtension(file)))
        End Function

        Private Shared Function Patterns(ByVal plugins As Dictionary(Of Integer, String)) As List(Of String)
            Dim all = BuiltIn.ToList()
            If plugins IsNot Nothing Then all.AddRange(plugins.Values.SelectMany(Function(f) LCase(f).Split(";"c)))
            Return all
        End Function
    End Class

End Namespace
