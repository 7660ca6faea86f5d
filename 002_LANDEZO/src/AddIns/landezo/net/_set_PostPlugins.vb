' Lists the pre plugins found in the application's executable folder, and lets the user open the
' configuration or about dialog of the selected one. On load, the button captions are set from
' language strings and the list is filled from the PostPlugins array, whose order matches the list
' rows. Each button handler maps the selected row back to an array entry, creates a fresh plugin
' instance, initializes it with objHost, then calls it.
Imports AddIns.Interfaces
Imports AddIns.landezo.net.PluginServices

Namespace AddIns.landezo.net
Public Class _set_PostPlugins

#Region "Private Decls"
    Private Plugins() As AvailablePlugin
    Private PostPlugins() As AvailablePlugin
    Private PrePlugins() As AvailablePlugin

    Private objHost As IHost

    Private iItem As System.Windows.Forms.ListViewItem

#End Region

    ''' <summary>
    ''' Button captions come from main.GetLanString by key, so a renamed key here must also exist in
    ''' the language data.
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
        'Get a list of the available Post Plugins
        PostPlugins = FindPlugins(System.IO.Path.GetDirectoryName( _
          System.Windows.Forms.Application.ExecutablePath), _
          "AddIns.Interfaces.IPostPlugin")

        ' Names are added in array order, so list row i shows PostPlugins(i); reordering or
        ' skipping entries here would break the SelectedIndex lookup in both click handlers.
        For iCount As Integer = 0 To PostPlugins.Length - 1

            'Instantiate a Post Plugin
            Dim oPlugin As IPostPlugin = CType(CreateInstance(PostPlugins(iCount)), IPostPlugin)

            Dim lvi As New System.Windows.Forms.ListViewItem
            lvi.Text = oPlugin.Name
            lvi.SubItems.Add(oPlugin.GetSuffix)
            lvi.Tag = iCount
            Me.lstAddins.Items.Add(lvi.Text)
        Next
    End Sub

    Private Sub btnConfig_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnConfig.Click

        ' With no selection SelectedIndex is -1, which is not a valid index into PostPlugins, so
        ' the handler returns early.
        If lstAddins.SelectedItems.Count = 0 Then Exit Sub

        'Instantiate a Post Plugin
        Dim oPlugin As IPostPlugin = CType(CreateInstance(PostPlugins(lstAddins.SelectedIndex)), IPostPlugin)

        'Initialize the Post Plugin
        oPlugin.Initialize(objHost)

        ' Only exceptions from ShowConfig reach this message box; failures in CreateInstance or
        ' Initialize above it propagate out of the handler.
        Try
            'Show the Config for the Post Plugin
            oPlugin.ShowConfig()
        Catch
            MessageBox.Show("Error performing Plugin.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub btnAbout_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAbout.Click

        If lstAddins.SelectedItems.Count = 0 Then Exit Sub

        'Instantiate a Post Plugin
        Dim oPlugin As IPostPlugin = CType(CreateInstance(PostPlugins(lstAddins.SelectedIndex)), IPostPlugin)

        'Initialize the Post Plugin
        oPlugin.Initialize(objHost)

        Try
            'Show the About for the Post Plugin
            oPlugin.About()
        Catch
            MessageBox.Show("Error performing Plugin.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

End Class
End Namespace
