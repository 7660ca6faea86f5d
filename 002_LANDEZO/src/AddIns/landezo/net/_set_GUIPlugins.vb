' Builds a settings screen from the GUI plugins found in the executable's folder, after LoadLan
' runs on form load. Each plugin becomes a nav bar group, with one link for each control it
' reports. Clicking a link scans the folder again, creates the plugin at the index stored in the
' link's Tag, and puts its settings control in the panel. That index only lines up if both scans
' return the plugins in the same order.
Imports AddIns.Interfaces

Namespace AddIns.landezo.net
Public Class _set_GUIPlugins
   
    Dim GUIPlugins As PluginServices.AvailablePlugin()
    Dim objHost As IHost
    Dim iItem As ListViewItem

    Private Sub LoadLan()

        With main

        End With

    End Sub

    Private Sub _set_Addins_Load(sender As System.Object, _
                    e As System.EventArgs) Handles MyBase.Load
        LoadLan()
        PopulatePluginList()
    End Sub

    Private Sub PopulatePluginList()
        Dim iGP As IGui

        GUIPlugins = PluginServices.FindPlugins _
               (System.IO.Path.GetDirectoryName _
                (System.Windows.Forms.Application.ExecutablePath),  _
                "AddIns.Interfaces.IGUI")

       
        For e = 0 To GUIPlugins.Length - 1

            iGP = PluginServices.CreateInstance(GUIPlugins(e))


            Dim it As New ListViewItem
            Dim nGroup As New DevExpress.XtraNavBar.NavBarGroup
            nGroup.Caption = iGP.Name
            ' The plugin's position in GUIPlugins, also given to each of its links.
            nGroup.Tag = e
            nGroup.Expanded = True
            nGroup.LargeImage = iGP.GetImage()
            Me.navGUI.Groups.Add(nGroup)

            Dim dt As New List(Of AddIns.Interfaces.IGui.Controls)
            dt = iGP.getControls()
            For t = 0 To dt.Count - 1
                ' Group e is the one just added, as long as navGUI had no groups before this loop.
                With Me.navGUI.Groups.Item(e).AddItem()
                    .Item.Caption = "  --- " & dt(t)._desc & " :: " & dt(t)._name
                    .Item.Tag = e
                    AddHandler .Item.LinkClicked, New  _
                    DevExpress.XtraNavBar.NavBarLinkEventHandler(AddressOf LinkItemClick)
                End With
            Next


        Next
    End Sub
    Private Sub LinkItemClick(sender As Object, e As DevExpress.XtraNavBar.NavBarLinkEventArgs)

        GUIPlugins = PluginServices.FindPlugins _
              (System.IO.Path.GetDirectoryName _
               (System.Windows.Forms.Application.ExecutablePath),
               "AddIns.Interfaces.IGUI")
        Dim rct As Control
        Dim iGP As IGui
        ' sender is the clicked nav item, and its late-bound Tag indexes the array from the new
        ' scan.
        iGP = PluginServices.CreateInstance(GUIPlugins(sender.tag))
        rct = iGP.GetSettings()
        rct.Dock = DockStyle.Fill
        ' For an empty panel, Count - 1 is -1, which gives a zero-length array.
        Dim old(ctlPanel.Controls.Count - 1) As Control
        ctlPanel.Controls.CopyTo(old, 0)
        ' The old controls are copied out first because Clear only removes them, so the loop below
        ' disposes them.
        ctlPanel.Controls.Clear()
        For Each c As Control In old
            c.Dispose()
        Next
        ctlPanel.Controls.Add(rct)


    End Sub

    Private Sub btnConfig_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub btnAbout_Click(sender As System.Object, e As System.EventArgs)


    End Sub


End Class
End Namespace
