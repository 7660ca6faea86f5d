Option Explicit On
Option Strict On

Imports System.IO


Namespace LANDEZO.net
''' <summary>
''' Zuständig zu geschachtetene Direktoriys zu finden um die Inhalte zu finden.
''' </summary>
Public Class clsDirLoader
    ''' <summary>
    ''' Füllt die ListExplorer ListView mit den Inhalt der Files.
    ''' </summary>
    Public Sub LoadFiles(ByVal sName As String)
        ' Get the file names for each sub directory.
        Dim di As DirectoryInfo = New DirectoryInfo(sName)
        ' Only files directly in sName are loaded. Subfolders are handled by GetSubDirectoryNodes.
        Dim FI As System.IO.FileInfo() = di.GetFiles()
        Dim File As System.IO.FileInfo
        For Each File In FI
            Main.LoadFileToList(File.FullName, "")
        Next
    End Sub
    ''' <summary>
    ''' Geht gekapselt durch die Direktorien und holt die Inhalte
    ''' </summary>
    Public Sub GetSubDirectoryNodes(ByVal fullName As String, ByVal maxLevel As Integer, ByVal level As Integer)

        ' Get all the subdirectories for this directory.
        Dim di As DirectoryInfo = New DirectoryInfo(fullName)

        ' An exception while listing this directory ends this level. An exception in one subfolder
        ' skips only that subfolder and its subtree.
        Try
            Dim dirSub As DirectoryInfo
            Dim dirSubs As DirectoryInfo() = di.GetDirectories()

            For Each dirSub In dirSubs
                If (level < maxLevel) Then
                    Try
                        LoadFiles(dirSub.FullName)
                        GetSubDirectoryNodes(dirSub.FullName, maxLevel, level + 1)
                    Catch exSub As Exception
                        ' Skip this folder and continue with its siblings.
                    End Try
                End If
            Next dirSub
        Catch ex As Exception
            ' Ignore all errors in iterating to simplify this sample.
        End Try
    End Sub 'GetSubDirectoryNodes
    ''' <summary>
    ''' Zum laden vom Grabber
    ''' </summary>
    Public Sub LoadFiles1(ByVal sName As String, Optional ByVal mRootDir As String = "")
        ' Get the file names for each sub directory.
        Dim di As DirectoryInfo = New DirectoryInfo(sName)
        Dim FI As System.IO.FileInfo() = di.GetFiles()
        Dim File As System.IO.FileInfo
        For Each File In FI
            If mRootDir = "" Then
                Main.LoadFileToList(File.FullName, "")
            Else
                Main.LoadFileToList(File.FullName, mRootDir)
            End If
        Next
    End Sub
    ''' <summary>
    ''' mRootDir must not end in a backslash, or the relative path computed below loses its first
    ''' character.
    ''' </summary>
    Public Sub GetSubDirectoryNodes1(ByVal fullName As String, ByVal maxLevel As Integer, ByVal level As Integer, Optional ByVal mRootDir As String = "")

        ' Get all the subdirectories for this directory.
        Dim strSubDir As String = ""
        Dim di As DirectoryInfo = New DirectoryInfo(fullName)
        Try
            Dim dirSub As DirectoryInfo
            Dim dirSubs As DirectoryInfo() = di.GetDirectories()

            For Each dirSub In dirSubs
                If (level < maxLevel) Then
                    Try
                    'Erstmal die Files der Subdirs laden   
                    If mRootDir = "" Then
                        LoadFiles1(dirSub.FullName, "")
                    Else
                        If (mRootDir <> "") Then
                            Dim LLen As Long = 0
                            LLen = Len(mRootDir)
                            ' The root and its separator are cut off: root "C:\Music" (8 chars),
                            ' sub "C:\Music\Rock\Live" (18) gives Mid from 10 for 9 chars,
                            ' "Rock\Live".
                            strSubDir = Strings.Mid(dirSub.FullName.ToString, CInt(LLen + 2), CInt(Len(dirSub.FullName.ToString) - LLen - 1))
                        End If
                        LoadFiles1(dirSub.FullName, strSubDir)
                    End If

                    If mRootDir <> "" Then
                        GetSubDirectoryNodes1(dirSub.FullName, maxLevel, level + 1, mRootDir)
                    Else
                        GetSubDirectoryNodes1(dirSub.FullName, maxLevel, level + 1, "")
                    End If
                    Catch exSub As Exception
                        ' Skip this folder and continue with its siblings.
                    End Try

                End If
            Next dirSub
        Catch ex As Exception
            ' Ignore all errors in iterating to simplify this sample.
        End Try
    End Sub
End Class
End Namespace
