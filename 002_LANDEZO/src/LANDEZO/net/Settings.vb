Imports Microsoft.Win32

Namespace LANDEZO.net
''' <summary>
''' The table of audio formats the program reads (and which of them it also writes), and the
''' registry look-ups for the Winamp and Nero folders.
''' </summary>
Public Class Settings

    Public Structure FormatEntry
        ''' <summary>The file extension without the dot.</summary>
        Public Format As String
        ''' <summary>True when clsEncoder can write this format.</summary>
        Public Encoder As Boolean
    End Structure

    ''' <summary>The last index of DeEncoder (callers loop 0 To formatCount).</summary>
    Public formatCount As Integer
    Public DeEncoder() As FormatEntry

    Private Shared ReadOnly EncoderFormats() As String = {"mp3", "flac", "mpc", "ofr", "ogg", "wv", "ape", "shn", "wav", "aac", "mp4", "tta", "mp2", "la", "pac", "als", "wma", "rka", "spx", "tak"}
    Private Shared ReadOnly DecoderOnlyFormats() As String = {"mp1", "aiff", "mpp", "mp+", "ofs", "m4a", "apl", "cda", "cue"}

    Public Sub New()
        Dim all As New List(Of FormatEntry)
        For Each f As String In EncoderFormats
            all.Add(New FormatEntry With {.Format = f, .Encoder = True})
        Next
        For Each f As String In DecoderOnlyFormats
            all.Add(New FormatEntry With {.Format = f, .Encoder = False})
        Next
        DeEncoder = all.ToArray()
        formatCount = DeEncoder.Length - 1
    End Sub

    ''' <summary>Winamp's install folder from the registry, or "" when it isn't installed.</summary>
    Public Function GetWinAMPDirectory() As String
        Return RegValue("HKEY_CURRENT_USER\Software\Winamp", "")
    End Function

    ''' <summary>Nero's install folder from the registry, or "" when it isn't installed.</summary>
    Public Function GetNeroDirectory() As String
        Return RegValue("HKEY_LOCAL_MACHINE\SOFTWARE\Nero\Shared", "NeroAPI")
    End Function

    Private Function RegValue(ByVal key As String, ByVal name As String) As String
        Try
            Return CStr(If(Registry.GetValue(key, name, ""), ""))
        Catch ex As Exception
            Return ""
        End Try
    End Function

End Class
End Namespace
