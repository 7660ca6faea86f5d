' Wraps the comdlg32 open and save dialogs. The properties write into one OPENFILENAME value (ofn)
' and into private copies, so they must be set before ShowOpen or ShowSave. Each Show call copies
' the stored flags into ofn, rebuilds the file and title buffers from the stored names, calls the
' dialog and reads the chosen name back into m_sFileName. After a multiselect ShowOpen,
' ParseMultiFileName splits that raw null-separated result into a folder and file names.
Option Explicit On

Namespace LANDEZO.net
Class cFileDialog

    ''' <summary>
    ''' Private copies of two flag bits that ShowOpen tests and sets without going through the enum.
    ''' </summary>
    Private Const OFN_ALLOWMULTISELECT = &H200
    Private Const OFN_EXPLORER = &H80000            '    new look commdlg




    Private Declare Function GetOpenFileName Lib "comdlg32.dll" _
            Alias "GetOpenFileNameA" (ByRef pOpenfilename As OPENFILENAME) As Integer
    Private Declare Function GetSaveFileName Lib "comdlg32.dll" _
            Alias "GetSaveFileNameA" (ByRef pOpenfilename As OPENFILENAME) As Integer

    ''' <summary>
    ''' Fields are in the order of the native structure, whose size the constructor stores in
    ''' nStructSize.
    ''' </summary>
    Private Structure OPENFILENAME
        Public nStructSize As Integer
        Public hwndOwner As Integer
        Public hInstance As Integer
        Public sFilter As String
        Public sCustomFilter As String
        Public nMaxCustFilter As Integer
        Public nFilterIndex As Integer
        Public sFile As String
        Public nMaxFile As Integer
        Public sFileTitle As String
        Public nMaxTitle As Integer
        Public sInitialDir As String
        Public sDialogTitle As String
        Public flags As Integer
        Public nFileOffset As Short
        Public nFileExtension As Short
        Public sDefFileExt As String
        Public nCustData As Integer
        Public fnHook As Integer
        Public sTemplateName As String
    End Structure
    ''' <summary>
    ''' Shared by every property and both Show calls; its filter, title, owner and index persist
    ''' between dialogs.
    ''' </summary>
    Private ofn As OPENFILENAME

    Private m_bCancelError As Boolean
    Private m_sFileName As String
    Private m_sFileTitle As String
    Private m_sFilter As String
    Private m_sDefaultExt As String
    Private m_sInitDir As String
    ''' <summary>
    ''' Stored only; it reaches ofn.flags at the start of each Show call.
    ''' </summary>
    Private m_lFlags As Integer


    ''' <summary>
    ''' Members are bit values meant to be combined with Or; cdlCancel equals the error number
    ''' ShowSave raises.
    ''' </summary>
    Public Enum DialogFlags
        OFN_READONLY = &H1
        OFN_OVERWRITEPROMPT = &H2
        OFN_HIDEREADONLY = &H4
        OFN_NOCHANGEDIR = &H8
        OFN_SHOWHELP = &H10
        OFN_ENABLEHOOK = &H20
        OFN_ENABLETEMPLATE = &H40
        OFN_ENABLETEMPLATEHANDLE = &H80
        OFN_NOVALIDATE = &H100
        OFN_ALLOWMULTISELECT = &H200
        OFN_EXTENSIONDIFFERENT = &H400
        OFN_PATHMUSTEXIST = &H800
        OFN_FILEMUSTEXIST = &H1000
        OFN_CREATEPROMPT = &H2000
        OFN_SHAREAWARE = &H4000
        OFN_NOREADONLYRETURN = &H8000
        OFN_NOTESTFILECREATE = &H10000
        OFN_NONETWORKBUTTON = &H20000
        OFN_NOLONGNAMES = &H40000       ' force no long names for 4.x modules
        OFN_EXPLORER = &H80000          ' new look commdlg
        OFN_NODEREFERENCELINKS = &H100000
        OFN_LONGNAMES = &H200000        ' force long names for 3.x modules
        cdlCancel = 32755
    End Enum

    Public Property CancelError() As Boolean
        Get
            CancelError = m_bCancelError

        End Get
        Set(ByVal Value As Boolean)
            m_bCancelError = Value
        End Set
    End Property

    Public Property filename() As String
        Get
            filename = m_sFileName

        End Get
        Set(ByVal Value As String)
            m_sFileName = Value
            ' Value must be at most 1024 characters, since Space rejects a negative count; both
            ' Show methods rebuild sFile from m_sFileName anyway.
            ofn.sFile = Value & Space(1024 - Len(Value)) & vbNullChar & vbNullChar
        End Set
    End Property

    Public Property FileTitle() As String
        Get
            FileTitle = m_sFileTitle
        End Get
        Set(ByVal Value As String)
            m_sFileTitle = Value
        End Set
    End Property

    Public Property Filter_Renamed() As String
        Get
            Filter_Renamed = m_sFilter

        End Get
        Set(ByVal Value As String)
            ' Converts the pipe- or colon-separated filter into the null-separated list the dialog
            ' reads, e.g. "Text|*.txt" becomes "Text", null, "*.txt", null, null.
            Dim lIndex As Short
            Dim zString As String
            Dim sTemp As String
            m_sFilter = Value

            sTemp = ""
            For lIndex = 1 To Len(Value)
                zString = Mid(Value, lIndex, 1)
                If zString = "|" Or zString = ":" Then
                    sTemp = sTemp & vbNullChar
                Else
                    sTemp = sTemp & zString
                End If
            Next lIndex

            ' The final pair of nulls marks the end of the filter list.
            ofn.sFilter = sTemp & vbNullChar & vbNullChar
        End Set
    End Property

    ''' <summary>
    ''' Read and written straight on ofn; the constructor starts it at 1, the first filter pair.
    ''' </summary>
    Public Property FilterIndex() As Integer
        Get
            FilterIndex = ofn.nFilterIndex

        End Get
        Set(ByVal Value As Integer)
            ofn.nFilterIndex = Value
        End Set
    End Property

    Public Property DefaultExt() As String
        Get
            DefaultExt = m_sDefaultExt

        End Get
        Set(ByVal Value As String)
            m_sDefaultExt = Value
            ofn.sDefFileExt = Value & vbNullChar & vbNullChar
        End Set
    End Property

    Public Property DialogTitle() As String
        Get
            DialogTitle = ofn.sDialogTitle

        End Get
        Set(ByVal Value As String)
            ofn.sDialogTitle = Value
        End Set
    End Property

    ''' <summary>
    ''' Applies at the next ShowOpen or ShowSave, not immediately.
    ''' </summary>
    Public Property flags() As Integer
        Get
            flags = m_lFlags

        End Get
        Set(ByVal Value As Integer)
            m_lFlags = Value
        End Set
    End Property

    Public Property hwnd() As Integer
        Get
            hwnd = ofn.hwndOwner

        End Get
        Set(ByVal Value As Integer)
            ofn.hwndOwner = Value
        End Set
    End Property

    Public Property InitDir() As String
        Get
            InitDir = m_sInitDir

        End Get
        Set(ByVal Value As String)
            m_sInitDir = Value
            ofn.sInitialDir = Value & vbNullChar & vbNullChar
        End Set
    End Property

    Public Sub ShowOpen()
        Dim lReturn As Integer
        Dim lFileLen As Integer

        ' Starting from m_lFlags each time keeps flags changed by a previous dialog from carrying
        ' over.
        ofn.flags = m_lFlags

        ' If the dialog is a multiselect dialog, then increase the
        ' length of the files string; this assumes 256 files of 8 chars;
        ' subsequent calls to ParseMultiFileName should use similar
        ' default length assumptions
        If (ofn.flags And OFN_ALLOWMULTISELECT) = OFN_ALLOWMULTISELECT Then
            ' Explorer style makes the multiselect result a folder followed by null-separated
            ' names, the format ParseMultiFileName expects.
            ofn.flags = ofn.flags Or OFN_EXPLORER
            lFileLen = &H2000
        Else
            lFileLen = &H400
        End If
        ' The buffer is the current name padded with nulls to lFileLen characters, and nMaxFile
        ' tells the dialog that size; a stored name longer than lFileLen makes the padding count
        ' negative and fails.
        ofn.sFile = m_sFileName & New String(Chr(0), lFileLen - Len(m_sFileName))
        ofn.nMaxFile = lFileLen

        ofn.sFileTitle = m_sFileTitle & New String(Chr(0), lFileLen - Len(FileTitle))
        ofn.nMaxTitle = lFileLen

        lReturn = GetOpenFileName(ofn)
        ' Zero means the dialog was cancelled or failed, and the stored names stay as they were.
        If lReturn Then
            m_sFileTitle = TrimNull(ofn.sFileTitle)
            ' For multiselect the whole buffer is kept, nulls included, for ParseMultiFileName to
            ' split.
            If (ofn.flags And OFN_ALLOWMULTISELECT) Then
                m_sFileName = ofn.sFile
            Else
                m_sFileName = TrimNull(ofn.sFile)
            End If

        ElseIf m_bCancelError Then
        End If

    End Sub

    Public Sub ShowSave()
        Dim lReturn As Integer

        ofn.flags = m_lFlags
        ' Save dialogs always use a fixed 1024-character buffer, since they have no multiselect
        ' case.
        ofn.sFile = m_sFileName & New String(Chr(0), 1024 - Len(m_sFileName))
        ofn.nMaxFile = 1024

        ofn.sFileTitle = m_sFileTitle & New String(Chr(0), 1024 - Len(FileTitle))
        ofn.nMaxTitle = 1024

        lReturn = GetSaveFileName(ofn)
        If lReturn Then
            m_sFileName = TrimNull(ofn.sFile)
        Else
            ' With CancelError set, a cancelled save raises error 32755, the cdlCancel value,
            ' which the caller has to catch.
            If m_bCancelError Then
                Err.Raise(32755, My.Application.Info.AssemblyName & ".cFilenDialog", _
                "User selected cancel.")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reads m_sFileName as set by ShowOpen. lFileCount is incremented, not reset, and sFiles is
    ''' extended with ReDim Preserve, so the caller should pass 0. For "C:\dir", null, "a.txt",
    ''' null, "b.txt", null, null this gives sDir "C:\dir", files "a.txt" and "b.txt", and a count
    ''' of 2.
    ''' </summary>
    Public Sub ParseMultiFileName(ByRef sDir As String, _
      ByRef sFiles() As String, ByRef lFileCount As Integer)

        Dim lIndex As Integer
        Dim lIndex2 As Integer
        Dim sTempFiles As String
        Dim sTempArr() As String

        ' The first double null marks where the returned names end.
        lIndex = InStr(m_sFileName, vbNullChar & vbNullChar)

        ' An empty name leaves all three outputs untouched.
        If m_sFileName = "" Then Exit Sub

        'Trim the extra vbNullChar after the directory and files
        If lIndex > 0 Then
            sTempFiles = Left(m_sFileName, lIndex - 1)
        Else
            sTempFiles = m_sFileName
        End If

        'Get the directory
        lIndex2 = InStr(sTempFiles, vbNullChar)
        If lIndex2 <> 0 Then
            sDir = Mid$(sTempFiles, 1, lIndex2 - 1)
            ' Each pass takes the text between one null and the next; the last name runs to the
            ' end of the string.
            Do While lIndex2 <> 0
                lIndex = lIndex2 + 1

                'Get the next file
                lIndex2 = InStr(lIndex, sTempFiles, vbNullChar)
                lFileCount = lFileCount + 1
                'Add the next file to the array
                ReDim Preserve sFiles(lFileCount - 1)
                If lIndex2 > 0 Then
                    sFiles(lFileCount - 1) = Mid(sTempFiles, _
                     lIndex, lIndex2 - lIndex)
                Else
                    sFiles(lFileCount - 1) = Mid(sTempFiles, lIndex)
                End If
            Loop
        Else
            'This is the case in which only one file has been selected; 
            'multiselect is on but only one file has been selected. In 
            'this case no vbNullChars are returned by the dialog. 
            lFileCount = 1
            ReDim sFiles(0)

            ' Splits at the last backslash, so "C:\dir\a.txt" gives sDir "C:\dir\" with a trailing
            ' backslash, unlike the multi-file case.
            lIndex = InStrRev(m_sFileName, "\", , vbBinaryCompare)
            If lIndex > 0 Then
                sDir = Left(m_sFileName, lIndex)
                sFiles(0) = TrimNull(Right(m_sFileName, _
                 Len(m_sFileName) - lIndex))
            Else
                sDir = ""
                sFiles(0) = m_sFileName
            End If
        End If

    End Sub

    Private Sub Class_Initialize_Renamed()
        ofn.nFilterIndex = 1
        ' The dialog reads nStructSize to learn the structure size; it is set once here and never
        ' changed.
        ofn.nStructSize = Len(ofn)
    End Sub

    Public Sub New()
        MyBase.New()
        Class_Initialize_Renamed()
    End Sub

    ''' <summary>
    ''' Returns the text before the first null, or the whole string when it has none.
    ''' </summary>
    Private Function TrimNull(ByVal Item As String) As String
        Dim nPos As Short

        nPos = InStr(Item, vbNullChar)
        If nPos Then Item = Left(Item, nPos - 1)
        TrimNull = Item
    End Function

End Class
End Namespace
