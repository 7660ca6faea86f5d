' Decodes one audio file and writes the decoded audio to an output path, choosing the decoder by
' file extension. initDecoder stores both paths in the public fields and then calls Decode, which
' reads those fields. Most formats open as BASS decode streams and are copied into a WaveWriter.
' The .pac, .shn, .als, .rka and .tak formats go to the Decoder* helpers, where the native codec
' library or an external tool writes the output path itself. DecodeCLI and
' GetDecoderSupportedFormats are not called on that path.
Imports System.IO
Imports System.Text
Imports Un4seen.Bass
Imports Un4seen.Bass.AddOn.Cd
Imports Un4seen.Bass.AddOn.Enc
Imports Un4seen.Bass.Misc
Imports Un4seen.Bass.AddOn.Cue
Namespace AddIns.landezo.net
''' <summary>
''' InputFileName and OutputFileName are the only state, and every decoder method reads them instead
''' of relying on its own argument.
''' </summary>
Public Class clsDecoder
    Public InputFileName As String
    Public OutputFileName As String
    ''' <summary>
    ''' Registers BASS.NET before any stream is created, stores both paths so Decode can read them,
    ''' and returns Decode's result.
    ''' </summary>
    Public Function initDecoder(ByVal strsFile As String, ByVal strdFile As String) As Boolean
        Un4seen.Bass.BassNet.Registration("registration@mail.example", "YOUR-REGISTRATION-KEY")
        Dim objFile As FileInfo = My.Computer.FileSystem.GetFileInfo(strsFile)
        InputFileName = strsFile
        OutputFileName = strdFile
        Return Decode()
    End Function
    ''' <summary>
    ''' The argument is overwritten with OutputFileName, so the output path always comes from the
    ''' instance. Returns True only when the library reports success.
    ''' </summary>
    Public Function DecoderLPAC(ByVal strTempFile As String) As Boolean


        ' If the native call throws, execution resumes with retVal still at deDecodingFailed, so
        ' the method returns False instead of raising.
        On Error Resume Next
        Dim retVal As lpacDecoderReturn
        strTempFile = OutputFileName
        retVal = lpacDecoderReturn.deDecodingFailed
        retVal = modLPAC.DecodePacFile_dll(InputFileName, strTempFile)
        Select Case retVal
            Case lpacDecoderReturn.deCRCFaild

            Case lpacDecoderReturn.deDecoderConstructionFaild

            Case lpacDecoderReturn.deDecodingFailed

            Case lpacDecoderReturn.deSuccessfull

            Case lpacDecoderReturn.deFileOpenFailed

        End Select
        Return retVal = lpacDecoderReturn.deSuccessfull
    End Function
    Public Function DecoderSHN(ByVal strTempFile As String) As Boolean
        ' On Error GoTo 0 turns error handling off, so a failure in Shell, such as a missing tool,
        ' raises to the caller instead of being ignored.
        On Error GoTo 0
        Dim strCMD As String = My.Application.Info.DirectoryPath & "\Encoder\Shortn32.exe -x "
        strTempFile = OutputFileName
        strCMD = strCMD & """" & InputFileName & """" & " " & """" & strTempFile & """"
        ' Shell with Wait set to True blocks until the tool exits, so the output is finished
        ' before Decode moves on to cleanup.
        Shell(strCMD, vbHide, True)
        Return True
    End Function
    Public Function DecoderTAK(ByVal strTempFile As String) As Boolean

        Dim strCMD As String = My.Application.Info.DirectoryPath & "\Encoder\takc.exe "
        strTempFile = OutputFileName
        ' Switches come before the paths, and each path is wrapped in quotes so that a path
        ' containing spaces stays a single argument.
        strCMD = strCMD & "-d -wm0 " & """" & InputFileName & """" & " " & """" & strTempFile & """"
        Shell(strCMD, vbHide, True)
        Return True
    End Function
    Public Function DecoderALS(ByVal strTempFile As String) As Boolean

        Dim strCMD As String = My.Application.Info.DirectoryPath & "\Encoder\mp4als.exe "
        strTempFile = OutputFileName
        strCMD = strCMD & "-x " & """" & InputFileName & """" & " " & """" & strTempFile & """"
        Shell(strCMD, vbHide, True)
        Return True
    End Function
    Public Function DecoderRKA(ByVal strTempFile As String) As Boolean

        Dim strCMD As String = My.Application.Info.DirectoryPath & "\Encoder\rkau.exe "
        strTempFile = OutputFileName
        ' This tool gets no switch, so the command is just the executable followed by the two
        ' quoted paths.
        strCMD = strCMD & " " & """" & InputFileName & """" & " " & """" & strTempFile & """"
        Shell(strCMD, vbHide, True)
        Return True
    End Function
    Public Function Decode() As Boolean
        Dim strFileType As String = ""
        Dim chan As Integer
        Dim buffer() As Short
        Dim len As Integer
        Dim wf As WaveWriter
        Dim tempFile As String = ""
        Dim objFile As FileInfo = My.Computer.FileSystem.GetFileInfo(InputFileName)
        ' Lowercasing lets .MP3 and .mp3 reach the same Select Case branch; Extension includes the
        ' leading dot.
        strFileType = LCase(objFile.Extension)
        Dim FileLen As Long
        If Not objFile.Exists Then Return False ' moved or deleted since it was listed: Length would throw
        FileLen = objFile.Length
        ' init Output Device = -1 (default device)
        'Init BassDevice
        Dim freq As Integer = 44100 ' default samplerate
        ' Device -1 picks the default output device at 44100 Hz; BASS must be initialized before a
        ' stream is created, and every exit after a successful init frees it.
        Dim result As Boolean = Bass.BASS_Init(-1, freq, BASSInit.BASS_DEVICE_DEFAULT, IntPtr.Zero, Nothing)
        If Not result Then
            '' init failed
            Return False
        End If

        '' Get Temp File Name
        tempFile = OutputFileName

        '' Now the decoding itself
        Select Case strFileType
            Case ".mp3", ".mp2", ".mp1", ".wav", ".aiff", ".ogg"
                '' requires call to BassRegistration()
                chan = Bass.BASS_StreamCreateFile(InputFileName, 0, 0, BASSFlag.BASS_STREAM_DECODE)
            Case ".flac"
                chan = Un4seen.Bass.AddOn.Flac.BassFlac.BASS_FLAC_StreamCreateFile(InputFileName, 0, 0, BASSFlag.BASS_STREAM_DECODE)
            Case ".mpc", ".mpp", ".mp+"
                chan = Un4seen.Bass.AddOn.Mpc.BassMpc.BASS_MPC_StreamCreateFile(InputFileName, 0, 0, BASSFlag.BASS_STREAM_DECODE)
            Case ".ofr", ".ofs"
                chan = Un4seen.Bass.AddOn.Ofr.BassOfr.BASS_OFR_StreamCreateFile(InputFileName, 0, 0, BASSFlag.BASS_STREAM_DECODE)
            Case ".tta" ' v1.0+
                chan = Un4seen.Bass.AddOn.Tta.BassTta.BASS_TTA_StreamCreateFile(InputFileName, 0, 0, BASSFlag.BASS_STREAM_DECODE)
            Case ".wv" ' v1.0+
                chan = Un4seen.Bass.AddOn.Wv.BassWv.BASS_WV_StreamCreateFile(InputFileName, 0, 0, BASSFlag.BASS_STREAM_DECODE)
            Case ".mp4", ".aac", ".m4a", ".mov"
                chan = Un4seen.Bass.AddOn.Aac.BassAac.BASS_AAC_StreamCreateFile(InputFileName, 0, 0, BASSFlag.BASS_STREAM_DECODE)
            Case ".ape", ".apl"
                chan = Un4seen.Bass.AddOn.Ape.BassApe.BASS_APE_StreamCreateFile(InputFileName, 0, 0, BASSFlag.BASS_STREAM_DECODE)
            Case ".wma", ".wmv"
                chan = Un4seen.Bass.AddOn.Wma.BassWma.BASS_WMA_StreamCreateFile(InputFileName, 0, 0, BASSFlag.BASS_STREAM_DECODE)
            Case ".spx"
                chan = Un4seen.Bass.AddOn.Spx.BassSpx.BASS_SPX_StreamCreateFile(InputFileName, 0, 0, BASSFlag.BASS_STREAM_DECODE)
            Case ".cda"
                chan = Un4seen.Bass.AddOn.Cd.BassCd.BASS_CD_StreamCreateFile(InputFileName, BASSFlag.BASS_STREAM_DECODE)
            ' External-tool formats write straight to tempFile and skip the BASS read/write loop.
            ' Only the .pac result is checked.
            Case ".pac"
                If Not DecoderLPAC(tempFile) Then GoTo err
                GoTo skip
            Case ".shn"
                DecoderSHN(tempFile)
                GoTo skip
            Case ".als"
                DecoderALS(tempFile)
                GoTo skip
            Case ".rka"
                DecoderRKA(tempFile)
                GoTo skip
            Case ".tak"
                DecoderTAK(tempFile)
                GoTo skip
        End Select
        ' An extension that matches no case leaves chan at its default 0, as does a failed stream
        ' open, so both end at err and return False.
        If chan = 0 Then GoTo err

        '' as a example, create a Wave Writing file
        wf = New WaveWriter(tempFile, chan, True) ' you could set another samplerate here
        ' BASS_ChannelGetData takes its length in bytes, so a request of 32768 bytes fills 16384
        ' of these 16-bit samples, which fits easily in the 32769-element array.
        buffer = New Short(32768) {}
        ' A decode stream reports playing until its data is exhausted, so the loop reads to the
        ' end of input; a zero or negative length writes nothing.
        Do While Bass.BASS_ChannelIsActive(chan) = BASSActive.BASS_ACTIVE_PLAYING
            len = Bass.BASS_ChannelGetData(chan, buffer, 32768)
            If len > 0 Then wf.Write(buffer, len)
        Loop
        wf.Close()
        Bass.BASS_StreamFree(chan)
        Bass.BASS_Free()
skip:
        ' Both the BASS path and the external-tool branches arrive here, so any error from the
        ' second BASS_Free is passed over.
        On Error Resume Next
        Bass.BASS_Free()
        OutputFileName = tempFile
        Return True
err:
        Bass.BASS_Free()
        Return False
    End Function
    ''' <summary>
    ''' Runs an external tool in decode-to-PCM mode on the stored paths and waits for it to exit; no
    ''' extension in Decode leads here.
    ''' </summary>
    Public Function DecodeCLI(ByVal strTempFile As String) As Boolean

        Dim strCMD As String = My.Application.Info.DirectoryPath & "\Encoder\gxSpeechEnc.exe "
        strTempFile = OutputFileName
        ' Paths go into one comma-separated argument, quoted as a whole.
        strCMD = strCMD & """" & "D,PCM," & InputFileName & "," & strTempFile & ",0,0,0,0,0)" & """"
        Shell(strCMD, vbHide, True)
        Return True
    End Function
    Public Function GetDecoderSupportedFormats() As String
        ' Returns one comma-separated string of dotted extensions, split across two statements
        ' only for length.
        Dim strExtensions As String = ".mp3,.mp2,.mp1,.wav,.aiff,.ogg,.flac,.mpc,.mpp,.mp+,.ofr,.ofs,.tta,.wv,.mp4,.aac,.m4a,.mov"
        strExtensions = strExtensions & ",.ape,.apl,.spx,.la,.cda,.shn,.pac,.als,.rka,.tak"
        Return strExtensions
    End Function

    ' Declare the progress event.
    Event Progress(ByVal intProgress As Integer)
End Class
End Namespace
