' Wraps the encode and decode entry points of a native codec library. The enums name the result
' codes and the option values. EncodeLPAC forces version 6 and passes the compression mode,
' joint-stereo flag and random-access flag straight through. DecoderLPAC passes only the two file
' paths. Both return the native result code unchanged.
Namespace LANDEZO.net
Module modLPAC
    Public Enum lpacEncoderReturn
        enSuccessfull = 0
        enEncoderConstructionFailed = 1
        enFileOpenFailed = 2
        enEncodingFailed = 3
    End Enum
    ''' <summary>
    ''' Decoder codes differ from encoder codes: 1 means a CRC failure here, but a construction
    ''' failure for the encoder.
    ''' </summary>
    Public Enum lpacDecoderReturn
        deSuccessfull = 0
        deCRCFaild = 1
        deDecodingFailed = 2
        deDecoderConstructionFaild = 3
        deFileOpenFailed = 4
    End Enum
    ''' <summary>
    ''' These values run from 1 to 5, with no zero member.
    ''' </summary>
    Public Enum lpacCompMode
        lpacFAST = 1
        lpacSimple = 2
        lpacMedium = 3
        lpacHigh = 4
        lpacExtraHigh = 5
    End Enum
    Public Enum lpacJointStereoOption
        jsOFF = 0
        jsON = 1
    End Enum
    Public Enum lpacRandomAccessOption
        raOFF = 0
        raON = 1
    End Enum
    Public Structure lpacFormat
        Dim Compression As Long
        Dim JointStereo As Long
        Dim RandomAccess As Long
    End Structure

    Declare Function EncodeWaveFile_dll Lib "lpac_codec_api.dll" Alias "EncodeWaveFile" (ByVal strInFile As String, ByVal strOutFile As String, ByVal Version As Integer, ByVal CompMode As Integer, ByVal Joint As Integer, ByVal RA As Long) As Long
    Declare Function DecodePacFile_dll Lib "lpac_codec_api.dll" Alias "DecodePacFile" (ByVal strInputFile As String, ByVal strOutputFile As String) As Long

    Public Function EncodeLPAC(ByVal strInputFile As String, ByVal strOutputFile As String, ByVal Version As Integer, ByVal CompMode As Integer, ByVal JointStereo As Integer, ByVal RA As Integer) As Integer
        ' Any exception from the native call is swallowed, and the return value is left at enEncodingFailed.
        On Error Resume Next
        ' Any requested version other than 6 is replaced by 6, so a value of 5 is ignored.
        If Version <> 6 Then Version = 6
        Dim Encoder As Long = lpacEncoderReturn.enEncodingFailed
        Encoder = EncodeWaveFile_dll(strInputFile, strOutputFile, Version, CompMode, JointStereo, RA)
        Return Encoder
    End Function

    Public Function DecoderLPAC(ByVal strInputFile As String, ByVal strOutputFile As String) As Long
        ' If the native call raises an error, the result stays at deDecodingFailed, which is 2.
        On Error Resume Next
        Dim Decoder As Long = lpacDecoderReturn.deDecodingFailed
        Decoder = DecodePacFile_dll(strInputFile, strOutputFile)
        Return Decoder
    End Function

End Module
End Namespace
