' Pre plugin counterpart of the post plugin settings form: it finds pre plugins in the
' executable's folder, lists their names, and offers configuration and about actions for the
' selected entry. Loading sets localized captions first, then fills the list from the PrePlugins
' array in index order. Both click handlers depend on that order, building a new plugin instance
' from PrePlugins at the selected index and passing objHost to Initialize before the call.
Imports AddIns.Interfaces
Imports AddIns.landezo.net.PluginServices

Namespace AddIns.landezo.net
Public Class _set_PrePlugins

#Region "Private Decls"
    Private Plugins() As AvailablePlugin
    Private PostPlugins() As AvailablePlugin
    Private PrePlugins() As AvailablePlugin

    Private objHost As IHost

    Private iItem As System.Windows.Forms.ListViewItem

#End Region

    ''' <summary>
    ''' Captions are looked up by key through main.GetLanString, the same keys the post plugin form
    ''' uses.
    ''' </summary>
    Private Sub LoadLan()
        With main
            Me.btnAbout.Text = .GetLanString("btnAbout")
            Me.btnConfig.Text = .GetLanString("btnConfigPlugins")
        End With
    End Sub

    Private Sub _set_Addins_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadLan()
        PopulatePluginList()

    End Sub

    Private Sub PopulatePluginList()

        'Get a list of the available Pre Plugins
        PrePlugins = FindPlugins(System.IO.Path.GetDirectoryName( _
          System.Windows.Forms.Application.ExecutablePath), _
          "AddIns.Interfaces.IPrePlugin")

        ' Row order mirrors PrePlugins, so list index i refers to PrePlugins(i); the click
        ' handlers use this to find the chosen plugin.
        For iCount As Integer = 0 To PrePlugins.Length - 1

            'Instantiate a Pre Plugin
            Dim oPlugin As IPrePlugin = CType(CreateInstance(PrePlugins(iCount)), IPrePlugin)

            Dim lvi As New System.Windows.Forms.ListViewItem
            lvi.Text = oPlugin.Name
            lvi.SubItems.Add(oPlugin.GetSuffix)
            lvi.Tag = iCount
            Me.lstAddins.Items.Add(lvi.Text)
        Next
    End Sub

    Private Sub btnConfig_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnConfig.Click

        If lstAddins.SelectedItems.Count = 0 Then Exit Sub

        'Instantiate a Pre Plugin
        Dim oPlugin As IPrePlugin = CType(CreateInstance(PrePlugins(lstAddins.SelectedIndex)), IPrePlugin)

        'Initialize the Pre Plugin
        oPlugin.Initialize(objHost)

        Try
            'Show the Config for the Pre Plugin
            oPlugin.ShowConfig()
        Catch
            MessageBox.Show("Error performing Plugin.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub btnAbout_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAbout.Click

        ' SelectedIndex is -1 when nothing is selected, and that would be out of range for
        ' PrePlugins, so the handler exits.
        If lstAddins.SelectedItems.Count = 0 Then Exit Sub

        'Instantiate a Pre Plugin
        Dim oPlugin As IPrePlugin = CType(CreateInstance(PrePlugins(lstAddins.SelectedIndex)), IPrePlugin)

        'Initialize the Pre Plugin
        oPlugin.Initialize(objHost)

        ' The Try covers only About; an exception while creating or initializing the plugin is not
        ' turned into this message.
        Try
            'Show the About for the Pre Plugin
            oPlugin.About()
        Catch
            MessageBox.Show("Error performing Plugin.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

End Class
End Namespace
