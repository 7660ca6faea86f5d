' Applies a language file to the main form and switches the application culture. LoadLanMain opens
' Languages\<name>.lng beside the executable and sends the culture from its sixth line to
' ChangeCultureUI. Each later key=value line then sets the text of list view columns whose Tag
' equals the key, and of controls whose Name equals it, until a [SETTINGS] line is reached.
Imports System.IO
Imports Un4seen.Bass
Imports Un4seen.Bass.AddOn.Cd
Imports Un4seen.Bass.AddOn.Enc
Imports Un4seen.Bass.Misc
Imports Un4seen.Bass.AddOn.Cue

Namespace AddIns.landezo.net
Module modLanguage
    Public Sub LoadLanMain(ByVal strLan As String)
        ' If the file cannot be opened, the constructor's error is skipped and objread stays
        ' Nothing, so the check below exits.
        On Error Resume Next
        Dim fFile As String = My.Application.Info.DirectoryPath & "\Languages\" & strLan & ".lng"
        Dim lineRead As String = ""
        Dim strarline() As String
        Dim objread As StreamReader = New StreamReader(fFile)
        If objread Is Nothing Then Exit Sub
        lineRead = objread.ReadLine
        lineRead = objread.ReadLine
        lineRead = objread.ReadLine
        lineRead = objread.ReadLine
        lineRead = objread.ReadLine
        lineRead = objread.ReadLine
        ' The sixth line must have the form key=culture, and the text after its first '=' is taken
        ' as the culture name.
        strarline = lineRead.Split(CType("=", Char))
        ChangeCultureUI(strarline(1).ToString)
        lineRead = objread.ReadLine
        Do
            lineRead = objread.ReadLine
            If lineRead = "[SETTINGS]" Then Exit Do
            strarline = lineRead.Split(CType("=", Char))
            Dim objLC As ColumnHeader
            For Each objLC In main.lvFiles.Columns
                If objLC.Tag = strarline(0).ToString Then

                    objLC.Text = strarline(1).ToString
                End If
            Next
            Dim objControl As Control
            Dim objSubControl As Control
            For Each objControl In main.Controls
                If objControl.Name = strarline(0).ToString Then
                    objControl.Text = strarline(1).ToString
                End If
                ' Only direct children of top-level controls are searched, so a control nested two
                ' levels deep keeps its text.
                For Each objSubControl In objControl.Controls
                    If objSubControl.Name = strarline(0).ToString Then
                        objSubControl.Text = strarline(1).ToString
                    End If
                Next
            Next
        Loop While Not lineRead Is Nothing
        objread.Close()

    End Sub
    Public Sub ChangeCultureUI(ByVal strCulture As String)
        Dim msg As String = "Changed culture from : " & My.Application.Culture.EnglishName & " "
        My.Application.ChangeCulture(strCulture)
        My.Application.ChangeUICulture(strCulture)
        ' The status text reports the English name of the old culture and the native name of the
        ' new one.
        msg = msg & " to : " & My.Application.Culture.NativeName
        main.statusLabel.Text = msg
    End Sub

End Module
End Namespace
