' A form for building a translated language file from an existing one. Loading the form lists the
' base language files in a combo box, and picking one fills the grid from that file. Each text
' line gets an empty first column for its translation, while bracketed marker lines keep their
' text and are locked. The local-language combo box supplies a culture code, which becomes the
' output file name. Saving writes the first column of every row, plus the chosen flag image, into
' the Languages\Edit folder.
Imports System.IO
Imports System.Drawing.Imaging
Imports System.Globalization
Namespace LANDEZO.net
Public Class LanguageEditor

    ''' <summary>
    ''' Fills the base-language list from the .lng files in the Languages folder; the rest of the
    ''' form's actions depend on that list.
    ''' </summary>
    Private Sub LanguageEditor_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        LoadBaseLanguages()
        loadFlags()
        hlpForm.HelpNamespace = My.Application.Info.DirectoryPath & "\help\LanguageEditor.chm"
    End Sub

    Public Sub loadFlags()
    End Sub

    Public Sub CreateFlagList()
        Try
            Dim dir As New DirectoryInfo(My.Application.Info.DirectoryPath & "\Languages\png")
            Dim FileName As String = ""
            Dim pfadfile As String = My.Application.Info.DirectoryPath & "\png.txt"

            Using writer As New IO.StreamWriter(pfadfile)

            Dim strTemp As String = ""

            For Each f As System.IO.FileInfo In dir.GetFiles("*.png")
                ' Drops the first five characters and the last four of each name, so "flag_de.png"
                ' (11 characters) becomes Mid(name, 6, 2) = "de". That matches the "flag_" + text
                ' + ".png" key used by cmbFlags.
                writer.WriteLine(Mid(f.Name, 6, Len(f.Name) - 9))
            Next f

            writer.Close()
            End Using
        Catch ex As Exception
            Main.SetEvent(ex.Message, 1)
        End Try

    End Sub

    Private Sub LoadBaseLanguages()
        Try
            Dim DirInf As New DirectoryInfo(My.Application.Info.DirectoryPath & "\Languages")
            Dim strTemp As String = ""
            Dim f As IO.FileInfo
            Dim liTemp As DevComponents.DotNetBar.Controls.ComboBoxEx

            For Each f In DirInf.GetFiles("*.lng")
                liTemp = New DevComponents.DotNetBar.Controls.ComboBoxEx
                ' Removes the four-character ".lng" extension, so the item text can be joined back
                ' into the path in LoadBaseLan.
                strTemp = Mid(f.Name, 1, Len(f.Name) - 4)
                liTemp.Text = strTemp
                liTemp.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
                Me.cmbBaseLan.Items.Add(liTemp)
                liTemp = Nothing
            Next
        Catch ex As Exception
            Main.SetEvent(ex.Message, 1)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from the chosen .lng file. Each non-empty line gets a row with the line as
    ''' sub-item 1. Marker lines also copy the line into the row text and turn red; other lines
    ''' leave the row text empty for the translation and turn blue.
    ''' </summary>
    Private Sub LoadBaseLan(ByVal strLan As String)
        Dim strFile As String
        Dim strLine As String
        Dim lviName As ListViewItem
        Dim strTemp As String = ""
        Try
            lvLanGrid.Items.Clear()
            strFile = My.Application.Info.DirectoryPath & "\Languages\" & strLan & ".lng"
            Dim myFile As StreamReader = New StreamReader(strFile)

            Do
                strLine = myFile.ReadLine
                ' At end of file ReadLine returns Nothing, which VB compares as equal to "", so no
                ' empty row is added before the loop ends.
                If strLine <> "" Then
                    lviName = lvLanGrid.Items.Add("")
                    lviName.SubItems.Add(strLine)
                    If Mid(strLine, 1, 1) = "[" Then
                        lviName.Text = strLine
                        lviName.ForeColor = Color.Red
                    Else
                        lviName.ForeColor = Color.Blue
                    End If
                End If
            Loop Until strLine Is Nothing
            myFile.Close()
        Catch ex As Exception
            ' Reports the full exception, its stack trace and the failing method as three separate
            ' events.
            With ex
                Main.SetEvent(.ToString, 1)
                Main.SetEvent(.StackTrace, 1)
                Main.SetEvent(.TargetSite.ToString, 1)
            End With
        End Try
    End Sub

    Private Sub cmbBaseLan_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbBaseLan.SelectedIndexChanged
        LoadBaseLan(cmbBaseLan.Text)
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInfo.Click
        Dim varI As Integer
        Dim CutPoint As Integer = 0
        Dim strTemp As String = ""

        ' Finds the first space. Setting varI to the length ends the loop at the next Next. For
        ' "de-DE German" the cut point is 6, so the code is "de-DE". Text with no space leaves the
        ' cut point at 0 and the method exits.
        For varI = 1 To Len(cmbLocalLan.Text)
            If Mid(cmbLocalLan.Text, varI, 1) = " " Then
                CutPoint = varI
                varI = Len(cmbLocalLan.Text)
            End If
        Next
        If CutPoint = 0 Then Exit Sub

        strTemp = Mid(cmbLocalLan.Text, 1, CutPoint - 1)

        Dim TestC As New cLangauge()
        TestC.cultureInfo(strTemp)
    End Sub

    Private Sub cmbLocalLan_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbLocalLan.SelectedIndexChanged
        Dim varI As Integer
        Dim CutPoint As Integer = 0
        Dim strTemp As String = ""
        Dim strLngEnglish As String = ""
        Dim strDisplayName As String = ""

        For varI = 1 To Len(cmbLocalLan.Text)
            If Mid(cmbLocalLan.Text, varI, 1) = " " Then
                CutPoint = varI
                varI = Len(cmbLocalLan.Text)
            End If
        Next
        If CutPoint = 0 Then Exit Sub

        strTemp = Mid(cmbLocalLan.Text, 1, CutPoint - 1)

        Dim TestC As New cLangauge()
        ' The output file name is built as "<GetLngEnglish> - <GetDisplayName>.lng" from the
        ' culture code taken before the first space.
        strLngEnglish = TestC.GetLngEnglish(strTemp)
        strDisplayName = TestC.GetDisplayName(strTemp)

        txtLanguageFile.Text = strLngEnglish & " - " & strDisplayName & ".lng"
    End Sub

    Private Sub lvLanGrid_BeforeLabelEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.LabelEditEventArgs) Handles lvLanGrid.BeforeLabelEdit
        Try
            ' Marker rows are the only rows whose text starts with "[", so cancelling here keeps
            ' section headers unchanged in the saved file.
            If Mid(lvLanGrid.SelectedItems(0).Text, 1, 1) = "[" Then
                e.CancelEdit = True
                MsgBox("This is a marker and can't edit!", MsgBoxStyle.Critical, "Error")
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim fileName As String
        Dim pathString As String = ""
        Try
            ' MkDir throws if the folder already exists; the error is ignored, and pathString is
            ' already set before the call.
            pathString = My.Application.Info.DirectoryPath & "\Languages\Edit"
            MkDir(pathString)
        Catch ex As Exception

        End Try

        If txtLanguageFile.Text = "" Then
            MsgBox("Select a language first!")
            Exit Sub
        End If

        Dim li As ListViewItem
        For Each li In lvLanGrid.Items
            ' Non-marker rows start with empty text, so any row the user has not filled blocks the
            ' save.
            If li.Text = "" Then
                MsgBox("Please fill all field. The software can crash, if any value is missing!")
                Exit Sub
            End If
        Next

        fileName = pathString & "\" & txtLanguageFile.Text
        Dim fileExists As Boolean
        fileExists = My.Computer.FileSystem.FileExists(fileName)
        If fileExists Then
            Dim x As Integer
            x = MsgBox("Overwrite file?", MsgBoxStyle.YesNo, "Question")
            ' 6 is the value MsgBox returns for Yes.
            If x = 6 Then 'Yes
                Kill(fileName)
            Else
                MsgBox("Change the filename before save.")
                Exit Sub
            End If
        End If

        Dim writer As New IO.StreamWriter(fileName)
        Dim strText As String = ""

        For Each li In lvLanGrid.Items
            ' One line per row, in the base file's order, so the file loads as a language read by line.
            writer.WriteLine(li.Text)
        Next

        writer.Close()

        ' Replaces the last four characters (".lng") with ".png", so "X.lng" gets "X.png" beside
        ' it.
        txtPNGFile.Text = txtLanguageFile.Text.Remove(Len(txtLanguageFile.Text) - 4) & ".png"

        Dim strFile As String
        strFile = pathString & "\" & txtPNGFile.Text

        ' The flag is written only if one has been chosen through cmbFlags.
        If Me.picFlag.Image IsNot Nothing Then
            Me.picFlag.Image.Save(strFile, ImageFormat.Png)
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Copies the base text into every non-marker row as a starting point for translation. It
        ' needs both languages selected.
        If cmbLocalLan.Text = "" Or cmbBaseLan.Text = "" Then Exit Sub

        Dim li As ListViewItem
        For Each li In lvLanGrid.Items
            ' SubItems(0) is the row text itself, so this test skips the marker rows.
            If li.SubItems(0).Text.StartsWith("[") Then
                'Nothing
            Else
                li.Text = li.SubItems(1).Text
            End If
        Next
    End Sub

    Private Sub cmbFlags_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbFlags.SelectedIndexChanged
        ' The image key must follow the "flag_<name>.png" form of the files listed by
        ' CreateFlagList.
        Me.picFlag.Image = imgFlags.Images("flag_" + cmbFlags.Text + ".png")
        If txtLanguageFile.Text = "" Then
            txtPNGFile.Text = cmbFlags.Text + ".png"
        Else
            ' Once a language file name exists, the PNG name follows it rather than the flag's
            ' name, matching the name btnSave uses.
            txtPNGFile.Text = txtLanguageFile.Text.Remove(Len(txtLanguageFile.Text) - 4) & ".png"
        End If
    End Sub
End Class
End Namespace
