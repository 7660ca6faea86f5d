' Defines part of the main ribbon window: the fields that hold playback, download, dialog and
' settings state, plus construction and disposal. The constructor runs the designer setup first
' and then adds one Language menu entry for each .lng file in the Languages folder beside the
' executable. Dispose releases the designer's component container before handing off to the base
' form.
Imports LANDEZO.net.Common.Files
Imports LANDEZO.net.Common.Tags
Imports LANDEZO.net.Common.Tags.ID3v2.Frames
Imports LANDEZO.net.Common.Tags.Pictures
Imports LANDEZO.net.Components.Playlist
Imports LANDEZO.net.Common.Files.Types.AudioTypes
Imports Un4seen.Bass
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Rendering

Namespace LANDEZO.net
Partial Public Class Main
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    Private components As System.ComponentModel.IContainer

#Region "// MEMBER VARIABLES"

    ''' <summary>
    ''' proxy(100) allocates 101 bytes, indices 0 to 100.
    ''' </summary>
    Public proxy(100) As Byte ' array for proxy server information
    Public FileIsOpen As Boolean = False ' flag for opened files
    Public GotHeader As Boolean = False ' did we throw a header?
    Public DownloadStarted As Boolean = False ' did we start?
    Public DoDownload As Boolean = False
    Public SongNameUpdate As Boolean = False
    Public netPlayerActive As Boolean = False
    Private flgPlayType As Integer = 0 '0-normal, 1-shuffle, 2-repeat
    Private dbPlayer As Boolean = False
    Private loadedPlugIns As New Hashtable ' loading plugins
    Public niInstance As New System.Windows.Forms.NotifyIcon ' notify icon
    ''' <summary>
    ''' Both callback delegates are created once, with the form, and held in fields for its whole
    ''' lifetime.
    ''' </summary>
    Private _downloadProc As DOWNLOADPROC = New DOWNLOADPROC(AddressOf mDownloadProc)
    Private _metaSync As SYNCPROC = New SYNCPROC(AddressOf MetaSync)
    Public visWindow As Boolean = False
    Private frmV As New frmVisual
    ''' <summary>
    ''' These CD option numbers are ordinary instance fields with fixed hex values, not constants.
    ''' </summary>
    Private BASS_CONFIG_CD_FREEOLD As Integer = &H10200
    Private BASS_CONFIG_CD_RETRY As Integer = &H10201
    Private BASS_CONFIG_CD_AUTOSPEED As Integer = &H10202
    Private BASS_CONFIG_CD_SKIPERROR As Integer = &H10203
    Public flgCancel As Boolean = False
    Public flgSeek As Boolean = False
    Public flgStop As Boolean = False
    Public isAbout As Boolean = False
    Public isProps As Boolean = False
    Public isEncoder As Boolean = False
    Public FileInfoString As String = ""
    Public fSettings As New Settings
    ''' <summary>
    ''' The upper bound is 7, so the buffer holds eight strings.
    ''' </summary>
    Dim copyTags(7) As String 'tag copy buffer
    Public bugTrackerText As String = ""
    Public bugTrackerStack As String = ""
#End Region

#Region "// VARIABLES TO SET COLOR SCHEME"
    Private m_ColorSelected As Boolean = False
    Private m_BaseColorScheme As eOffice2007ColorScheme = eOffice2007ColorScheme.Silver
#End Region

    Public Sub New()
        InitializeComponent()
        ' The language menu: one entry per language file, each calling _tbbLanguage_Click.
        Dim lngDir As String = System.IO.Path.Combine(My.Application.Info.DirectoryPath, "Languages")
        ' If the folder is missing, nothing is added and no error is raised; the menu keeps only
        ' its designer items.
        If System.IO.Directory.Exists(lngDir) Then
            ' GetFiles gives no guaranteed order, so menu order follows the file system.
            For Each lng As String In System.IO.Directory.GetFiles(lngDir, "*.lng")
                Dim item As New DevComponents.DotNetBar.ButtonItem()
                ' For example, "English.lng" becomes the caption "English". The caption is the
                ' only per-item data set here.
                item.Text = System.IO.Path.GetFileNameWithoutExtension(lng)
                AddHandler item.Click, AddressOf Me._tbbLanguage_Click
                Me._tbbLanguage.SubItems.Add(item)
            Next
        End If
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container exists only when the designer created components, so the guard avoids
        ' disposing Nothing.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
End Namespace
