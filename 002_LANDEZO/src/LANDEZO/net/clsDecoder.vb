' Converts the audio file named by InputFileName into a WAV file in the configured temp folder and
' stores the resulting path in OutputFileName. initDecoder runs Decode with the main window's GUI
' disabled. Decode first initialises BASS at the file's sample rate. It then picks a target name
' through createOutputFileName, or through createOutputFileNameCD for CD tracks. Next it either
' opens a BASS decode stream, falling back to Winamp input plugins, and copies it through a
' WaveWriter, or it hands the file to one of the Decoder* methods, which run an external tool or a
' DLL call. All paths read the shared InputFileName field and report progress and log lines
' through Main.
Imports System.IO

Namespace LANDEZO.net
''' <summary>
''' Zuständig für Dekodierung von Dateien.
''' </summary>
Public Class clsDecoder
    ''' <summary>
    ''' Must be set before initDecoder or Decode is called; every decoding path reads it.
    ''' </summary>
    Public InputFileName As String
    ''' <summary>
    ''' Decode assigns this just before its final Return True, so its early False returns leave the
    ''' previous value in place.
    ''' </summary>
    Public OutputFileName As String

    ''' <summary>
    ''' Liefert die Errorinformationen.
    ''' </summary>
    ''' <returns>True:Erfolgreich False:Fehler</returns>
    Public Function initDecoder() As Boolean
        Dim DecoderReturn As Boolean
        Dim fil As IO.FileInfo
        fil = My.Computer.FileSystem.GetFileInfo(InputFileName)
        ' The GUI stays disabled for the whole Decode call, although the Decoder* methods
        ' re-enable it themselves when their tool finishes; the result passed back is Decode's own
        ' True/False.
        Main.ActivateGUI(False)
        DecoderReturn = Me.Decode()
        Main.ActivateGUI(True)
        Return (DecoderReturn)
    End Function

    ''' <summary>
    ''' The argument is overwritten at once with createOutputFileName(InputFileName), so the DLL
    ''' writes to that name. Each listed lpacDecoderReturn value produces one log line. True is
    ''' returned whatever the result, and On Error Resume Next lets execution continue past any
    ''' runtime error.
    ''' </summary>
    Public Function DecoderLPAC(ByVal strTempFile As String) As Boolean
        'dekodiert das File mit LPAC
        'strTempFile=Ziel Name

        On Error Resume Next
        ' If the DLL call raises an error, the assignment is skipped under Resume Next, so this
        ' default makes "Decoding Failed." the message that gets logged.
        Dim decoderResult As lpacDecoderReturn = lpacDecoderReturn.deDecodingFailed
        strTempFile = Me.createOutputFileName(Me.InputFileName)
        Main.SetEvent("Decode: " & Me.InputFileName & " to : " & strTempFile, 1)
        Main.Update()
        Main.ActivateGUI(False)
        decoderResult = DecodePacFile_dll(Me.InputFileName, strTempFile)

        Select Case decoderResult
            Case lpacDecoderReturn.deCRCFaild
                Main.SetEvent("Decoder CRC Failed.", 1)
            Case lpacDecoderReturn.deDecoderConstructionFaild
                Main.SetEvent("Decoder Construction Failed.", 1)
            Case lpacDecoderReturn.deDecodingFailed
                Main.SetEvent("Decoding Failed.", 1)
            Case lpacDecoderReturn.deFileOpenFailed
                Main.SetEvent("File Open Failed.", 1)
            Case lpacDecoderReturn.deSuccessfull
                Main.SetEvent("Decoding done.", 1)
        End Select
        Main.ActivateGUI(True)
        Main.Update()
        Return True
    End Function

    ''' <summary>
    ''' Builds the command line from the Shortn32.exe path, including its trailing " -x ", followed
    ''' by the quoted input and output names, and runs it hidden. Shell with Wait True and Timeout
    ''' -1 blocks until the process exits, so Decode only continues once the tool has finished. The
    ''' tool's exit status is not read, and the method returns True.
    ''' </summary>
    Public Function DecoderSHN(ByVal strTempFile As String) As Boolean
        'dekodiert .shn
        'strTempFile=Ziel Name

        On Error GoTo 0
        Const SHN As String = "\Encoder\Shortn32.exe -x "
        Dim SHNPath As String = My.Application.Info.DirectoryPath & SHN
        strTempFile = Me.createOutputFileName(Me.InputFileName)
        'Kommando Zeile
        Dim strCommando As String
        'baut Kommandozeile zusammen
        strCommando = SHNPath & """" & Me.InputFileName & """ """ & strTempFile & """"
        Main.SetEvent("Decode: " & Me.InputFileName & " to : " & strTempFile, 1)
        Main.SetEvent(strCommando, 1)
        Main.Update()
        Main.ActivateGUI(False)
        Shell(strCommando, AppWinStyle.Hide, True, -1)
        Main.ActivateGUI(True)
        Main.Update()
        Return True
    End Function

    Public Function DecoderTAK(ByVal strTempFile As String) As Boolean
        'dekodiert TAK
        'strTempFile=Ziel Name

        Const TAK As String = "\Encoder\takc.exe "
        Dim TAKPath As String = My.Application.Info.DirectoryPath & TAK
        strTempFile = Me.createOutputFileName(Me.InputFileName)
        'Kommando Zeile
        Dim strCommando As String 'baut Kommandozeile zusammen
        ' TAK_Save chooses between -wm1 and -wm0; the rest of the command line is identical in
        ' both branches.
        If My.Settings.TAK_Save Then
            strCommando = TAKPath & "-d -wm1" & " """ & Me.InputFileName & """ """ & strTempFile & """"
        Else
            strCommando = TAKPath & "-d -wm0" & " """ & Me.InputFileName & """ """ & strTempFile & """"
        End If

        Main.SetEvent("Decode: " & Me.InputFileName & " to : " & strTempFile, 1)
        Main.SetEvent(strCommando, 1)
        Main.Update()
        Main.ActivateGUI(False)
        Shell(strCommando, AppWinStyle.Hide, True, -1)
        Main.ActivateGUI(True)
        Main.Update()
        Return True
    End Function

    Public Function DecoderALS(ByVal strTempFile As String) As Boolean
        'dekodiert .als
        'strTempFile=Ziel Name

        Const ALS As String = "\Encoder\mp4als.exe "
        Dim ALSPath As String = My.Application.Info.DirectoryPath & ALS
        strTempFile = Me.createOutputFileName(Me.InputFileName)
        'Kommando Zeile
        Dim strCommando As String 'baut Kommandozeile zusammen
        ' The -x switch follows the trailing space of the exe path, and then come the quoted input
        ' and output names.
        strCommando = ALSPath & "-x" & " """ & Me.InputFileName & """ """ & strTempFile & """"
        Main.SetEvent("Decode: " & Me.InputFileName & " to : " & strTempFile, 1)
        Main.SetEvent(strCommando, 1)
        Main.Update()
        Main.ActivateGUI(False)
        Shell(strCommando, AppWinStyle.Hide, True, -1)
        Main.ActivateGUI(True)
        Main.Update()
        Return True
    End Function

    Public Function DecoderRKA(ByVal strTempFile As String) As Boolean
        'dekodiert .rka
        'strTempFile=Ziel Name

        Const RKA As String = "\Encoder\rkau.exe "
        ' The constant already ends in a space and another is added before the quoted input, so
        ' two spaces separate the exe from its arguments; no switch is passed.
        Dim RKAPath As String = My.Application.Info.DirectoryPath & RKA
        strTempFile = Me.createOutputFileName(Me.InputFileName)
        'Kommando Zeile
        Dim strCommando As String
        'baut Kommandozeile zusammen
        strCommando = RKAPath & " " & """" & Me.InputFileName & """ """ & strTempFile & """"
        Main.SetEvent("Decode: " & Me.InputFileName & " to : " & strTempFile, 1)
        Main.SetEvent(strCommando, 1)
        Main.Update()
        Main.ActivateGUI(False)
        Shell(strCommando, AppWinStyle.Hide, True, -1)
        Main.ActivateGUI(True)
        Main.Update()
        Return True
    End Function

    ''' <summary>
    ''' Returns "" when no list row's text equals the file name without its path. When several rows
    ''' match, the last one wins; a row without CD info ends the search.
    ''' </summary>
    Public Function createOutputFileNameCD(ByVal strInputFilename As String, ByVal strParameter As String) As String
        'Setzt Input File name in Output Filename um

        Dim strName As String = ""
        Dim intSuchen As Integer
        Dim fil As IO.FileInfo
        Dim strArtist As String = ""
        Dim strAlbum As String = ""
        Dim strTitle As String = ""
        Dim strTrack As String = ""
        Dim strYear As String = ""
        fil = My.Computer.FileSystem.GetFileInfo(strInputFilename)
        Dim strFileName As String = fil.Name
        Dim strEndung As String = fil.Extension
        With Main.lView
            For intSuchen = 0 To .Items.Count - 1
                If .Items.Item(intSuchen).Text = strFileName Then
                    ' SubItems 8 to 12 hold title, artist, album, track and year; an empty title
                    ' column counts as no CD info.
                    If .Items.Item(intSuchen).SubItems(8).Text = "" Then
                        'kein CD Info da create Default
                        strName = createOutputFileName(strInputFilename)
                        Exit For ' the default name is already whole
                    Else
                        strTitle = .Items.Item(intSuchen).SubItems(8).Text
                        strArtist = .Items.Item(intSuchen).SubItems(9).Text
                        strAlbum = .Items.Item(intSuchen).SubItems(10).Text
                        strTrack = .Items.Item(intSuchen).SubItems(11).Text
                        Dim Trackformat As String = My.Settings.Grabber_TrackFormat
                        If Trackformat = "# - 1, 2 .... 11, 12" Then
                            ' "#" drops leading zeros from the track text and "0#" pads it to two
                            ' digits, so "5" becomes "05"; any other setting leaves the text as
                            ' read.
                            strTrack = Microsoft.VisualBasic.Compatibility.VB6.Support.Format(strTrack, "#")
                        ElseIf Trackformat = "## - 01, 02 ... 11, 12" Then
                            strTrack = Microsoft.VisualBasic.Compatibility.VB6.Support.Format(strTrack, "0#")
                        ElseIf Trackformat = "### - 001, 002 ... 011, 012" Then
                            strTrack = Microsoft.VisualBasic.Compatibility.VB6.Support.Format(strTrack, "0##")
                        End If
                        strYear = .Items.Item(intSuchen).SubItems(12).Text
                    End If

                    ' The parameter must match one of these strings exactly, including the double
                    ' space in the Year pattern that Decode passes through; an unlisted value
                    ' builds no name for this row.
                    Select Case strParameter
                        Case "<Artist - Title>"
                            strName = strArtist & " - " & strTitle & ".wav"
                        Case "<Track - Artist - Title>"
                            strName = strTrack & " - " & strArtist & " - " & strTitle & ".wav"
                        Case "<Track - Album - Artist - Title>"
                            strName = strTrack & " - " & strAlbum & " - " & strArtist & " - " & strTitle & ".wav"
                        Case "<Year - Track - Album - Artist  - Title>"
                            strName = strYear & " - " & strTrack & " - " & strAlbum & " - " & strArtist & " - " & strTitle & ".wav"
                        Case "<Track - Title>"
                            strName = strTrack & " - " & strTitle & ".wav"
                    End Select

                    ' A drive root such as "C:\" is 3 characters and already ends in a backslash,
                    ' so the name is appended directly; longer paths get a separator, for example
                    ' "D:\Temp" + "\" + "05 - Artist - Title.wav".
                    If Len(My.Settings.tempDir) > 3 Then
                        strName = My.Settings.tempDir & "\" & strName
                    Else
                        strName = My.Settings.tempDir & strName
                    End If
                End If
            Next
        End With

        Return strName

    End Function

    ''' <summary>
    ''' Dekodiert nach wav.
    ''' </summary>
    ''' <returns>True=Erfolgreich; False=Fehler</returns>
    Public Function Decode() As Boolean
        ' The upper bound of 32768 gives 32769 Shorts; each read asks for 32768 bytes, which is
        ' 16384 16-bit samples, so a read never fills more than half the array.
        Dim ret16(32768) As Short
        Dim writer As Un4seen.Bass.Misc.WaveWriter
        Dim len As Integer ' number of bytes to read
        Dim i As Integer, WaPlugHandle As Integer
        Dim strExtension As String = ""
        Dim fil As IO.FileInfo
        Dim INT_FilesSize As Long
        Dim handle As Integer
        Dim strOutputFileName As String = ""
        fil = My.Computer.FileSystem.GetFileInfo(InputFileName)
        strExtension = LCase(fil.Extension)
        INT_FilesSize = fil.Length
        Main.Au.AUDIOAnalyzeFile(InputFileName)
        ' The analysed sample rate has its commas removed before CInt, so a value rendered as
        ' "44,100" becomes 44100; a result of zero falls back to 44100, and CD tracks always use
        ' 44100.
        i = CInt(Replace(CStr(Main.Au.AUDIOGetSampleRate()), ",", ""))
        If i = 0 Then
            i = 44100
        End If
        If strExtension = ".cda" Then
            i = 44100
        End If
        ' BASS must be initialised on the configured device before any stream can be created; if
        ' that fails, the method returns False and OutputFileName is left unchanged.
        If Un4seen.Bass.Bass.BASS_Init(My.Settings.AudioDevice, i, Un4seen.Bass.BASSInit.BASS_DEVICE_DEFAULT, 0, Nothing) = False Then
            Main.InfoStrip.Text = "Error init device."
            Return False
        End If
        If strExtension <> ".cda" Then
            strOutputFileName = Me.createOutputFileName(Me.InputFileName)
        Else
            ' For CD tracks the grabber filename setting chooses the naming: "<As on CD>" and
            ' unknown settings use the plain name, and the three listed patterns go to
            ' createOutputFileNameCD.
            Select Case My.Settings.Grabber_FilenameFormat
                Case "<As on CD>"
                    strOutputFileName = Me.createOutputFileName(Me.InputFileName)
                Case "<Track - Artist - Title>"
                    strOutputFileName = Me.createOutputFileNameCD(Me.InputFileName, My.Settings.Grabber_FilenameFormat)
                Case "<Track - Album - Artist - Title>"
                    strOutputFileName = Me.createOutputFileNameCD(Me.InputFileName, My.Settings.Grabber_FilenameFormat)
                Case "<Year - Track - Album - Artist  - Title>"
                    strOutputFileName = Me.createOutputFileNameCD(Me.InputFileName, My.Settings.Grabber_FilenameFormat)
                Case Else
                    strOutputFileName = Me.createOutputFileName(Me.InputFileName)
            End Select
        End If

        Main.SetEvent("Decoding: " & Me.InputFileName, 1)
        ' Formats handled by BASS or its add-ons open a decode-only stream, except .la, which is
        ' opened through the Winamp add-on with BASS_DEFAULT. The external-tool formats jump
        ' straight to FreeLibrary and skip the WaveWriter. Those tools compute their own output
        ' name, which for these non-CD extensions equals strOutputFileName.
        Select Case strExtension
            Case ".mp3", ".mp2", ".mp1", ".wav", ".aiff", ".ogg"
                handle = Un4seen.Bass.Bass.BASS_StreamCreateFile(Me.InputFileName, 0, 0, Un4seen.Bass.BASSStream.BASS_STREAM_DECODE)
            Case ".flac"
                handle = Un4seen.Bass.AddOn.Flac.BassFlac.BASS_FLAC_StreamCreateFile(Me.InputFileName, 0, 0, Un4seen.Bass.BASSStream.BASS_STREAM_DECODE)
            Case ".mpc", ".mpp", ".mp+"
                handle = Un4seen.Bass.AddOn.Mpc.BassMpc.BASS_MPC_StreamCreateFile(Me.InputFileName, 0, 0, Un4seen.Bass.BASSStream.BASS_STREAM_DECODE)
            Case ".ofr", ".ofs"
                handle = Un4seen.Bass.AddOn.Ofr.BassOfr.BASS_OFR_StreamCreateFile(Me.InputFileName, 0, 0, Un4seen.Bass.BASSStream.BASS_STREAM_DECODE)
            Case ".tta"
                handle = Un4seen.Bass.AddOn.Tta.BassTta.BASS_TTA_StreamCreateFile(Me.InputFileName, 0, 0, Un4seen.Bass.BASSStream.BASS_STREAM_DECODE)
            Case ".wv"
                handle = Un4seen.Bass.AddOn.Wv.BassWv.BASS_WV_StreamCreateFile(Me.InputFileName, 0, 0, Un4seen.Bass.BASSStream.BASS_STREAM_DECODE)
            Case ".mp4", ".aac", ".m4a", ".mov"
                handle = Un4seen.Bass.AddOn.Alac.BassAlac.BASS_ALAC_StreamCreateFile(Me.InputFileName, 0, 0, Un4seen.Bass.BASSStream.BASS_STREAM_DECODE)
            Case ".ape", ".apl"
                handle = Un4seen.Bass.AddOn.Ape.BassApe.BASS_APE_StreamCreateFile(Me.InputFileName, 0, 0, Un4seen.Bass.BASSStream.BASS_STREAM_DECODE)
            Case ".wma", ".wmv"
                handle = Un4seen.Bass.AddOn.Wma.BassWma.BASS_WMA_StreamCreateFile(Me.InputFileName, 0, 0, Un4seen.Bass.BASSStream.BASS_STREAM_DECODE)
            Case ".spx"
                handle = Un4seen.Bass.AddOn.Spx.BassSpx.BASS_SPX_StreamCreateFile(Me.InputFileName, 0, 0, Un4seen.Bass.BASSStream.BASS_STREAM_DECODE)
            Case ".la"
                handle = Un4seen.Bass.AddOn.Winamp.BassWinamp.BASS_WINAMP_StreamCreate(Me.InputFileName, Un4seen.Bass.BASSStream.BASS_DEFAULT)
            Case ".cda"
                handle = Un4seen.Bass.AddOn.Cd.BassCd.BASS_CD_StreamCreateFile(Me.InputFileName, Un4seen.Bass.BASSStream.BASS_STREAM_DECODE)
            Case ".pac" 'LPAC
                Me.DecoderLPAC(strOutputFileName)
                GoTo FreeLibrary
            Case ".shn"
                Me.DecoderSHN(strOutputFileName)
                GoTo FreeLibrary
            Case ".als"
                Me.DecoderALS(strOutputFileName)
                GoTo FreeLibrary
            Case ".rka" 'RKA
                Me.DecoderRKA(strOutputFileName)
                GoTo FreeLibrary
            Case ".tak" 'TAK
                Me.DecoderTAK(strOutputFileName)
                GoTo FreeLibrary
        End Select
        ' Runs when no built-in decoder opened the file; CD tracks are excluded. Every input
        ' plugin in waPlugs is loaded, and its extension filter is searched for the extension as a
        ' substring, so ".mp" would also match a filter listing ".mp3". A later matching plugin
        ' replaces the stream handle, and WaPlugHandle ends up holding the last plugin loaded,
        ' which is the only one unloaded after writing.
        If handle = 0 And strExtension <> ".cda" Then
            'Plugin Lader
            Dim WaPlugs() As String = Un4seen.Bass.AddOn.Winamp.BassWinamp.BASS_WINAMP_FindPlugins(My.Application.Info.DirectoryPath & "\waPlugs", Un4seen.Bass.AddOn.Winamp.BASSWINAMPFindPlugin.BASS_WINAMP_FIND_INPUT)
            For Each WaPlugFile As String In WaPlugs
                WaPlugHandle = Un4seen.Bass.AddOn.Winamp.BassWinamp.BASS_WINAMP_LoadPlugin(WaPlugFile)
                fil = My.Computer.FileSystem.GetFileInfo(WaPlugFile.ToString)
                Dim tmpResult As String = LCase(Un4seen.Bass.AddOn.Winamp.BassWinamp.BASS_WINAMP_GetExtentionsFilter(WaPlugHandle))
                If InStr(tmpResult, strExtension, CompareMethod.Text) <> 0 Then
                    handle = Un4seen.Bass.AddOn.Winamp.BassWinamp.BASS_WINAMP_StreamCreate(Me.InputFileName, Un4seen.Bass.BASSStream.BASS_STREAM_DECODE)
                End If
            Next
        End If
        If handle = 0 Then
            Main.SetEvent("Error during stream creation.", 1)
            Return False
        End If
        ' The writer produces a 16-bit WAV file from the data read off this channel.
        writer = New Un4seen.Bass.Misc.WaveWriter(strOutputFileName, handle, 16, True)

        ' This loop runs at most once and acts as an If. With a known length, the progress bar's
        ' maximum becomes the length in bytes; otherwise a fixed maximum of 100000000 is set.
        Do While Un4seen.Bass.Bass.BASS_ChannelGetLength(handle) > 0
            Main.pgAll.Maximum = CInt(Un4seen.Bass.Bass.BASS_ChannelGetLength(handle))
            GoTo Loop_File
        Loop
        Main.pgAll.Maximum = 100000000
Loop_File:
        ' Reading stops when the channel reports stopped or when the position reaches the bar
        ' maximum; DoEvents keeps the form responsive between chunks.
        Do While Un4seen.Bass.Bass.BASS_ChannelIsActive(handle) <> Un4seen.Bass.BASSActive.BASS_ACTIVE_STOPPED
            ' ret16(0) is passed by reference so BASS fills the array from its start; the byte
            ' count it returns goes to the writer unchanged.
            len = Un4seen.Bass.Bass.BASS_ChannelGetData(handle, ret16(0), 32768) ' decode some samples
            writer.Write(ret16, len) ' write the samples
            If Un4seen.Bass.Bass.BASS_ChannelGetPosition(handle) < Main.pgAll.Maximum Then
                Main.pgAll.Value = CInt(Un4seen.Bass.Bass.BASS_ChannelGetPosition(handle))
            End If
            My.Application.DoEvents()
            If Un4seen.Bass.Bass.BASS_ChannelGetPosition(handle) >= Main.pgAll.Maximum Then
                GoTo Close_Writer
            End If
        Loop
Close_Writer:
        ' Closing the writer finishes the WAV file before the channel is stopped and the plugin is
        ' unloaded.
        writer.Close() 'close writer
        Un4seen.Bass.Bass.BASS_ChannelStop(handle)
        If WaPlugHandle > 0 Then
            Un4seen.Bass.AddOn.Winamp.BassWinamp.BASS_WINAMP_UnloadPlugin(WaPlugHandle)
        End If
FreeLibrary:
        ' Both the BASS path and the external-tool path end here, releasing the device initialised
        ' above. The progress bar is then reset and OutputFileName receives the chosen name. True
        ' is returned whether or not an external tool actually produced the file.
        Un4seen.Bass.Bass.BASS_Free()
        Main.pgAll.Value = 0
        OutputFileName = strOutputFileName
        Return True
    End Function

    ''' <summary>
    ''' Replaces the extension with ".wav" and places the file in tempDir, adding a backslash only
    ''' when tempDir does not already end in one. For example, "C:\Music\song.flac" with tempDir
    ''' "C:\Temp" gives "C:\Temp\song.wav", and a name without an extension simply gets ".wav"
    ''' appended.
    ''' </summary>
    Public Function createOutputFileName(ByVal strInputFileName As String) As String
        'Setzt Input File name in Output Filename um
        Dim fil As IO.FileInfo
        Dim strFileName As String
        fil = My.Computer.FileSystem.GetFileInfo(strInputFileName)
        Dim strName As String = fil.Name
        Dim strEndung As String = fil.Extension
        strFileName = Mid(strName, 1, Len(strName) - Len(strEndung))
        strFileName = strFileName & ".wav"
        If Mid(My.Settings.tempDir, Len(My.Settings.tempDir), 1) <> "\" Then
            strName = My.Settings.tempDir & "\" & strFileName
        Else
            strName = My.Settings.tempDir & strFileName
        End If

        Return strName
    End Function

End Class
End Namespace
