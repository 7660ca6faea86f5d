' The add-in contracts of the transcoder (interfaces.dll): the host finds add-ins by these interface
' names and talks to them only through the members below.
Namespace AddIns.Interfaces

    ' What the host offers an add-in. The host passes none yet.
    Public Interface IHost
    End Interface

    ' An encoder add-in: encodes strSourceFile (a WAV file) into strDestinationFile.
    Public Interface IPlugin
        ReadOnly Property Name As String
        ReadOnly Property TypeOfAddIn As String
        Property strSourceFile As String
        Property strDestinationFile As String
        Function GetFormatLong() As String
        Function GetSuffix() As String
        Sub Initialize(ByVal Host As IHost)
        Sub ShowConfig()
        Sub About()
        Function processFile() As Boolean
    End Interface

    ' Works on the decoded WAV file in place before it is encoded.
    Public Interface IPrePlugin
        ReadOnly Property Name As String
        Property strSourceFile As String
        Function GetFormatLong() As String
        Function GetSuffix() As String
        Sub Initialize(ByVal Host As IHost)
        Sub ShowConfig()
        Sub About()
        Function processFile() As Boolean
    End Interface

    ' Works on the encoded file, with the tags it carries.
    Public Interface IPostPlugin
        ReadOnly Property Name As String
        Property strSourceFile As String
        Property _Album As String
        Property _Artist As String
        Property _Track As String
        Property _Year As String
        Property _Title As String
        Function GetFormatLong() As String
        Function GetSuffix() As String
        Sub Initialize(ByVal Host As IHost)
        Sub ShowConfig()
        Sub About()
        Function processFile() As Boolean
    End Interface

    ' Finds the cover of an album.
    Public Interface ICoverArt
        Function GetProvider() As String
        Function GetAlbumArt(ByVal info As AlbumInfo) As AlbumInfo

        Class AlbumInfo
            Public Album As String
            Public Artist As String
            Public Title As String
            Public img As Image
        End Class
    End Interface

    ' A language of the user interface: one string per resource key.
    Public Interface ILanguage
        Function GetLanguageInfo() As lanInfo
        Function GetResource(ByVal name As String) As String

        Class lanInfo
            Public nLanguage As String
            Public img As Image
        End Class
    End Interface

    ' A settings page that an add-in adds to the settings window.
    Public Interface IGui
        ReadOnly Property Name As String
        Function GetImage() As Image
        Function getControls() As List(Of Controls)
        Function GetSettings() As Control

        Class Controls
            Public _name As String
            Public _desc As String
        End Class
    End Interface

End Namespace
