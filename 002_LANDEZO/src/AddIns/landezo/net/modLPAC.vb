' Wraps a native codec library that encodes wave files to .pac and decodes them back. The enums
' name its integer return codes and options, and the Declare statements bind its two exported
' functions. EncodeLPAC and DecoderLPAC call those functions and hand back the raw code.
' clsDecoder calls DecodePacFile_dll directly and compares the result against lpacDecoderReturn.
Imports System.IO
Namespace AddIns.landezo.net
Module modLPAC
    ' program return codes
    Enum lpacEncoderReturn As Integer
        enSuccessfull = 0
        enEncoderConstructionFailed = 1
        enFileOpenFailed = 2
        enEncodingFailed = 3
    End Enum

    ''' <summary>
    ''' Decoder codes are ordered differently from the encoder codes, so a result must be compared
    ''' with the enum of the call that produced it.
    ''' </summary>
    Enum lpacDecoderReturn As Integer
        deSuccessfull = 0
        deCRCFaild = 1
        deDecodingFailed = 2
        deDecoderConstructionFaild = 3
        deFileOpenFailed = 4
    End Enum

    Enum lpacRandomAccessOption As Integer
        raOFF = 0
        raON = 1
    End Enum

    Enum lpacJointStereoOption As Integer
        jsOFF = 0
        jsON = 1
    End Enum

    Enum lpacCompMode As Integer
        lpacFAST = 1
        lpacSimple = 2
        lpacMedium = 3
        lpacHigh = 4
        lpacExtraHigh = 5
    End Enum

    Structure lpacFormat
        Dim Compression As Long
        Dim JointStereo As Long
        Dim RandomAccess As Long
    End Structure

    Declare Function EncodeWaveFile_dll Lib "lpac_codec_api.dll" Alias "EncodeWaveFile" (ByVal strInFile As String, ByVal strOutFile As String, ByVal Version As Integer, ByVal CompMode As Integer, ByVal Joint As Integer, ByVal RA As Long) As Long
    Declare Function DecodePacFile_dll Lib "lpac_codec_api.dll" Alias "DecodePacFile" (ByVal strInputFile As String, ByVal strOutputFile As String) As Long

    Public Function EncodeLPAC(ByVal strInputFile As String, ByVal strOutputFile As String, ByVal Version As Integer, ByVal CompMode As Integer, ByVal JointStereo As Integer, ByVal RA As Integer) As Integer
        On Error Resume Next

        ' Any version other than 6 is replaced with 6, so callers cannot choose another one.
        If Version <> 6 Then Version = 6 ' constant
        Dim Res As Long = lpacEncoderReturn.enEncodingFailed
        Res = EncodeWaveFile_dll(strInputFile, strOutputFile, Version, CompMode, JointStereo, RA)
        EncodeLPAC = Res
    End Function

    Public Function DecoderLPAC(ByVal strInputFile As String, ByVal strOutputFile As String) As Long
        On Error Resume Next

        ' The preset failure code stays in place if the call throws and On Error Resume Next skips
        ' the assignment.
        Dim res As Long = lpacDecoderReturn.deDecodingFailed
        res = DecodePacFile_dll(strInputFile, strOutputFile)
        DecoderLPAC = res
    End Function
End Module
End Namespace
