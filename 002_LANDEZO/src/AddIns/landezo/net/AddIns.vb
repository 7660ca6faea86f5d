' Prepares the application's folder settings at start-up and finds plugin classes by reflection.
' CheckPathAtStart checks the operating system version, fills any empty input, temp or output
' folder setting with a user folder, and saves the settings. LoadAddIns asks
' PluginServices.FindPlugins to scan the application's directory. FindPlugins loads each DLL found
' there and hands it to ExamineAssembly, which records the assembly path and full class name of
' every public, non-abstract type that implements the named interface. CreateInstance later turns
' one of those records back into an object.
Namespace AddIns.landezo.net
Module globals
    Public Sub CheckPathAtStart()
        Try
            ' Compares the major part of the version string with 5. End stops the whole
            ' process at once.
            If CType(My.Computer.Info.OSVersion.ToString.Split("."c)(0), Integer) < 5 Then
                MsgBox("You need a minimum of Windows 2000 to run this application.", MsgBoxStyle.Critical, "Error")
                End
            End If
            ' When the version string contains "5.0", all three folders are set to the drive root
            ' and saved, and the per-folder defaults below are skipped.
            If My.Computer.Info.OSVersion.ToString.Contains("5.0") Then
                My.Settings.InputPath = "C:\"
                My.Settings.OutputPath = "C:\"
                My.Settings.TempPath = "C:\"
                My.Settings.Save()
                Exit Sub
            End If

            ' Only empty settings are filled, so folders already chosen survive each start. Any
            ' exception in this sub is swallowed.
            If My.Settings.InputPath = Nothing Then
                My.Settings.InputPath = My.Computer.FileSystem.SpecialDirectories.MyMusic
            End If
            If My.Settings.TempPath = Nothing Then
                My.Settings.TempPath = My.Computer.FileSystem.SpecialDirectories.Temp
            End If
            If My.Settings.OutputPath = Nothing Then
                My.Settings.OutputPath = My.Computer.FileSystem.SpecialDirectories.MyDocuments
            End If
            My.Settings.Save()
        Catch ex As Exception
        End Try
    End Sub
	Public Sub LoadAddIns()
		Dim plugins As PluginServices.AvailablePlugin() = _
   PluginServices.FindPlugins(My.Application.Info.DirectoryPath, "PluginSample.Interfaces.IPlugin")

		' FindPlugins returns Nothing rather than an empty array when no matching class exists, so
		' this test covers the empty case.
		If plugins Is Nothing Then
			MessageBox.Show("No plugins found!", Application.ProductName, _
			   MessageBoxButtons.OK, MessageBoxIcon.Error)
			Return
		Else
		End If
	End Sub
End Module
Class PluginServices
    Public Shared Function FindPlugins(ByVal strPath As String, ByVal strInterface As String) _
   As PluginServices.AvailablePlugin()
        Dim strDLLs() As String
        Dim i As Integer
        Dim asm As Reflection.Assembly
        Dim alPlugins As New ArrayList
        Dim apiPlugins() As PluginServices.AvailablePlugin

        ' Only the top level of strPath is searched, for entries ending in .dll.
        strDLLs = IO.Directory.GetFileSystemEntries(strPath, "*.dll")

        For i = 0 To strDLLs.Length - 1
            ' A file that fails to load, or whose types cannot be read, is skipped and the scan
            ' moves on to the next one.
            Try
                asm = Reflection.Assembly.LoadFrom(strDLLs(i))
                ExamineAssembly(asm, strInterface, alPlugins)
            Catch ex As Exception
            End Try
        Next i

        ' With zero matches this makes an array of length zero. The Count test then compares
        ' against Nothing, which is 0 for an Integer, so the empty case returns Nothing.
        ReDim apiPlugins(alPlugins.Count - 1)

        If alPlugins.Count <> Nothing Then
            alPlugins.CopyTo(apiPlugins)
            Return apiPlugins
        Else
            Return Nothing
        End If
    End Function

    Private Shared Sub ExamineAssembly(ByVal objDLL As Reflection.Assembly, ByVal strInterface As _
   String, ByVal Plugins As ArrayList)
        Dim types() As Type = objDLL.GetTypes
        Dim i As Integer
        Dim objType As Type
        Dim objInterface As Type
        Dim api As PluginServices.AvailablePlugin

        For i = 0 To types.Length - 1
            objType = types(i)
            If objType.IsPublic Then
                ' Abstract types are skipped because CreateInstance could not construct them.
                If Not ((objType.Attributes And Reflection.TypeAttributes.Abstract) = Reflection.TypeAttributes.Abstract) Then
                    ' The second argument makes the interface-name match ignore case.
                    objInterface = objType.GetInterface(strInterface, True)

                    If Not (objInterface Is Nothing) Then
                        api = New PluginServices.AvailablePlugin
                        api.AssemblyPath = objDLL.Location
                        api.ClassName = objType.FullName

                        Plugins.Add(api)
                    End If
                End If
            End If
        Next
    End Sub

    Public Shared Function CreateInstance(ByVal Plugin As PluginServices.AvailablePlugin) As Object
        Dim asm As Reflection.Assembly
        Dim api As Object

        Try
            ' The assembly is loaded again by its path. Any failure to load or create yields
            ' Nothing instead of an exception.
            asm = Reflection.Assembly.LoadFrom(Plugin.AssemblyPath)
            api = asm.CreateInstance(Plugin.ClassName)
            Return api
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    Public Structure AvailablePlugin
        Dim AssemblyPath As String
        Dim ClassName As String
    End Structure
End Class
End Namespace
