' Drives a settings dialog for add-ins. On load it applies localized captions and saved settings,
' copies main.cmbFormat's entries into cmbStdAddIn, and lists each plugin type found in the
' executable's folder. The Plugins array filled by PopulatePluginList is shared with the Config
' and About handlers, which rely on list positions matching array positions. Save writes the
' choices back to My.Settings and into main.cmbFormat.
Imports AddIns.Interfaces
Imports AddIns.landezo.net.PluginServices

Namespace AddIns.landezo.net
Public Class _set_Addins
    Dim Plugins As AvailablePlugin()
    Dim PostPlugins As AvailablePlugin()
    Dim PrePlugins As AvailablePlugin()

    Dim objHost As IHost
    Dim iItem As ListViewItem

#Region " Language stings loading "

    ''' <summary>
    ''' Captions come from main's GetLanString, keyed mostly by control name; btnConfig uses the key
    ''' btnConfigPlugins instead.
    ''' </summary>
    Private Sub LoadLan()
        Dim ui As main = main

        chkSaveLastUsed.Text = ui.GetLanString("chkSaveLastUsed")
        btnSave.Text = ui.GetLanString("btnSave")
        btnAbout.Text = ui.GetLanString("btnAbout")
        btnConfig.Text = ui.GetLanString("btnConfigPlugins")

        ui = Nothing
    End Sub

#End Region

    Private Sub _set_Addins_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load


        LoadLan()

        chkSaveLastUsed.Checked = My.Settings.SaveLastUsed

        Dim strStatus As String
        ' Each entry of main's format combo becomes a choice here, so the saved LastAddIn set
        ' below can match one of them.
        For Each strStatus In main.cmbFormat.Items
            cmbStdAddIn.Properties.Items.Add(strStatus.ToString)
        Next


        cmbStdAddIn.Text = My.Settings.LastAddIn


        PopulatePluginList()
    End Sub

    Private Sub PopulatePluginList()
        ' Searches the executable's folder for types implementing the named interface; each is
        ' instantiated here only to read its name.
        Plugins = FindPlugins(System.IO.Path.GetDirectoryName(System.Windows.Forms.Application.ExecutablePath), _
                              "AddIns.Interfaces.IPlugin")

        Dim i As Integer
        For i = 0 To Plugins.Length - 1
            Dim currentPlugin As IPlugin
            currentPlugin = CType(CreateInstance(Plugins(i)), IPlugin)
            Dim iItem As New ListViewItem
            iItem.Text = currentPlugin.Name

            iItem.SubItems.Add(currentPlugin.GetSuffix)

            iItem.Tag = i
            ' Items are added in array order, so list index i maps to Plugins(i).
            Me.lstAddins.Items.Add(iItem.Text)
        Next i
    End Sub

    Private Sub btnConfig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConfig.Click
        If lstAddins.SelectedItems.Count = 0 Then
            Exit Sub
        End If
        Dim CurrentPlug As IPlugin

        ' A fresh instance is created on each click, so plugin state from an earlier click is not
        ' reused.
        CurrentPlug = CType(CreateInstance(Plugins(lstAddins.SelectedIndex)), IPlugin)
        CurrentPlug.Initialize(Me.objHost)
        Try
            CurrentPlug.ShowConfig()
        Catch
            MessageBox.Show("Error performing calculation. Please ensure you have entered two integers in to the textboxes.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub btnAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbout.Click
        If lstAddins.SelectedItems.Count = 0 Then
            Exit Sub
        End If
        Dim CurrentPlug As IPlugin

        CurrentPlug = CType(CreateInstance(Plugins(lstAddins.SelectedIndex)), IPlugin)
        CurrentPlug.Initialize(Me.objHost)
        Try
            CurrentPlug.About()
        Catch
            MessageBox.Show("Error performing addin.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        ' The chosen add-in is both saved and applied at once to main's format combo; Save() makes
        ' the values outlast the session.
        My.Settings.LastAddIn = cmbStdAddIn.Text

        main.cmbFormat.Text = My.Settings.LastAddIn


        My.Settings.SaveLastUsed = chkSaveLastUsed.Checked
        My.Settings.Save()


    End Sub
End Class
End Namespace
