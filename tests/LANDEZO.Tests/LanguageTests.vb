Imports System.Globalization
Imports LANDEZO.net

' The language of the window (the ribbon's language menu, the settings dialog's language list, the
' language files of Languages\ read line by line) and the language-file editor.
Public Class LanguageTests

    Private Shared Sub ChooseFromMenu(ByVal main As Main, ByVal language As String)
        Program.Click(main._tbbLanguage.SubItems.Cast(Of DevComponents.DotNetBar.BaseItem)().Single(Function(i) i.Text = language))
    End Sub

    <Fact>
    Public Sub LanguageMenuSwitchesTheWindowAndIsKept()
        Program.MainForm().Close() ' a new window lists the language files in its menu
        Dim main = Program.MainForm()
        Try
            ChooseFromMenu(main, "Deutsch - German")
            Assert.Equal("Datei", main.lView.Columns(0).Text)
            Assert.Equal("Alle Dateien auswählen", main._tbbSelectAll.Tooltip)
            Assert.Equal("de-DE", CultureInfo.CurrentUICulture.Name)
            Assert.Equal({"Hilfe", "Speichern", "Speichern && Beenden", "Schließen"}, EncoderCaptions(main))
            My.MySettings.Default.Reload()
            Assert.Equal("Deutsch - German", My.MySettings.Default.Language)
        Finally
            ChooseFromMenu(main, "Englisch - English")
        End Try
        Assert.Equal("File", main.lView.Columns(0).Text)
        Assert.Equal("en-US", CultureInfo.CurrentUICulture.Name)
        Assert.Equal({"Help", "Save", "Save && Exit", "Close"}, EncoderCaptions(main))
    End Sub

    ' The captions of the Encoder window that the ribbon opens.
    Private Shared Function EncoderCaptions(ByVal main As Main) As String()
        Program.Click(main._tbbEncoderSettings)
        Dim enc = Application.OpenForms.OfType(Of Encoder)().Single()
        Dim captions = {enc.btnHelp.Text, enc.btnSave.Text, enc.btnSaveExit.Text, enc.btnClose.Text}
        enc.btnClose.PerformClick()
        Return captions
    End Function

    <Fact>
    Public Sub SettingsDialogLanguageListSwitchesTheWindow()
        Dim main = Program.MainForm()
        Program.Click(main._tbbSetting)
        Dim props = Application.OpenForms.OfType(Of Properties)().Single()
        Try
            Assert.Equal("Englisch - English", props.cmbLanguage.Text)
            props.cmbLanguage.SelectedItem = "Deutsch - German"
            Assert.Equal("Datei", main.lView.Columns(0).Text)
            Assert.Equal("Endungen", props.lvPlugins.Columns(2).Text) ' the last of its own texts
            Assert.Equal("Deutsch - German", My.MySettings.Default.Language)
            props.Close()
            Program.Click(main._tbbSetting)
            props = Application.OpenForms.OfType(Of Properties)().Single()
            Assert.Equal("Endungen", props.lvPlugins.Columns(2).Text) ' the saved language, when the window opens
        Finally
            props.cmbLanguage.SelectedItem = "Englisch - English"
            props.Close()
        End Try
        Assert.Equal("File", main.lView.Columns(0).Text)
    End Sub

    ' A language file that can't be read leaves the captions and the culture as they were and logs why.
    <Fact>
    Public Sub MissingLanguageFileKeepsTheCaptions()
        Dim main = Program.MainForm()
        main.LoadLanguage("Englisch - English")
        Dim events = main.lEventView.Items.Count
        main.LoadLanguage("Klingonisch - Klingon")
        Assert.Equal("File", main.lView.Columns(0).Text)
        Assert.Equal("en-US", CultureInfo.CurrentUICulture.Name)
        Assert.Contains("FileNotFoundException", main.lEventView.Items(events).Text)
    End Sub

    ' The captions are read by their line: a file with a line missing shifts every caption after it.
    <Fact>
    Public Sub CaptionsAreReadByTheirLine()
        Dim lines = File.ReadAllLines(Path.Combine(AppDir, "Languages", "Englisch - English.lng"))
        File.WriteAllLines(Path.Combine(AppDir, "Languages", "Short.lng"), lines.Take(16).Concat(lines.Skip(17)))
        Dim main = Program.MainForm()
        Try
            main.LoadLanguage("Short")
            Assert.Equal("Refresh the folder tree", main._tbbSelectNone.Tooltip)
        Finally
            File.Delete(Path.Combine(AppDir, "Languages", "Short.lng"))
            main.LoadLanguage("Englisch - English")
        End Try
        Assert.Equal("Select no file", main._tbbSelectNone.Tooltip)
    End Sub

    <Theory>
    <InlineData("not a culture", "en-US")>
    Public Sub CultureSwitchTakesOnlyKnownCultures(ByVal culture As String, ByVal expected As String)
        Dim c As New cLangauge()
        c.ChangeCultureUI("en-US")
        c.ChangeCultureUI(culture)
        Assert.Equal(expected, CultureInfo.CurrentUICulture.Name)
        Assert.Equal(expected, CultureInfo.CurrentCulture.Name)
        c.ChangeCultureUI("en-US")
    End Sub

    <Fact>
    Public Sub EditorTranslatesALanguageFileIntoEdit()
        Dim main = Program.MainForm()
        Program.Click(main._tbbLanguageEditor)
        Dim editor = Application.OpenForms.OfType(Of LanguageEditor)().Single()
        Dim saved = Path.Combine(AppDir, "Languages", "Edit", "German (Germany) - German (Germany) - deu.lng")
        File.Delete(saved)
        Program.ClosingDialogs(Sub() editor.btnSave.PerformClick()) ' no language chosen yet: it asks for one
        Assert.False(File.Exists(saved))
        editor.cmbBaseLan.SelectedIndex = editor.cmbBaseLan.Items.Cast(Of Object)().ToList().FindIndex(Function(i) DirectCast(i, Control).Text = "Englisch - English")
        Assert.Equal("[Language]", editor.lvLanGrid.Items(0).Text) ' a marker, kept as it is
        Assert.Equal("Select all files", editor.lvLanGrid.Items(16).SubItems(1).Text)
        editor.cmbLocalLan.SelectedItem = editor.cmbLocalLan.Items.Cast(Of Object)().First(Function(i) i.ToString().StartsWith("de-DE "))
        editor.Button1.PerformClick() ' the base texts as the start of the translation
        editor.lvLanGrid.Items(16).Text = "Alle Dateien auswählen"
        editor.btnSave.PerformClick()
        editor.Close()
        main.LoadLanguage("Edit\" & Path.GetFileNameWithoutExtension(saved)) ' the saved file is a language
        Dim tip = main._tbbSelectAll.Tooltip
        main.LoadLanguage("Englisch - English")
        Assert.Equal("Alle Dateien auswählen", tip)
    End Sub

End Class
