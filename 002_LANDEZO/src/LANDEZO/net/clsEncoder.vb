' Turns one audio file into the format named by OutputFormat. A caller sets InputFileName,
' OutputFormat and, for mode 2, OutputDir, then calls initEncoder. initEncoder picks the output
' folder, dispatches to one Encoder* method, and reports success by checking that OutputFileName
' now exists. Most Encoder* methods build a command line from My.Settings through a matching
' Create*Rules helper, then run a program from the application's Encoder folder in a hidden window
' and wait for it while Main's GUI is disabled. EncoderLPAC calls a DLL function, EncoderWMA
' encodes in-process with BASS, and EncoderWAV copies the file. Each Encoder* method gets its
' target path from createOutputFileName, which applies the suffix-case and name-collision
' settings, adds grabber subfolders when isGrabber is set, and records the path in OutputFileName.
Imports System.IO
Imports System.Security.Policy
Imports System.Text
Imports Un4seen.Bass
Imports Un4seen.Bass.AddOn.Wma
Imports Un4seen.Bass.AddOn.Enc
Namespace LANDEZO.net
''' <summary>
''' An instance carries state between calls in its public fields and in isGrabber. Set the fields
''' first, then call initEncoder. Calling an Encoder* method directly skips the folder choice that
''' initEncoder makes.
''' </summary>
Public Class clsEncoder
    '########################################
    'common declarations for all converter
    '########################################
    Private WithEvents cAPE As New gxMonkey.Encoder


    ''' <summary>
    ''' Set only by initEncoder: True for mode 1, False for modes 0 and 2. Other mode values leave
    ''' it unchanged from the previous call. createOutputFileName reads it to decide whether to nest
    ''' the output in subfolders built from Main.lView.
    ''' </summary>
    Dim isGrabber As Boolean = False


    ''' <summary>
    ''' Must be filled before initEncoder when mode 2 is used, because that branch keeps the current
    ''' value. createOutputFileName receives it ByVal, so the grabber subfolders it appends never
    ''' change this field.
    ''' </summary>
    Public OutputDir As String

    ''' <summary>
    ''' Compared case-sensitively against lowercase names in initEncoder. For example, "MP3" matches
    ''' no case, and no encoder runs.
    ''' </summary>
    Public OutputFormat As String

    ''' <summary>
    ''' Several encoders (MP2, MP3, MP4, AAC, WV, OGG, FLAC, SPX, WMA, LPAC) read this field for the
    ''' file info or the command line, not their own input parameter. initEncoder passes this same
    ''' value, so through initEncoder both are the same path.
    ''' </summary>
    Public InputFileName As String

    ''' <summary>
    ''' Overwritten by every createOutputFileName call, so it holds the path from the last call.
    ''' When an encoder hands off to EncoderNero, the name computed there (".mp4") replaces the one
    ''' computed first.
    ''' </summary>
    Public OutputFileName As String


    ''' <summary>
    ''' Returns True only when a file exists at OutputFileName after the chosen encoder returns.
    ''' That is how success is judged, because the encoder return values are ignored. With an
    ''' OutputFormat not listed below, no encoder runs, and the result depends on the OutputFileName
    ''' left from an earlier call.
    ''' </summary>
    Public Function initEncoder(Optional ByVal cdaInit As Integer = 0) As Boolean
        '0 to outDir (no caller)
        '1 from grabberProp
        '2 from PipeLine, CueCutter and the main dialog
        'setting extractor path to:
        Select Case cdaInit
            ' Modes 0 and 1 take the folder from user settings. Mode 1 also turns on grabber
            ' subfolders. Mode 2 relies on the caller having set OutputDir beforehand.
            Case 0
                OutputDir = My.Settings.outDir
                isGrabber = False
            Case 1
                OutputDir = My.Settings.Grabber_Path
                isGrabber = True
            Case 2
                'do nothing - this value is set in de init routine
                OutputDir = OutputDir
                isGrabber = False
        End Select


        ' Each case passes InputFileName and the chosen OutputDir to one encoder method. The
        ' method's Boolean result is discarded.
        Select Case OutputFormat
            Case "mp3"
                EncoderMP3(InputFileName, OutputDir)
            Case "flac"
                EncoderFLAC(InputFileName, OutputDir)

            Case "mpc"
                EncoderMPC(InputFileName, OutputDir)
            Case "ofr"
                EncoderOFR(InputFileName, OutputDir)
            Case "ogg"
                EncoderOGG(InputFileName, OutputDir)
            Case "wv"
                EncoderWV(InputFileName, OutputDir)
            Case "ape"
                EncoderAPE(InputFileName, OutputDir)
            Case "shn"
                EncoderSHN(InputFileName, OutputDir)
            Case "wav"
                EncoderWAV(InputFileName, OutputDir)
            Case "aac"
                EncoderAAC(InputFileName, OutputDir)
            Case "mp4"
                EncoderMP4(InputFileName, OutputDir)
            Case "tta"
                EncoderTTA(InputFileName, OutputDir)

            ' The three settings are tested independently. If both FFmpeg and TwoLAME are enabled,
            ' both run. The second run sees the first's output as an existing file, so its name
            ' follows the My.Settings.FileName collision rule, and OutputFileName keeps the second
            ' name.
            Case "mp2"
                If My.Settings.mp2_UseFFMPEG Then
                    EncoderMP2(InputFileName, OutputDir)
                End If
                If My.Settings.mp2_UseTwoLame Then
                    EncoderTwoLame(InputFileName, OutputDir)
                End If
                If My.Settings.mp2_UseTooLame Then
                End If

            Case "la"
                EncoderLA(InputFileName, OutputDir)
            Case "pac"
                EncoderLPAC(InputFileName, OutputDir)
            Case "als"
                EncoderALS(InputFileName, OutputDir)
            Case "wma"
                EncoderWMA(InputFileName, OutputDir)
            Case "rka"
                EncoderRKA(InputFileName, OutputDir)
            Case "spx"
                EncoderSPX(InputFileName, OutputDir)

            Case "tak"
                EncoderTAK(InputFileName, OutputDir)
        End Select
        ' Whether the encoder wrote its file: most encoder functions return True whatever their program did.
        Return My.Computer.FileSystem.FileExists(OutputFileName)

    End Function

    ''' <summary>
    ''' Builds a takc.exe command of the form takc.exe &lt;CreateTAK flags&gt; "input" "output". The
    ''' tool runs hidden, and the method waits until it exits.
    ''' </summary>
    Public Function EncoderTAK(ByVal strInputfilename As String, ByVal OutputDir As String) As Boolean
        Dim Shellstring As String = ""
        Dim ShellEncode As String = My.Application.Info.DirectoryPath() & "\Encoder\takc.exe "
        Dim strOutputfilename As String


        ' The output path must be created before the command string, because it is embedded in it.
        ' This call also updates the OutputFileName field that initEncoder checks.
        strOutputfilename = createOutputFileName(strInputfilename, "tak", OutputDir)

        ' CreateTAK's result starts and ends with a space. That is what separates "takc.exe", the
        ' flags and the quoted input name.
        ShellEncode = My.Application.Info.DirectoryPath() & "\Encoder\takc.exe " & CreateTAK() & """" & strInputfilename & """ " & """" & strOutputfilename & """"


        Main.SetEvent("Encode: " & strInputfilename & " to : " & strOutputfilename, 1)

        Main.SetEvent(ShellEncode, 1)
        Main.Update()

        'make gui inactive while converting
        Main.ActivateGUI(False)

        ' DoEvents lets the form process the disable and the status updates before Shell blocks
        ' this thread until takc.exe exits.
        My.Application.DoEvents()
        'Shell with hidden window
        Shell(ShellEncode, AppWinStyle.Hide, True)

        'activate gui again
        Main.ActivateGUI(True)

        My.Application.DoEvents()
        Main.Update()

        ' Returns True whether or not takc.exe succeeded. Only the existence check in initEncoder
        ' reflects the outcome.
        Return True
    End Function


    ''' <summary>
    ''' Assembles the flags from settings. With TAK_Preset 2, verify on and save on, the result is "
    ''' -e -p2 -overwrite  -v  -wm1 ". Exactly one of -wm1 or -wm0 is always present.
    ''' </summary>
    Public Function CreateTAK() As String
        ' -pN      preset                                     -- default = 2 (N = int [ 0..4 ], controls complexity) -e is auto set
        Dim Output As String
        Output = " -e -p" & My.Settings.TAK_Preset & " -overwrite "

        If My.Settings.TAK_Verify Then
            ' -v       verify after creation
            Output = Output & " -v "
        End If

        ' The TAK_Save setting chooses between -wm1 and -wm0.
        If My.Settings.TAK_Save Then
            Output = Output & " -wm1 "
            ' -wmN     whiteframe mode [off / on]                 -- default basically off (N = int [ 0; 1 ])
            ' standard [off] / whiteframe = all files comming from cds 
        Else
            Output = Output & " -wm0 "
        End If
        Return Output
    End Function

    ''' <summary>
    ''' Runs twolame.exe as twolame.exe &lt;CreateTwoLameRules&gt; "input" "output.mp2". The extra
    ''' space added after the rules keeps the flags and the quoted input apart even though the rules
    ''' already end in a space. It waits for the tool, and returns True in every case.
    ''' </summary>
    Public Function EncoderTwoLame(ByVal strInputfilename As String, ByVal OutputDir As String) As Boolean
        Dim strOutputFile As String
        'Encoderstrings
        Dim Shellstring As String = ""
        Dim ShellEncode As String = ""

        'create endpath
        Dim strEncoderPath As String = My.Application.Info.DirectoryPath() & "\Encoder\twolame.exe"

        'Create Outputfilename
        strOutputFile = createOutputFileName(strInputfilename, "mp2", OutputDir)

        'Encoding twoLame
        ShellEncode = My.Application.Info.DirectoryPath() & "\Encoder\twolame.exe " & CreateTwoLameRules() & " " & """" & strInputfilename & """ " & """" & strOutputFile & """"

        'Show in debug of GUI
        Main.SetEvent("Encode: " & strInputfilename & " to : " & strOutputFile, 1)

        Main.SetEvent(ShellEncode, 1)
        Main.Update()

        'make gui inactive while converting
        Main.ActivateGUI(False)

        My.Application.DoEvents()

        'Shell with hiding the window
        Shell(ShellEncode, AppWinStyle.Hide, True)

        'activate gui again
        Main.ActivateGUI(True)

        My.Application.DoEvents()
        Main.Update()
        Return True
    End Function

    'LPAC Routine
    Public Function EncoderLPAC(ByVal strInputFilename As String, ByVal OuputDir As String)
        ' With Resume Next, any runtime error in this method is skipped and execution continues at
        ' the next line. A failed step therefore does not stop the GUI from being re-enabled at
        ' the end.
        On Error Resume Next
        Dim strOutputFile As String 'outputFile
        Dim nCompression As Long 'complvl enFast, enNormal, enHigh, enVeryHigh, enInsane 
        Dim bIndependentStereoCoding As Long 'bIndependentStereoCoding True or False
        Dim strEncoderPath As String
        Dim strExtension As String = ""
        strEncoderPath = My.Application.Info.DirectoryPath()

        ' Passed unchanged as the third argument of EncodeWaveFile_dll.
        Dim wT As Long = 6

        ' The parameter is spelled OuputDir, so OutputDir here is the class field. That is the
        ' folder initEncoder chose.
        strOutputFile = createOutputFileName(strInputFilename, "pac", OutputDir)
        Dim f As IO.FileInfo = My.Computer.FileSystem.GetFileInfo(InputFileName)
        strExtension = LCase(f.Extension)
        Dim strLongInputSize As Long = f.Length

        Main.ActivateGUI(False)

        ' Only the first character of the LPACCompression setting is used, converted implicitly to
        ' a number. For example, a value beginning with "3" gives 3.
        nCompression = Mid(My.Settings.LPACCompression, 1, 1)

        ' The DLL takes both switches as 1 or 0 instead of Boolean values.
        If My.Settings.LPACIndependentStereoCoding = True Then
            bIndependentStereoCoding = 1
        Else
            bIndependentStereoCoding = 0
        End If

        Dim bRandomAccess As Long
        If My.Settings.LPACRandomAccess = True Then
            bRandomAccess = 1
        Else
            bRandomAccess = 0
        End If

        Dim lpacReturn As lpacEncoderReturn = lpacEncoderReturn.enEncodingFailed

        ' Encodes in-process through the DLL call, not through Shell. The result code is only
        ' reported through Main.SetEvent. A code outside the four cases produces no message.
        lpacReturn = EncodeWaveFile_dll(strInputFilename, strOutputFile, wT, nCompression, bIndependentStereoCoding, bRandomAccess)
        Select Case lpacReturn

            Case lpacEncoderReturn.enSuccessfull
                Main.SetEvent("Encoding ok.", 1)
            Case lpacEncoderReturn.enEncodingFailed
                Main.SetEvent("Encoding failed.", 1)
            Case lpacEncoderReturn.enFileOpenFailed
                Main.SetEvent("File Open failed.", 1)
            Case lpacEncoderReturn.enEncoderConstructionFailed
                Main.SetEvent("Encoder Construction failed.", 1)
        End Select

        ' Resets the overall progress bar after the call returns.
        Main.pgAll.Value = 0

        ' Assigning to the function name sets the return value to True. The function has no
        ' declared type, so it returns an Object.
        EncoderLPAC = True

        Main.ActivateGUI(True)

    End Function

    ''' <summary>
    ''' Runs la.exe with -overwrite, optional -high and -noseek, then the quoted input and output.
    ''' Example: with both options on, the command is la.exe -overwrite -high -noseek "in" "out.la".
    ''' </summary>
    Public Function EncoderLA(ByVal strInputFilename As String, ByVal OuputDir As String) As Boolean
        Dim strOutputFile As String
        Dim Shellstring As String = ""
        Dim ShellEncode As String = ""
        Dim strEncoderPath As String = My.Application.Info.DirectoryPath() & "\Encoder\shortn32.exe "

        ' The parameter is spelled OuputDir, so this uses the OutputDir field.
        strOutputFile = createOutputFileName(strInputFilename, "la", OutputDir)

        ShellEncode = My.Application.Info.DirectoryPath() & "\Encoder\la.exe -overwrite "

        If My.Settings.LACompression = True Then
            ShellEncode &= "-high "
        End If
        If My.Settings.LANoSeek = True Then
            ShellEncode &= "-noseek "
        End If

        ShellEncode &= """" & strInputFilename & """ " & """" & strOutputFile & """"


        Main.SetEvent("Encode: " & strInputFilename & " to : " & strOutputFile, 1)

        Main.SetEvent(ShellEncode, 1)
        Main.Update()

        Main.ActivateGUI(False)
        My.Application.DoEvents()
        Shell(ShellEncode, AppWinStyle.Hide, True)
        Main.ActivateGUI(True)
        My.Application.DoEvents()
        Main.Update()
        Return True
    End Function

    ''' <summary>
    ''' Encodes MP2 through ffmpeg. The -f wav input format is fixed, and stereo output (-ac 2) is
    ''' forced. The sample rate and bitrate come straight from the MP2Frequency and MP2Bitrate
    ''' settings.
    ''' </summary>
    Public Function EncoderMP2(ByVal strInputFilename As String, ByVal OuputDir As String) As Boolean
        ' On Error GoTo 0 turns off any active error handler, so exceptions, for example from
        ' GetFileInfo, propagate to the caller.
        On Error GoTo 0
        Dim strOutputFile As String 'outputFile
        Dim strEncoderPath As String = ""
        Dim strExtension As String = ""
        strEncoderPath = My.Application.Info.DirectoryPath()

        Dim f As IO.FileInfo = My.Computer.FileSystem.GetFileInfo(InputFileName)
        strExtension = LCase(f.Extension)
        Dim strLongInputSize As Long = f.Length


        strEncoderPath = My.Application.Info.DirectoryPath & "\Encoder\ffmpeg.exe "

        ' The parameter is spelled OuputDir, so the OutputDir field supplies the folder.
        strOutputFile = createOutputFileName(strInputFilename, "mp2", OutputDir)

        ' -y lets ffmpeg overwrite an existing target without asking. The input path is the
        ' InputFileName field, not the parameter.
        strEncoderPath = strEncoderPath & " -y -f wav -i " & Chr(34) & InputFileName & Chr(34) & " -ac 2 -ar " & My.Settings.MP2Frequency & " -acodec mp2 -ab " & My.Settings.MP2Bitrate & " " & Chr(34) & strOutputFile & Chr(34)

        Main.SetEvent(strEncoderPath, 1)
        Main.SetEvent("Encoding : " & strOutputFile, 1)
        Main.ActivateGUI(False)
        My.Application.DoEvents()
        Shell(strEncoderPath, AppWinStyle.Hide, True)
        Main.ActivateGUI(True)
        My.Application.DoEvents()
        Main.Update()
        Return True
    End Function


    ''' <summary>
    ''' Runs ttaenc.exe with -e on the quoted input and -o on the quoted output. The command needs
    ''' no settings.
    ''' </summary>
    Public Function EncoderTTA(ByVal strInputfilename As String, ByVal OutputDir As String) As Boolean
        Dim strOutputfilename As String
        Dim Shellstring As String = ""
        Dim ShellEncode As String = My.Application.Info.DirectoryPath() & "\Encoder\ttaenc.exe "

        strOutputfilename = createOutputFileName(strInputfilename, "tta", OutputDir)
        ' The doubled space after "ttaenc.exe" comes from the trailing space in the path plus the
        ' leading space of " -e ". The shell command line tolerates it.
        ShellEncode = My.Application.Info.DirectoryPath() & "\Encoder\ttaenc.exe " & " -e " & Chr(34) & strInputfilename & Chr(34) & " -o " & Chr(34) & strOutputfilename & Chr(34)


        Main.SetEvent("Encode: " & strInputfilename & " to : " & strOutputfilename, 1)
        Main.SetEvent(ShellEncode, 1)
        Main.Update()
        Main.ActivateGUI(False)
        My.Application.DoEvents()

        Shell(ShellEncode, AppWinStyle.Hide, True)
        Main.ActivateGUI(True)
        My.Application.DoEvents()
        Main.Update()

        Return True
    End Function


    ''' <summary>
    ''' Chooses the extension from AACEncoder: ".mp4" for neroaac and ".m4a" otherwise. It then runs
    ''' faac or aacenc32, or delegates to EncoderNero.
    ''' </summary>
    Public Function EncoderMP4(ByVal strInputFilename As String, ByVal OuputDir As String) As Boolean
        On Error GoTo 0
        Dim strOutputFile As String 'outputFile
        Dim strEncoderPath As String = ""
        Dim strExtension As String = ""
        strEncoderPath = My.Application.Info.DirectoryPath()


        ' The name is fixed before the encoder is chosen. For "nero", EncoderNero computes its own
        ' ".mp4" name, and that replaces this one in OutputFileName.
        If My.Settings.AACEncoder <> "neroaac" Then
            strOutputFile = createOutputFileName(strInputFilename, "m4a", OutputDir)
        Else
            strOutputFile = createOutputFileName(strInputFilename, "mp4", OutputDir)
        End If
        Dim f As IO.FileInfo = My.Computer.FileSystem.GetFileInfo(InputFileName)
        strExtension = LCase(f.Extension)
        Dim strLongInputSize As Long = f.Length


        If My.Settings.AACEncoder = "faac" Then
            strEncoderPath = strEncoderPath & "\Encoder\faac.exe " & CreateMP4Rules() & " " & Chr(34) & InputFileName & Chr(34) & " -o " & Chr(34) & strOutputFile & Chr(34)
        End If


        ' Exit Function here returns False, the Boolean default. initEncoder still judges success
        ' by the file EncoderNero wrote.
        If My.Settings.AACEncoder = "nero" Then
            EncoderNero(strInputFilename, OutputDir)
            Exit Function
        End If


        If My.Settings.AACEncoder = "neroaac" Then
            ' No space follows "aacenc32.exe". CreateMP4Rules' neroaac output starts with " -cbr"
            ' or " -vbr", and that leading space separates it from the program name.
            strEncoderPath = strEncoderPath & "\Encoder\aacenc32.exe" & CreateMP4Rules() & " " & Chr(34) & InputFileName & Chr(34) & " " & Chr(34) & strOutputFile & Chr(34)
        End If


        Main.SetEvent(strEncoderPath, 1)
        Main.SetEvent("Encoding : " & strOutputFile, 1)
        Main.Update()
        Main.ActivateGUI(False)
        My.Application.DoEvents()
        Shell(strEncoderPath, AppWinStyle.Hide, True)
        Main.ActivateGUI(True)
        My.Application.DoEvents()
        Main.Update()
        Return True
    End Function


    ''' <summary>
    ''' Runs neroAacEnc.exe with the Nero part of CreateMP4Rules, -if for the input and -of for the
    ''' output. It always names the output ".mp4", even when reached from EncoderAAC.
    ''' </summary>
    Public Function EncoderNero(ByVal strInputfilename As String, ByVal OutputDir As String) As Boolean
        Dim strOutputfilename As String
        Dim Shellstring As String = ""
        Dim ShellEncode As String = My.Application.Info.DirectoryPath() & "\Encoder\neroAacEnc.exe "

        strOutputfilename = createOutputFileName(strInputfilename, "mp4", OutputDir)
        ShellEncode = My.Application.Info.DirectoryPath() & "\Encoder\neroAacEnc.exe  " & CreateMP4Rules() & " -if " & Chr(34) & strInputfilename & Chr(34) & " -of " & Chr(34) & strOutputfilename & Chr(34)


        Main.SetEvent("Encode: " & strInputfilename & " to : " & strOutputfilename, 1)
        Main.SetEvent(ShellEncode, 1)
        Main.Update()
        Main.ActivateGUI(False)
        My.Application.DoEvents()


        Shell(ShellEncode, AppWinStyle.Hide, True)
        Main.ActivateGUI(True)
        My.Application.DoEvents()
        Main.Update()
        Return True
    End Function

    ''' <summary>
    ''' Produces ".aac" through faac, enc_aacPlus or aacenc32, according to AACEncoder, or delegates
    ''' to EncoderNero. The first createOutputFileName call happens before delegation, so with
    ''' "nero" two names are computed and the ".mp4" one is kept.
    ''' </summary>
    Public Function EncoderAAC(ByVal strInputFilename As String, ByVal OuputDir As String) As Boolean
        On Error GoTo 0
        Dim strOutputFile As String 'outputFile
        Dim strEncoderPath As String = ""
        Dim strExtension As String = ""
        strEncoderPath = My.Application.Info.DirectoryPath()

        Dim f As IO.FileInfo = My.Computer.FileSystem.GetFileInfo(InputFileName)
        strExtension = LCase(f.Extension)
        Dim strLongInputSize As Long = f.Length


        strOutputFile = createOutputFileName(strInputFilename, "aac", OutputDir)

        ' faac gets CreateAACRules here, not CreateMP4Rules. The only difference is that
        ' CreateMP4Rules adds -w.
        If My.Settings.AACEncoder = "faac" Then
            strEncoderPath = strEncoderPath & "\Encoder\faac.exe " & CreateAACRules() & " " & Chr(34) & InputFileName & Chr(34) & " -o " & Chr(34) & strOutputFile & Chr(34)
        End If


        If My.Settings.AACEncoder = "nero" Then
            EncoderNero(strInputFilename, OutputDir)
            Exit Function
        End If

        ' enc_aacPlus takes the input and output first and the options last. That order is why
        ' CreateWinAMPRule is appended after the file names.
        If My.Settings.AACEncoder = "winampaac+" Then
            strEncoderPath = strEncoderPath & "\Encoder\enc_aacPlus.exe " & Chr(34) & InputFileName & Chr(34) & " " & Chr(34) & strOutputFile & Chr(34) & " " & CreateWinAMPRule()
        End If

        If My.Settings.AACEncoder = "neroaac" Then
            strEncoderPath = strEncoderPath & "\Encoder\aacenc32.exe" & CreateMP4Rules() & " " & Chr(34) & InputFileName & Chr(34) & " " & Chr(34) & strOutputFile & Chr(34)
        End If

        Main.SetEvent(strEncoderPath, 1)
        Main.SetEvent("Encoding : " & strOutputFile, 1)
        Main.ActivateGUI(False)
        My.Application.DoEvents()
        Shell(strEncoderPath, AppWinStyle.Hide, True)
        Main.ActivateGUI(True)

        Return True
    End Function

    ''' <summary>
    ''' Makes no format conversion. The input is copied to the computed ".wav" name, so the result
    ''' keeps the input's bytes whatever its actual format.
    ''' </summary>
    Public Function EncoderWAV(ByVal strInputFilename As String, ByVal OuputDir As String) As Boolean
        On Error GoTo 0
        Dim strOutputFile As String 'outputFile
        Dim strExtension As String = ""
        Dim Encoded As Boolean = False


        Main.ActivateGUI(False)

        strOutputFile = createOutputFileName(strInputFilename, "wav", OutputDir)
        ' With FileName setting 1 and an existing target, the name gains "_conv". When the output
        ' folder is the input's own folder, the copy therefore does not aim at the source file
        ' itself.
        FileCopy(strInputFilename, strOutputFile)

        Encoded = True

        Main.ActivateGUI(True)

        Return True
    End Function

    ''' <summary>
    ''' Runs shortn32.exe with just the quoted input and output. It takes no settings.
    ''' </summary>
    Public Function EncoderSHN(ByVal strInputfilename As String, ByVal OutputDir As String) As Boolean
        Dim strOutputfilename As String
        Dim Shellstring As String = ""
        Dim ShellEncode As String = My.Application.Info.DirectoryPath() & "\Encoder\shortn32.exe "
        strOutputfilename = createOutputFileName(strInputfilename, "shn", OutputDir)
        ShellEncode = My.Application.Info.DirectoryPath() & "\Encoder\shortn32.exe " & " " & Chr(34) & strInputfilename & Chr(34) & " " & Chr(34) & strOutputfilename & Chr(34)


        Main.SetEvent("Encode: " & strInputfilename & " to : " & strOutputfilename, 1)
        Main.SetEvent(ShellEncode, 1)
        Main.Update()
        Main.ActivateGUI(False)
        My.Application.DoEvents()


        Shell(ShellEncode, AppWinStyle.Hide, True)
        Main.ActivateGUI(True)
        My.Application.DoEvents()
        Main.Update()
        Return True
    End Function

    ''' <summary>
    ''' Runs mac.exe "input" "output" -cNNNN. The level comes from CreateAPERules. Example: "High"
    ''' gives " -c3000".
    ''' </summary>
    Public Function EncoderAPE(ByVal strInputfilename As String, ByVal OutputDir As String) As Boolean
        Dim strOutputfilename As String
        Dim ShellEncode As String = My.Application.Info.DirectoryPath() & "\Encoder\mac.exe "
        Main.ActivateGUI(False)
        strOutputfilename = createOutputFileName(strInputfilename, "ape", OutputDir)
        ' CreateAPERules returns a Long, and & converts it to its decimal text.
        ShellEncode = My.Application.Info.DirectoryPath() & "\Encoder\mac.exe " & Chr(34) & strInputfilename & Chr(34) & " " & Chr(34) & strOutputfilename & Chr(34) & " -c" & CreateAPERules()


        Main.SetEvent(ShellEncode, 1)
        Shell(ShellEncode, AppWinStyle.Hide, True)
        Main.ActivateGUI(True)
        Return True
    End Function

    ''' <summary>
    ''' Runs mp4als.exe with CreateALSRules before the quoted input and output names.
    ''' </summary>
    Public Function EncoderALS(ByVal strInputfilename As String, ByVal OutputDir As String) As Boolean
        Dim strOutputfile As String 'Outputfile
        Dim Shellstring As String = ""
        Dim ShellEncode As String = ""
        Dim strEncoderPath As String = My.Application.Info.DirectoryPath() & "\Encoder\mp4als.exe"
        strOutputfile = createOutputFileName(strInputfilename, "als", OutputDir)
        ShellEncode = My.Application.Info.DirectoryPath() & "\Encoder\mp4als.exe " & CreateALSRules() & " " & Chr(34) & strInputfilename & Chr(34) & " " & Chr(34) & strOutputfile & Chr(34)

        Main.SetEvent("Encode: " & strInputfilename & " to : " & strOutputfile, 1)
        Main.SetEvent(ShellEncode, 1)
        Main.Update()
        Main.ActivateGUI(False)
        My.Application.DoEvents()


        Shell(ShellEncode, AppWinStyle.Hide, True)
        Main.ActivateGUI(True)
        My.Application.DoEvents()
        Main.Update()
        Return True
    End Function

    ''' <summary>
    ''' Runs wavpack.exe with the fixed -q -i flags, followed by CreateWVRules and the quoted input
    ''' and output.
    ''' </summary>
    Public Function EncoderWV(ByVal strInputfilename As String, ByVal OutputDir As String) As Boolean
        On Error GoTo 0
        Dim strOutputFile As String 'outputFile
        Dim strEncoderPath As String = ""
        Dim strExtension As String = ""
        strEncoderPath = My.Application.Info.DirectoryPath()

        strOutputFile = createOutputFileName(strInputfilename, "wv", OutputDir)
        Dim f As IO.FileInfo = My.Computer.FileSystem.GetFileInfo(InputFileName)
        strExtension = LCase(f.Extension)
        Dim strLongInputSize As Long = f.Length

        ' The input is the InputFileName field, and the output comes from createOutputFileName
        ' above.
        strEncoderPath = My.Application.Info.DirectoryPath() & "\Encoder\wavpack.exe -q -i " & CreateWVRules() & " " & Chr(34) & InputFileName & Chr(34) & " " & Chr(34) & strOutputFile & Chr(34)


        Main.SetEvent(strEncoderPath, 1)
        Main.SetEvent("Encoding : " & strOutputFile, 1)
        Main.Update()
        Main.ActivateGUI(False)
        My.Application.DoEvents()
        Shell(strEncoderPath, AppWinStyle.Hide, True)
        Main.ActivateGUI(True)
        My.Application.DoEvents()
        Main.Update()
        Return True
    End Function

    ''' <summary>
    ''' Runs oggenc.exe with CreateOGGRules, the quoted input, and -o with the quoted output.
    ''' </summary>
    Public Function EncoderOGG(ByVal strInputfilename As String, ByVal OutputDir As String) As Boolean
        On Error GoTo 0
        Dim strOutputFile As String 'outputFile
        Dim strEncoderPath As String
        Dim strExtension As String = ""
        Dim data(32768) As Short
        strEncoderPath = My.Application.Info.DirectoryPath()

        strOutputFile = createOutputFileName(strInputfilename, "ogg", OutputDir)
        Dim f As IO.FileInfo = My.Computer.FileSystem.GetFileInfo(InputFileName)
        strExtension = LCase(f.Extension)
        Dim strLongInputSize As Long = f.Length

        ' Uses + instead of &. With String operands this still concatenates. CreateOGGRules is
        ' declared without a type, so its result comes back as an Object.
        strEncoderPath = My.Application.Info.DirectoryPath() + "\Encoder\oggenc.exe " + CreateOGGRules() + " " + Chr(34) + InputFileName + Chr(34) + " -o " + Chr(34) + strOutputFile + Chr(34)

        Main.SetEvent(strEncoderPath, 1)
        Main.SetEvent("Encoding : " + strOutputFile, 1)
        Main.Update()
        Main.ActivateGUI(False)
        ' No DoEvents precedes this Shell, unlike most encoders, so the disable may not repaint
        ' before the wait starts.
        Shell(strEncoderPath, AppWinStyle.Hide, True)
        Main.ActivateGUI(True)
        Main.Update()
        Return True
    End Function


    ''' <summary>
    ''' Runs ofr.exe with --silent --overwrite, the chosen --encode --mode value, the quoted input
    ''' and --output.
    ''' </summary>
    Public Function EncoderOFR(ByVal strInputfilename As String, ByVal OutputDir As String) As Boolean
        On Error GoTo 0
        Dim Compressioncode As String = ""
        Dim strEncoderPath As String = My.Application.Info.DirectoryPath() & "\Encoder\ofr.exe "
        Dim strOutputFile As String = createOutputFileName(strInputfilename, "ofr", OutputDir)

        ' The branch is chosen by the MpcCompression setting, while the mode text comes from
        ' OfrOptimize. An empty MpcCompression gives "--mode normal" whatever OfrOptimize holds.
        Select Case My.Settings.MpcCompression
            Case ""
                Compressioncode = "--encode --mode normal "
            Case Else
                Compressioncode = "--encode --mode " & My.Settings.OfrOptimize & " "
        End Select


        strEncoderPath = strEncoderPath & " --silent --overwrite " & Compressioncode & " " & Chr(34) & strInputfilename & Chr(34) & " --output " & Chr(34) & strOutputFile & Chr(34)

        Main.SetEvent("Encode: " & strInputfilename & " to : " & strOutputFile, 1)
        Main.SetEvent(strEncoderPath, 1)
        Main.Update()
        Main.ActivateGUI(False)
        Shell(strEncoderPath, AppWinStyle.Hide, True)
        Main.ActivateGUI(True)
        Main.Update()
        Return True
    End Function


    ''' <summary>
    ''' Runs mppenc.exe with an optional quality switch, then the quoted input and output.
    ''' </summary>
    Public Function EncoderMPC(ByVal strInputfilename As String, ByVal OutputDir As String) As Boolean
        On Error GoTo 0
        Dim Compressioncode As String = ""
        Dim strEncoderPath As String = My.Application.Info.DirectoryPath() & "\Encoder\mppenc.exe "
        Dim strOutputFile As String = createOutputFileName(strInputfilename, "mpc", OutputDir)

        ' Matches the full display texts exactly. Any other value leaves Compressioncode empty,
        ' and mppenc then runs without a preset switch.
        Select Case My.Settings.MpcCompression
            Case "thumb / low quality (58... 86 kbps)"
                Compressioncode = "--xlevel --thumb"
            Case "radio / medium (112... 152 kbps)"
                Compressioncode = "--xlevel --radio"
            Case "standard / high quality (142... 184 kbps)"
                Compressioncode = "--xlevel --standard"
            Case "xtreme / extreme high quality(168... 212 kbps)"
                Compressioncode = "--xlevel --extreme"
        End Select
        strEncoderPath = My.Application.Info.DirectoryPath() & "\Encoder\mppenc.exe " & " " & Compressioncode & " " & Chr(34) & strInputfilename & Chr(34) & " " & Chr(34) & strOutputFile & Chr(34)


        Main.SetEvent("Encode: " & strInputfilename & " to : " & strOutputFile, 1)
        Main.SetEvent(strEncoderPath, 1)
        Main.Update()
        Main.ActivateGUI(False)
        Shell(strEncoderPath, AppWinStyle.Hide, True)
        Main.ActivateGUI(True)
        Main.Update()
        Return True
    End Function


    ''' <summary>
    ''' Runs lame.exe with CreateMP3Rules. The input path is the InputFileName field. The function
    ''' has no Return statement, so it returns False whatever happens.
    ''' </summary>
    Public Function EncoderMP3(ByVal strInputfilename As String, ByVal OutputDir As String) As Boolean
        On Error GoTo 0
        Dim strOutputFile As String 'outputFile
        Dim strEncoderPath As String 'encoder
        Dim strExtension As String = ""
        strEncoderPath = My.Application.Info.DirectoryPath()
        Dim f As IO.FileInfo = My.Computer.FileSystem.GetFileInfo(InputFileName)
        strExtension = LCase(f.Extension)
        Dim strLongInputSize As Integer = f.Length

        strOutputFile = createOutputFileName(strInputfilename, "mp3", OutputDir)

        ' CreateMP3Rules ends with a space, so the opening quote of the input name can follow it
        ' directly.
        strEncoderPath = My.Application.Info.DirectoryPath() & "\Encoder\lame.exe " & CreateMP3Rules() & """" & InputFileName & """" & " " & """" & strOutputFile & """"

        Main.SetEvent("Encode : " & strOutputFile, 1)
        Main.SetEvent(strEncoderPath, 1)
        Main.Update()

        Main.ActivateGUI(False)
        My.Application.DoEvents()
        Shell(strEncoderPath, AppWinStyle.Hide, True)
        Main.ActivateGUI(True)
        My.Application.DoEvents()
        Main.Update()

    End Function

    ''' <summary>
    ''' Collects optional flac switches in a fixed order and ends with the compression level.
    ''' Example: verify on and FlacCompression "8" give " -V  -8 ". With every option off, only "
    ''' -&lt;level&gt; " remains.
    ''' </summary>
    Function CreateFlacRules() As String
        Dim PreString As String = ""

        If My.Settings.FLAC_Verify = True Then
            PreString = PreString & " -V "
        End If

        If My.Settings.FLAC_Adaptive = True Then
            PreString = PreString & " -M "
        End If

        If My.Settings.FLAC_Exhaustive = True Then
            PreString = PreString & " -e "
        End If

        If My.Settings.FLAC_ReplayGain = True Then
            PreString = PreString & " --replay-gain "
        End If

        If My.Settings.FLAC_NonSubsetFiles = True Then
            PreString = PreString & " -lax "
        End If

        If My.Settings.FLAC_TryModSide = True Then
            PreString = PreString & " -m "
        End If

        ' This appends the level unconditionally. If FlacCompression is empty, a bare "-" reaches
        ' flac.exe.
        PreString = PreString & " -" & My.Settings.FlacCompression & " "

        Return PreString
    End Function


    ''' <summary>
    ''' Runs flac.exe -s -f with CreateFlacRules, the quoted input and -o with the output. -f makes
    ''' flac replace an existing target.
    ''' </summary>
    Public Function EncoderFLAC(ByVal strInputfilename As String, ByVal OutputDir As String) As Boolean
        On Error GoTo 0
        Dim strOutputfilename As String
        Dim strEncoderPath As String = ""
        Dim strExtension As String = ""
        strEncoderPath = My.Application.Info.DirectoryPath()

        strOutputfilename = createOutputFileName(strInputfilename, "flac", OutputDir)
        Dim f As IO.FileInfo = My.Computer.FileSystem.GetFileInfo(InputFileName)
        strExtension = LCase(f.Extension)
        Dim strLongInputSize As Long = f.Length


        strEncoderPath = strEncoderPath & "\Encoder\flac.exe -s -f " & CreateFlacRules() & " """ & InputFileName & """ -o " & """" & strOutputfilename & """"


        Main.SetEvent("Encode : " & strOutputfilename, 1)
        Main.SetEvent(strEncoderPath, 1)
        Main.ActivateGUI(False)
        My.Application.DoEvents()
        Shell(strEncoderPath, AppWinStyle.Hide, True)
        Main.ActivateGUI(True)
        My.Application.DoEvents()
        Main.Update()
        Return True
    End Function

    ''' <summary>
    ''' Builds the full output path in four steps. It strips the input's extension, sets the new
    ''' extension's letter case from My.Settings.Suffix, picks a new name if that file already
    ''' exists, and prepends the folder (plus grabber subfolders). It creates the folders as needed,
    ''' and stores the result in OutputFileName as well as returning it.
    ''' </summary>
    Public Function createOutputFileName(ByVal strInputFileName As String, ByVal strFormat As String, ByVal OutputDir As String) As String
        Dim bFileExists As Boolean = False
        Dim strOutputFileName As String
        Dim strRndNum As Single
        Dim strCleanInputFileName As String
        Dim f As IO.FileInfo = My.Computer.FileSystem.GetFileInfo(strInputFileName)
        Dim strRawTitle As String = f.Name
        Dim strExtension As String = f.Extension
        ' Removes the extension by length. For example, "Song.wav" (8 characters) minus ".wav" (4)
        ' leaves the first 4 characters, "Song". A name without an extension is kept whole.
        strCleanInputFileName = Mid(strRawTitle, 1, Len(strRawTitle) - Len(strExtension))


        ' The match ignores case. "First Char upper" turns "flac" into "Flac". Any unrecognised
        ' setting falls back to lowercase.
        Select Case LCase(My.Settings.Suffix)
            Case LCase("Upper Chars - MP3") : strFormat = UCase(strFormat)
            Case LCase("Lower Chars - mp3") : strFormat = LCase(strFormat)
            Case LCase("First Char upper - Mp3") : strFormat = UCase(Mid(strFormat, 1, 1)) & LCase(Mid(strFormat, 2, Len(strFormat) - 1))
            Case Else : strFormat = LCase(strFormat)
        End Select

        'If File exists rename it.
        bFileExists = FileIO.FileSystem.FileExists(OutputDir & "\" & strCleanInputFileName & "." & strFormat)
        ' The collision test uses the base OutputDir, before any grabber subfolders are appended
        ' below.
        If bFileExists = True Then

            Select Case My.Settings.FileName

                ' Mode 1 keeps the same name for every format except wav, so the existing file
                ' will be overwritten by the encoder. For wav, "_conv" is added, giving
                ' "Song_conv.wav".
                Case 1 'keep the name, append "_conv" for wav
                    If LCase(strFormat) <> "wav" Then
                        strCleanInputFileName = strCleanInputFileName & "." & strFormat
                    Else
                        strCleanInputFileName = strCleanInputFileName & "_conv." & strFormat
                    End If

                Case 2 'append "_conv"
                    strCleanInputFileName = strCleanInputFileName & "_conv." & strFormat

                Case 3 'append date and time
                    ' A fixed pattern: the culture's date text would bring "/" and ":" into the name.
                    strCleanInputFileName = strCleanInputFileName & Format(Now(), "yyyy-MM-dd HH-mm-ss") & "." & strFormat
                ' Randomize reseeds from the timer, then Rnd(1) gives a value in [0,1).
                ' CLng(0.4567891*1000000) rounds to 456789, so "Song" becomes "Song456789.mp3". A
                ' name that already exists is not retried.
                Case 4 'append random number
                    Randomize()
                    strRndNum = Rnd(1)
                    strRndNum = CLng(strRndNum * 1000000)
                    strCleanInputFileName = strCleanInputFileName & strRndNum & "." & strFormat

            End Select
        Else
            strCleanInputFileName = strCleanInputFileName & "." & strFormat
        End If
        ' Creates the base folder, including any missing parents, so the encoder can write into
        ' it.
        If Not FileIO.FileSystem.DirectoryExists(OutputDir) Then
            FileIO.FileSystem.CreateDirectory(OutputDir)
        End If

        Try
            ' Only in grabber mode are subfolders added. The text comes from row index 1 of
            ' Main.lView: subitem 9 is the first level, subitem 10 is the album level, and subitem
            ' 12 is the year level, as the setting names describe.
            If isGrabber Then
                ' When subitem 10 is empty, no subfolders are added. CreateDirectory succeeds when
                ' a folder already exists, so repeated tracks reuse it.
                If Not Main.lView.Items(1).SubItems(10).Text = "" Then
                    Select Case My.Settings.Grabber_Subpath
                        Case "<Artist> \ <Album>"
                            FileIO.FileSystem.CreateDirectory(OutputDir & "\" & Main.lView.Items(1).SubItems(9).Text)
                            OutputDir = OutputDir & "\" & Main.lView.Items(1).SubItems(9).Text
                            FileIO.FileSystem.CreateDirectory(OutputDir & "\" & Main.lView.Items(1).SubItems(10).Text)
                            OutputDir = OutputDir & "\" & Main.lView.Items(1).SubItems(10).Text

                        Case "<Artist> \ <Year> \ <Album>"
                            FileIO.FileSystem.CreateDirectory(OutputDir & "\" & Main.lView.Items(1).SubItems(9).Text)
                            OutputDir = OutputDir & "\" & Main.lView.Items(1).SubItems(9).Text
                            FileIO.FileSystem.CreateDirectory(OutputDir & "\" & Main.lView.Items(1).SubItems(12).Text)
                            OutputDir = OutputDir & "\" & Main.lView.Items(1).SubItems(12).Text
                            FileIO.FileSystem.CreateDirectory(OutputDir & "\" & Main.lView.Items(1).SubItems(10).Text)
                            OutputDir = OutputDir & "\" & Main.lView.Items(1).SubItems(10).Text

                        Case "<Artist> \ <Album> \ <Year>"
                            FileIO.FileSystem.CreateDirectory(OutputDir & "\" & Main.lView.Items(1).SubItems(9).Text)
                            OutputDir = OutputDir & "\" & Main.lView.Items(1).SubItems(9).Text
                            FileIO.FileSystem.CreateDirectory(OutputDir & "\" & Main.lView.Items(1).SubItems(10).Text)
                            OutputDir = OutputDir & "\" & Main.lView.Items(1).SubItems(10).Text
                            FileIO.FileSystem.CreateDirectory(OutputDir & "\" & Main.lView.Items(1).SubItems(12).Text)
                            OutputDir = OutputDir & "\" & Main.lView.Items(1).SubItems(12).Text


                        Case "<Artist>"
                            FileIO.FileSystem.CreateDirectory(OutputDir & "\" & Main.lView.Items(1).SubItems(9).Text)
                            OutputDir = OutputDir & "\" & Main.lView.Items(1).SubItems(9).Text
                    End Select
                End If
            End If
        Catch
        End Try
        ' A backslash is added only when OutputDir does not already end in one. For example,
        ' "D:\Out" and "D:\Out\" both give "D:\Out\Song.mp3".
        If Mid(OutputDir, Len(OutputDir), 1) <> "\" Then
            strOutputFileName = OutputDir & "\" & strCleanInputFileName
        Else
            strOutputFileName = OutputDir & strCleanInputFileName
        End If

        ' The field is updated on every call. initEncoder's success check and other encoders that
        ' call this method again all see the latest path.
        OutputFileName = strOutputFileName
        Return strOutputFileName
    End Function

    ''' <summary>
    ''' Builds the lame switches in the order channel mode, resample rate, bitrate mode, then
    ''' optional flags. Example: "Joint Stereo", "48", VBR with a range of 128 to 320 gives " -m j
    ''' --resample 48  --vbr-new -b 128 -B 320 ".
    ''' </summary>
    Public Function CreateMP3Rules() As String
        Dim CBR As String = " --cbr -b 192 "
        Dim Channels As String
        Dim ResampleCalc As String
        Dim StrictMinBitrate As String
        Dim DisabelVBRTag As String
        Dim StrictISO As String
        Dim DisableShortBlocks As String
        Dim KeepAllFrequencies As String
        Dim CRCErrorProtection As String
        Dim MarkAsCopyright As String
        Dim NonOriginal As String

        StrictMinBitrate = ""
        DisabelVBRTag = ""
        StrictISO = ""
        DisableShortBlocks = ""
        KeepAllFrequencies = ""
        CRCErrorProtection = ""
        MarkAsCopyright = ""
        NonOriginal = ""

        ' Unknown frequency texts fall back to 44.1, so --resample is always present.
        Select Case My.Settings.Frequency
            Case "8" : ResampleCalc = " 8 "
            Case "11.025" : ResampleCalc = " 11.025 "
            Case "12" : ResampleCalc = " 12 "
            Case "16" : ResampleCalc = " 16 "
            Case "22.050" : ResampleCalc = " 22.050 "
            Case "24" : ResampleCalc = " 24 "
            Case "32" : ResampleCalc = " 32 "
            Case "44.1" : ResampleCalc = " 44.1 "
            Case "48" : ResampleCalc = " 48 "
            Case Else : ResampleCalc = " 44.1 "
        End Select
        ResampleCalc = " --resample" & ResampleCalc

        Select Case My.Settings.Channels
            Case "Stereo" : Channels = " s "
            Case "Mono" : Channels = " m "
            Case "Force Mid/Side Stereo" : Channels = " f "
            Case "Joint Stereo" : Channels = " j "
            Case "Auto" : Channels = " a "
            Case Else : Channels = " s "
        End Select
        Channels = " -m" & Channels

        ' These three assignments overwrite the same variable, so the last enabled mode wins:
        ' Quality over VBR over CBR. With none enabled, the " --cbr -b 192 " default stays.
        If My.Settings.UseCBR Then CBR = " --cbr -b " & My.Settings.CBRBitrate & " "
        If My.Settings.UseVBR Then CBR = " --vbr-new -b " & My.Settings.MinVBR & " -B " & My.Settings.MaxVBR & " "
        If My.Settings.UseQuality Then CBR = " --vbr-new -V " & My.Settings.Quality & " "

        ' A preset replaces whichever bitrate mode was chosen above, but only for PresetType 1 to
        ' 6. Any other value keeps the earlier choice.
        If My.Settings.UsePreset = True Then
            Select Case My.Settings.PresetType
                Case 1 : CBR = " --vbr-new --preset medium "
                Case 2 : CBR = " --vbr-new --preset fast standard "
                Case 3 : CBR = " --vbr-new --preset standard "
                Case 4 : CBR = " --vbr-new --preset fast extreme "
                Case 5 : CBR = " --vbr-new --preset extreme "
                Case 6 : CBR = " --vbr-new --preset insane "
            End Select
        End If

        ' -F is added only together with VBR. -t is added only when some VBR-style mode (VBR,
        ' Quality or Preset) is enabled.
        If My.Settings.StrictlyMinBitrate And My.Settings.UseVBR Then StrictMinBitrate = " -F "
        If My.Settings.DisabelVBRTag And (My.Settings.UseVBR Or My.Settings.UseQuality Or My.Settings.UsePreset) Then DisabelVBRTag = " -t "
        If My.Settings.StrictISO Then StrictISO = " --strictly-enforce-iso "
        If My.Settings.DisableShortBlocks Then DisableShortBlocks = " --noshort "
        If My.Settings.KeepAllFrequencies Then KeepAllFrequencies = " -k "
        If My.Settings.CRCErrorProtection Then CRCErrorProtection = " -p "
        If My.Settings.MarkAsCopyright Then MarkAsCopyright = " -c "
        If My.Settings.NonOriginal Then NonOriginal = " -o "

        ' Every piece is either empty or padded with spaces, so plain concatenation keeps the
        ' switches separated.
        Dim Output As String = Channels & ResampleCalc & CBR & StrictMinBitrate & DisabelVBRTag & StrictISO & DisableShortBlocks & KeepAllFrequencies & CRCErrorProtection & MarkAsCopyright & NonOriginal
        Return Output
    End Function

    ''' <summary>
    ''' Returns the oggenc switches. As with MP3, the last enabled mode wins: Quality over VBR over
    ''' CBR. Example: quality 5, frequency 44100, "Stereo" gives " -q 5 --resample 44100 -C 2".
    ''' </summary>
    Function CreateOGGRules()
        Dim Output As String = ""

        ' If no mode is enabled, Output stays empty, and only --resample and the channel switch
        ' follow.
        If My.Settings.OGGEnableCBR Then
            Output = " -b " & My.Settings.OGGBitrate & " "
        End If


        If My.Settings.OGGEnableVBR Then
            Output = " -m " & My.Settings.OGGMinBitrate & " -M " & My.Settings.OGGMaxBitrate & " "
        End If

        If My.Settings.OGGEnableQuality Then
            Output = " -q " & My.Settings.OGGQuality
        End If

        ' --resample is always added. If OGGFrequency is empty, the switch has no value.
        Output = Output & " --resample " & My.Settings.OGGFrequency

        ' Only "Stereo" and "Mono" add -C. Any other value lets oggenc keep the source's channel
        ' count.
        Select Case My.Settings.OGGChannels
            Case "Stereo"
                Output = Output & " -C " & 2
            Case "Mono"
                Output = Output & " -C " & 1
        End Select

        Return Output
    End Function


    ''' <summary>
    ''' Builds wavpack switches. The noise shaping, peak, correction-file and maximum-hybrid options
    ''' apply only inside hybrid mode. Fast mode and low priority apply in either mode. Example:
    ''' hybrid at 256 with a correction file gives " -b256  -c ".
    ''' </summary>
    Public Function CreateWVRules() As String
        Dim Output As String = ""

        If My.Settings.WVEnableHybridCompression Then
            ' -bn                                  enable hybrid compression
            Output = " -b" & My.Settings.WVKbps & " "

            If My.Settings.WVNoiseShapingOverride Then
                ' -s1                                  noise shaping override
                Output = Output & "-s1 "
            End If

            If My.Settings.WVCalculatePeak Then
                '-n                                   calculate (display) PSNR and peak errors
                Output = Output & "-n "
            End If

            If My.Settings.WVCreateCorrectionFile Then
                Output = Output & " -c "
            End If

            If My.Settings.WVMaximumHybridCompression Then
                '-cc                                  maximum hybrid compression (hurts lossy quality!)
                Output = Output & " -cc "
            End If
        End If

        If My.Settings.WVFastMode Then
            Output = Output & " -f "
        End If

        If My.Settings.WVRunAtLowPriority Then
            Output = Output & " -l "
        End If

        Return Output
    End Function

    ''' <summary>
    ''' Maps the compression name to the number used after mac.exe's -c switch. Unknown names give
    ''' 2000, the same as "Normal".
    ''' </summary>
    Public Function CreateAPERules() As Long

        Select Case My.Settings.MonkeyCoompression
            Case "Fast" : Return 1000
            Case "Normal" : Return 2000
            Case "High" : Return 3000
            Case "Extra High" : Return 4000
            Case "Insane" : Return 5000
            Case Else : Return 2000
        End Select

    End Function

    ''' <summary>
    ''' Starts with a fixed --cbr bitrate and appends one switch per enabled option, in a fixed
    ''' order. Example: bitrate 48 with parametric stereo disabled gives " --cbr 48 --nops".
    ''' </summary>
    Public Function CreateWinAMPRule() As String
        Dim Output As String = " --cbr " & My.Settings.WinAMPAAC_Bitrate

        If My.Settings.WinAMPAAC_DisableParametricStereo Then
            Output = Output & " --nops"
        End If


        If My.Settings.WinAMPAAC_PreferIndependentStero Then
            Output = Output & " --is"
        End If

        If My.Settings.WinAMPAAC_PreferDualChannel Then
            Output = Output & " --dc"
        End If

        If My.Settings.WinAMPAAC_ProduceMPEG2 Then
            Output = Output & " --mpeg2aac"
        End If

        If My.Settings.WinAMPAAC_UseLCAAC Then
            Output = Output & " --lc"
        End If

        If My.Settings.WinAMPAAC_UseAACPlus Then
            Output = Output & " --high"
        End If

        Return Output


    End Function

    ''' <summary>
    ''' faac switches for raw ".aac" output. AACQuality chooses whether AACBitrateValue is passed as
    ''' -q or -b. MPEG version 2 or 4 follows AACMpeg2, and the LC object type is always set.
    ''' </summary>
    Public Function CreateAACRules() As String
        Dim Output As String = " -P -X --tns "


        If My.Settings.AACQuality Then
            Output = Output & " -q " & My.Settings.AACBitrateValue & " "
        Else
            Output = Output & " -b " & My.Settings.AACBitrateValue & " "
        End If

        If My.Settings.AACMpeg2 = True Then
            Output = Output & " --mpeg-vers 2 --obj-type LC "
        Else
            Output = Output & " --mpeg-vers 4 --obj-type LC "
        End If

        Return Output
    End Function

    ''' <summary>
    ''' Only the block whose name equals AACEncoder contributes, so the result is empty for any
    ''' other encoder. The faac block matches CreateAACRules plus -w.
    ''' </summary>
    Public Function CreateMP4Rules() As String
        Dim Output As String = ""

        If My.Settings.AACEncoder = "faac" Then
            Output = " -P -X --tns -w "
            If My.Settings.AACQuality Then
                Output = Output & " -q " & My.Settings.AACBitrateValue & " "
            Else
                Output = Output & " -b " & My.Settings.AACBitrateValue & " "
            End If

            If My.Settings.AACMpeg2 = True Then
                Output = Output & " --mpeg-vers 2 --obj-type LC "
            Else
                Output = Output & " --mpeg-vers 4 --obj-type LC "
            End If
        End If

        If My.Settings.AACEncoder = "nero" Then
            Select Case My.Settings.Nero_Method
                ' The Replace call turns a decimal comma into a point, for example "0,45" into
                ' "0.45", so the value is written with a point whatever the culture. Nero_Method
                ' values other than 1 to 3 add no rate switch.
                Case 1 : Output = Output & " -q " & Replace(My.Settings.Nero_TargetQuality, ",", ".", 1)
                Case 2 : Output = Output & " -b " & My.Settings.Nero_Bitrate
                Case 3 : Output = Output & " -cbr " & My.Settings.Nero_CBR
            End Select
            Output = Output & " -ignorelength "

            If My.Settings.Nero_HintTrack = True Then
                Output = Output & " -hinttrack "
            End If
        End If

        If My.Settings.AACEncoder = "neroaac" Then
            If My.Settings.NeroAAC_CBR Then
                Output = Output & " -cbr " & My.Settings.NeroAAC_CBRSetting & " "

            Else
                Output = Output & " -vbr " & My.Settings.NeroAAC_VBRSetting & " "
            End If

            If My.Settings.NeroAAC_QualityHigh Then
                Output = Output & " -quality high "
            Else
                Output = Output & " -quality fast "
            End If

            ' Only this exact display text selects HE. Every other profile value sends LC.
            If My.Settings.NeroAAC_Profile = "-he (high efficiency) default for CBR <= 96 kbps" Then
                Output = Output & " -profile HE "
            Else
                Output = Output & " -profile LC "
            End If
        End If


        Return Output
    End Function

    ''' <summary>
    ''' Builds mp4als switches, starting with -v. Example: optimisation on, predictor order 10,
    ''' "Best" gives " -v  -a -o10 -z3 ".
    ''' </summary>
    Public Function CreateALSRules() As String
        Dim strrule As String = " -v " 'Verbose


        If My.Settings.ALS_APO Then
            strrule = strrule & " -a " ' Activate ALS parameter optimization
            ' * [default: OFF]
        End If


        If My.Settings.ALS_ISC Then
            strrule = strrule & " -i " ' Independent stereo coding
            ' * [default: OFF]
        End If

        If My.Settings.ALS_LTP Then
            strrule = strrule & " -p " ' Switch on optional LTP for mono probe
            ' frames
            ' * [default: OFF]
        End If

        ' "-o" has no leading space. It relies on the preceding piece ending in a space, which "
        ' -v ", " -a ", " -i " and " -p " all do.
        strrule = strrule & "-o" & My.Settings.ALS_PO   ' Specify predictor
        ' order POS [default: 0]

        Select Case My.Settings.ALS_RLSMLS
            Case "Quick" : strrule = strrule & " -z1 " ' Use Levinson-Durbin algorithm
            Case "Medium" : strrule = strrule & " -z2 " 'Use RLS-LD algorithm
            Case "Best" : strrule = strrule & " -z3 " 'Use RLS algorithm
        End Select

        Return strrule
    End Function

    Private Function encCallBack() As ENCODEPROC

    End Function

    ''' <summary>
    ''' Mirrors the Progress event of cAPE onto Main.pgFile as a percentage.
    ''' </summary>
    Private Sub cAPE_Progress(ByRef progressPercent As Integer) Handles cAPE.Progress
        Main.pgFile.Value = progressPercent
    End Sub


    ''' <summary>
    ''' Encodes in-process: BASS decodes the input, and BassWma writes WMA. The mode comes from
    ''' WMA_VBR and WMA_CBR, and the channel count from WMA_Mono (1 channel, otherwise 2). It
    ''' returns False if BASS or the WMA file cannot be opened, and True once the loop ends.
    ''' </summary>
    Public Function EncoderWMA(ByVal strInputfilename As String, ByVal OutputDir As String) As Boolean

        'decoding options
        On Error GoTo 0
        Dim lStream As Integer
        Dim data(32768) As Short
        Dim strExtension As String = ""
        Dim strEncoderPath As String

        'encoding options
        Dim Encode As Integer

        Dim tmpout As Boolean


        strEncoderPath = My.Application.Info.DirectoryPath()


        'get output
        Dim strOutputfilename As String = createOutputFileName(strInputfilename, "wma", OutputDir)

        ' Device 0 is BASS's no-sound device. Decoding needs no audio output. On failure the
        ' method returns before the GUI is disabled.
        If Bass.BASS_Init(0, 44100, BASSInit.BASS_DEVICE_DEFAULT, 0, Nothing) = False Then
            Main.InfoStrip.Text = "Error init device."
            Return False
        End If

        'get fileinfo
        Dim f As IO.FileInfo = My.Computer.FileSystem.GetFileInfo(InputFileName)
        strExtension = LCase(f.Extension)
        Dim strLongInputSize As Long = f.Length


        'disable GUI
        Main.ActivateGUI(False)

        'createStream
        lStream = Bass.BASS_StreamCreateFile(InputFileName, 0, 0, BASSStream.BASS_STREAM_DECODE)


        ' The progress bar is scaled in bytes of decoded data. When BASS reports no length, a
        ' fixed maximum of 100000000 is used instead.
        If Bass.BASS_ChannelGetLength(lStream) > 0 Then
            Main.pgAll.Maximum = Bass.BASS_ChannelGetLength(lStream)
        Else
            Main.pgAll.Maximum = 100000000
        End If
        '************************************************************************************
        '************************************************************************************
        'preset quality
        Dim quality As Integer
        ' Unlisted texts leave quality at 0.
        Select Case My.Settings.WMA_VBRBitrates
            Case "10% - ~ 70 kbps" : quality = 10
            Case "25% - ~ 95 kbps" : quality = 25
            Case "50% - ~ 110 kbps" : quality = 50
            Case "75% - ~ 160 kbps" : quality = 75
            Case "90% - ~ 295 kbps" : quality = 90
            Case "100% - ~ 1060 kbps (Loessless)" : quality = 100
        End Select

        'select mode vbr/cbr
        If My.Settings.WMA_VBR = True Then
            If My.Settings.WMA_Mono Then
                Encode = BassWma.BASS_WMA_EncodeOpenFile(My.Settings.WMA_Frequency, 1, BASSWMAEncode.BASS_WMA_ENCODE_SCRIPT, quality, strOutputfilename)
            Else
                Encode = BassWma.BASS_WMA_EncodeOpenFile(My.Settings.WMA_Frequency, 2, BASSWMAEncode.BASS_WMA_ENCODE_SCRIPT, quality, strOutputfilename)
            End If
        End If

        ' If both VBR and CBR are set, this second call opens the file again, and Encode keeps the
        ' CBR handle.
        If My.Settings.WMA_CBR Then
            If My.Settings.WMA_Mono Then
                Encode = BassWma.BASS_WMA_EncodeOpenFile(My.Settings.WMA_Frequency, 1, BASSWMAEncode.BASS_WMA_ENCODE_SCRIPT, My.Settings.WMA_CBRBitrates, strOutputfilename)
            Else
                Encode = BassWma.BASS_WMA_EncodeOpenFile(My.Settings.WMA_Frequency, 2, BASSWMAEncode.BASS_WMA_ENCODE_SCRIPT, My.Settings.WMA_CBRBitrates, strOutputfilename)
            End If
        End If

        '************************************************************************************
        '************************************************************************************
        If Encode = 0 Then
            ' Encode is still 0 when neither VBR nor CBR is set or the file could not be opened.
            ' The decode stream and BASS are freed and the GUI is re-enabled before leaving.
            Main.SetEvent("Error during encode ...", 1)
            Bass.BASS_StreamFree(lStream)
            Bass.BASS_Free()
            Main.ActivateGUI(True)
            Return False
        End If


        Bass.BASS_ChannelPlay(lStream, False)
        Main.SetEvent("Encoding : " & strOutputfilename, 1)


        ' The loop runs until BASS reports the decode stream stopped, which happens at the end of
        ' the input. Each pass reads a block, writes it to the encoder and runs DoEvents so the
        ' form stays responsive.
        While (Bass.BASS_ChannelIsActive(lStream) <> BASSActive.BASS_ACTIVE_STOPPED)
            ' The guard keeps Value from exceeding Maximum, which a WinForms ProgressBar rejects
            ' with an exception. That case can happen when the fixed maximum is used.
            If Bass.BASS_ChannelGetPosition(lStream) < Main.pgAll.Maximum Then
                Main.pgAll.Value = Bass.BASS_ChannelGetPosition(lStream)
            End If
            ' Asks for up to 32768 bytes, which is 16384 16-bit samples. That fits in data, which
            ' holds 32769 Short elements.
            Dim len As Integer = Bass.BASS_ChannelGetData(lStream, data(0), 32768)
            ' The last block of a file is shorter: only the bytes read are written.
            If len > 0 Then BassWma.BASS_WMA_EncodeWrite(Encode, data, len)
            My.Application.DoEvents()
        End While

        ' The decoder and BASS are released before BASS_WMA_EncodeClose.
        Bass.BASS_StreamFree(lStream)
        Bass.BASS_Free()
        BassWma.BASS_WMA_EncodeClose(Encode)
        Main.pgAll.Value = 0


        tmpout = True

        Main.ActivateGUI(True)


        Return tmpout
    End Function

    ''' <summary>
    ''' Runs rkau.exe with CreateRKARules, then the quoted input and output. It returns True after
    ''' the tool exits, whatever its result.
    ''' </summary>
    Public Function EncoderRKA(ByVal strInputfilename As String, ByVal OutputDir As String) As Boolean
        On Error GoTo 0

        Dim EncodeRule As String = ""
        Dim StartEncode As String = My.Application.Info.DirectoryPath() & "\Encoder\rkau.exe "

        Dim strOutputFilename As String = createOutputFileName(strInputfilename, "rka", OutputDir)

        EncodeRule = CreateRKARules()

        StartEncode = My.Application.Info.DirectoryPath() & "\Encoder\rkau.exe " & " " & EncodeRule & " " & Chr(34) & strInputfilename & Chr(34) & " " & Chr(34) & strOutputFilename & Chr(34)

        Main.SetEvent("Encode: " & strInputfilename & " to : " & strOutputFilename, 1)
        Main.SetEvent(StartEncode, 1)
        Main.Update()
        Main.ActivateGUI(False)
        Shell(StartEncode, AppWinStyle.Hide, True)
        Main.ActivateGUI(True)
        Main.Update()
        Return True

    End Function

    ''' <summary>
    ''' Builds rkau switches. The level is always present, "-s+" and "-t-" are added for their
    ''' settings, and the final switch is -q or -v. Example: level 2, separate channels, streaming
    ''' off, mode 1 with value 3 gives " -l2  -s+ -t- -q3".
    ''' </summary>
    Public Function CreateRKARules() As String

        Dim EncodeRule As String = ""

        'insert the compression level
        EncodeRule = EncodeRule & " -l" & My.Settings.rka_CompressionLevel & " "

        'seperate stereo channels
        If My.Settings.rka_SeparateStereoChannels = True Then
            EncodeRule = EncodeRule & " -s+"
        End If

        'streaming format deactivated
        If My.Settings.rka_StreamingFormat = False Then
            EncodeRule = EncodeRule & " -t-"
        End If

        'choose the lossy mode
        If My.Settings.rka_Mode = 1 Then
            ' rka_Mode 1 sends the simple lossy value with -q. Every other mode sends the VRQ
            ' value with -v.
            EncodeRule = EncodeRule & " -q" & My.Settings.rka_SimpleLossyMode
        Else
            EncodeRule = EncodeRule & " -v" & My.Settings.rka_VRQLossyMode
        End If

        Return EncodeRule
    End Function

    ''' <summary>
    ''' Runs speexenc.exe with CreateSPXRules, then the quoted InputFileName field and the output.
    ''' There is no Return statement, so the result is always False.
    ''' </summary>
    Public Function EncoderSPX(ByVal strInputfilename As String, ByVal OutputDir As String) As Boolean
        On Error GoTo 0
        Dim strOutputfile As String 'Outputfile
        Dim strEncoderPath As String = ""
        Dim strExtension As String = ""

        strEncoderPath = My.Application.Info.DirectoryPath()


        strOutputfile = createOutputFileName(strInputfilename, "spx", OutputDir)
        Dim f As IO.FileInfo = My.Computer.FileSystem.GetFileInfo(InputFileName)
        strExtension = LCase(f.Extension)
        Dim strLongInputSize As Long = f.Length

        strEncoderPath = My.Application.Info.DirectoryPath() & "\Encoder\speexenc.exe " & CreateSPXRules() & " " & Chr(34) & InputFileName & Chr(34) & " " & Chr(34) & strOutputfile & Chr(34)

        Main.SetEvent(strEncoderPath, 1)
        Main.SetEvent("Encoding : " & strOutputfile, 1)
        Main.ActivateGUI(False)
        My.Application.DoEvents()
        Shell(strEncoderPath, AppWinStyle.Hide, True)
        Main.ActivateGUI(True)
        My.Application.DoEvents()
        Main.Update()
    End Function

    ''' <summary>
    ''' Adds at most one band switch, then the quality, optional VBR and ABR, the complexity, and a
    ''' fixed --stereo --rate 44100. Example: "Wideband", quality "8", VBR off gives " -w --quality
    ''' 8 --comp ... --stereo --rate 44100 ".
    ''' </summary>
    Public Function CreateSPXRules() As String
        Dim StrRules As String = " "

        If My.Settings.SPX_Band = "Wideband" Then
            StrRules = StrRules & "-w "
        End If

        If My.Settings.SPX_Band = "Narrowband" Then
            StrRules = StrRules & "-n "
        End If

        If My.Settings.SPX_Band = "Ultra-Wideband" Then
            StrRules = StrRules & "-u "
        End If

        ' Mid takes the first two characters of the setting. A value like "10 (best)" yields "10".
        ' A one-character value is taken whole.
        StrRules = StrRules & "--quality " & Mid(My.Settings.SPX_Quality, 1, 2) & " "

        If My.Settings.SPX_VBR Then
            StrRules = StrRules & "--vbr "
        End If

        If My.Settings.SPX_ABR Then
            StrRules = StrRules & "--abr " & Mid(My.Settings.SPX_ABRRate, 1, 2) & " "
        End If

        'Komplexitaet
        StrRules = StrRules & "--comp " & Mid(My.Settings.SPX_Compexity, 1, 2) & " --stereo --rate 44100 "

        Return StrRules
    End Function

    Public Function CreateTwoLameRules() As String
        Dim output As String = ""
        Dim RemainChars As String = ""

        'Activate VBR or normal Bitrate
        If My.Settings.TwoLame_VBR Then
            output = output & " -v -b " & My.Settings.TwoLame_Bitrate & " -B " & My.Settings.TwoLame_UpperBitrate
        Else
            output = " -b " & My.Settings.TwoLame_Bitrate
        End If

        ' Downmix replaces the channel-mode switch. An unlisted channel text adds nothing.
        If Not My.Settings.TwoLame_Downmix Then
            Select Case My.Settings.TwoLame_Channels
                Case "Stereo"
                    output = output & " -m s"
                Case "Joint-Stereo"
                    output = output & " -m j"
                Case "Mono"
                    output = output & " -m m"
                Case "Auto"
                    output = output & " -m a"
            End Select
        Else
            output = output & " -a"
        End If

        If My.Settings.TwoLame_QuickNum Then
            output = output & " -q"
        End If

        If My.Settings.TwoLame_SingleFrame Then
            output = output & " -S"
        End If

        ' Exactly one of --original or -o is always added.
        If My.Settings.TwoLame_Original Then
            output = output & " --original"
        Else
            output = output & " -o"
        End If

        If My.Settings.TwoLame_Protected Then
            output = output & " -p"
        End If

        If My.Settings.TwoLame_DeEmphasis Then
            output = output & " -e"
        End If

        If My.Settings.TwoLame_Copyright Then
            output = output & " -c"
        End If

        output = output & " "
        Return output
    End Function

    ''' <summary>
    ''' Decodes strInputFile with BASS and pipes the decoded audio to a lame.exe command through
    ''' BassEnc. strEncoderString is not part of that command. It always returns True.
    ''' </summary>
    Function BassEnc2(ByVal strFormat As String, ByVal strInputFile As String, ByVal strEncoderString As String) As Boolean
        Dim encHandle As Integer
        Dim encHandleDecoder As Integer
        Dim tmpout As Boolean = False

        'Init Bass
        Bass.BASS_Init(0, 44100, BASSInit.BASS_DEVICE_DEFAULT, IntPtr.Zero, Nothing)

        ' Only the listed formats get a decode stream. WMA goes through the BassWma loader. Any
        ' other format leaves the handle at 0.
        Select Case strFormat
            Case "mp3", "mp2", "mp1", "ogg", "aiff", "aifc", "wav"

                encHandleDecoder = Bass.BASS_StreamCreateFile(strInputFile, 0, 0, BASSStream.BASS_STREAM_DECODE)
            Case "wma"
                encHandleDecoder = BassWma.BASS_WMA_StreamCreateFile(strInputFile, 0, 0, BASSStream.BASS_STREAM_DECODE)
        End Select

        'start the ext encoder
        System.Diagnostics.Debug.WriteLine(CType(Bass.BASS_ErrorGetCode, BASSErrorCode).ToString)
        ' Inside the lame command, "-" reads the audio from standard input. BassEnc writes there
        ' the data that passes through the decode channel.
        encHandle = BassEnc.BASS_Encode_Start(encHandleDecoder, My.Application.Info.DirectoryPath & "\Encoder\lame.exe -r -x --bitwidth 16 -s 44.1 - C:\ASI-Project\output.mp3", 0, Nothing, 0)

        If encHandle = 0 Then
            System.Diagnostics.Debug.WriteLine("Could not start encoder")
        Else

            'start decoder
            Bass.BASS_ChannelPlay(encHandleDecoder, False)

            'routing data
            Dim data(20000) As Byte
            Dim l As Integer

            ' Reading the decode channel is what drives the encoder. Each 20000-byte block is
            ' passed on by BassEnc as it is fetched, and the copy left in data is not used.
            While (Bass.BASS_ChannelIsActive(encHandleDecoder) = BASSActive.BASS_ACTIVE_PLAYING)
                l = Bass.BASS_ChannelGetData(encHandleDecoder, data(0), 20000)
            End While

            ' stop encoding
            BassEnc.BASS_Encode_Stop(encHandleDecoder)

        End If
        'Free the decoder
        Bass.BASS_StreamFree(encHandleDecoder)
        Bass.BASS_Free()
        ' tmpout is set to True on every path, including when the encoder did not start.
        tmpout = True
        Return tmpout
    End Function

End Class
End Namespace
