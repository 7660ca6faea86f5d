' Stand-in for CueSharp: reads a cue sheet (PERFORMER, TITLE, FILE, TRACK, INDEX, PREGAP, POSTGAP,
' ISRC) into the members LANDEZO uses.
Imports System.IO
Imports System.Text

Namespace CueSharp

    ''' <summary>A time in a cue sheet, mm:ss:ff (75 frames a second).</summary>
    Public Structure Index
        Public Number As Integer
        Public Minutes As Integer
        Public Seconds As Integer
        Public Frames As Integer
    End Structure

    Public Class AudioFile
        Public Filename As String = ""
        Public Filetype As String = ""
    End Class

    Public Class Track
        Public TrackNumber As Integer
        Public DataType As String = ""
        Public Title As String = ""
        Public Performer As String = ""
        Public ISRC As String = ""
        Public PreGap As Index
        Public PostGap As Index
        Public DataFile As New AudioFile
        Public Indices As New List(Of Index)

        ''' <summary>The track's i-th INDEX line, in file order.</summary>
        Default Public ReadOnly Property Item(ByVal i As Integer) As Index
            Get
                Return Indices(i)
            End Get
        End Property
    End Class

    Public Class CueParser
        Public Title As String = ""
        Public Performer As String = ""
        ''' <summary>The first FILE line of the sheet.</summary>
        Public DataFile As New AudioFile
        Public Tracks As Track() = New Track() {}
        Private m_Text As String

        Public Sub New(ByVal cuefilename As String)
            m_Text = File.ReadAllText(cuefilename, Encoding.Default)
            Dim list As New List(Of Track)
            Dim current As Track = Nothing
            Dim lastFile As AudioFile = Nothing
            For Each rawLine As String In m_Text.Split(New Char() {ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)
                Dim w As List(Of String) = Words(rawLine.Trim())
                If w.Count < 2 Then Continue For
                ' Commands other than these, such as REM, CATALOG, SONGWRITER and FLAGS, are
                ' dropped here, where CueSharp keeps them in members of its own.
                Select Case w(0).ToUpperInvariant()
                    Case "TITLE"
                        If current Is Nothing Then Title = w(1) Else current.Title = w(1)
                    Case "PERFORMER"
                        If current Is Nothing Then Performer = w(1) Else current.Performer = w(1)
                    Case "FILE"
                        lastFile = New AudioFile With {.Filename = w(1), .Filetype = If(w.Count > 2, w(2), "")}
                        If list.Count = 0 AndAlso DataFile.Filename = "" Then DataFile = lastFile
                    Case "TRACK"
                        current = New Track With {.TrackNumber = CInt(Val(w(1))), .DataType = If(w.Count > 2, w(2), "")}
                        If lastFile IsNot Nothing Then current.DataFile = lastFile
                        list.Add(current)
                    Case "INDEX"
                        If current IsNot Nothing AndAlso w.Count > 2 Then
                            Dim ix As Index = ParseTime(w(2))
                            ix.Number = CInt(Val(w(1)))
                            current.Indices.Add(ix)
                        End If
                    Case "PREGAP"
                        If current IsNot Nothing Then current.PreGap = ParseTime(w(1))
                    Case "POSTGAP"
                        If current IsNot Nothing Then current.PostGap = ParseTime(w(1))
                    Case "ISRC"
                        If current IsNot Nothing Then current.ISRC = w(1)
                End Select
            Next
            Tracks = list.ToArray()
        End Sub

        Default Public ReadOnly Property Item(ByVal i As Integer) As Track
            Get
                Return Tracks(i)
            End Get
        End Property

        ''' <summary>The cue sheet as read from the file.</summary>
        Public Overrides Function ToString() As String
            Return m_Text
        End Function

        Private Shared Function ParseTime(ByVal s As String) As Index
            Dim p As String() = s.Split(":"c)
            Dim ix As New Index
            If p.Length = 3 Then
                ix.Minutes = CInt(Val(p(0)))
                ix.Seconds = CInt(Val(p(1)))
                ix.Frames = CInt(Val(p(2)))
            End If
            Return ix
        End Function

        ''' <summary>Splits a line into words; text in double quotes is one word.</summary>
        Private Shared Function Words(ByVal line As String) As List(Of String)
            Dim result As New List(Of String)
            Dim sb As New StringBuilder
            Dim quoted As Boolean = False
            For Each c As Char In line
                If c = """"c Then
                    quoted = Not quoted
                ElseIf Char.IsWhiteSpace(c) AndAlso Not quoted Then
                    If sb.Length > 0 Then result.Add(sb.ToString()) : sb.Clear()
                Else
                    sb.Append(c)
                End If
            Next
            If sb.Length > 0 Then result.Add(sb.ToString())
            Return result
        End Function
    End Class

End Namespace
