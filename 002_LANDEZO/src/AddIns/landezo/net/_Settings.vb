' Builds a settings window whose link items each swap a newly created page control into the
' right-hand panel of Splitter. Every link handler first clears that panel with RemoveControl,
' then creates its page, adds it and docks it to fill, so each click builds a fresh page rather
' than reusing one. When the form loads, the link captions and window title are read from
' main.GetLanString, and closing the form sets main.isSetting back to False.
Namespace AddIns.landezo.net
Public Class _Settings
    ''' <summary>
    ''' Each caption is looked up by key through main; Social is fixed text, itemGUI gets no caption
    ''' here, and one header string serves both title and group.
    ''' </summary>
    Private Sub LoadLan()
        With main
            itemPath.Caption = .GetLanString("tabPath")
            itemFile.Caption = .GetLanString("tabNaming")
            itemAddins.Caption = .GetLanString("tabAddin")
            itemPrePlugins.Caption = .GetLanString("tabPrePlugin")
            itemPostPlugins.Caption = .GetLanString("tabPostPlugins")
            itemTag.Caption = .GetLanString("tabTag")
            itemSocial.Caption = "Social"
            Me.Text = .GetLanString("lblHeader")
            groupSettings.Caption = .GetLanString("lblHeader")
        End With
    End Sub
    ''' <summary>
    ''' Removed pages are disposed, and any exception raised while doing so is swallowed, so the
    ''' calling handler still goes on to add its new page.
    ''' </summary>
    Private Sub RemoveControl()
        Try
            For Each ctrl As Control In Splitter.Panel2.Controls
                Me.Splitter.Panel2.Controls.Remove(ctrl)
                ctrl.Dispose()
            Next
        Catch ex As Exception

        End Try
    End Sub
    Private Sub FileClick(sender As Object, e As EventArgs) Handles itemFile.LinkClicked
        ' Clearing the panel first leaves only the page created below in Panel2.
        Call RemoveControl()
        Dim _Modules As Control = New _set_Files
        Me.Splitter.Panel2.Controls.Add(_Modules)
        ' Docking to Fill makes the page take up all of Panel2.
        _Modules.Dock = DockStyle.Fill
    End Sub

    Private Sub PathClick() Handles itemPath.LinkClicked
        Call RemoveControl()
        Dim _Modules As Control = New _set_Path
        Me.Splitter.Panel2.Controls.Add(_Modules)
        _Modules.Dock = DockStyle.Fill
    End Sub

    Private Sub TagClick() Handles itemTag.LinkClicked
        Call RemoveControl()
        Dim _Modules As Control = New _set_Tags
        Me.Splitter.Panel2.Controls.Add(_Modules)
        _Modules.Dock = DockStyle.Fill
    End Sub

    Private Sub SocialClick() Handles itemSocial.LinkClicked
        Call RemoveControl()
        Dim _Modules As Control = New _set_Social
        Me.Splitter.Panel2.Controls.Add(_Modules)
        _Modules.Dock = DockStyle.Fill
    End Sub

    Private Sub Addins() Handles itemAddins.LinkClicked
        Call RemoveControl()
        Dim _Modules As Control = New _set_Addins
        Me.Splitter.Panel2.Controls.Add(_Modules)
        _Modules.Dock = DockStyle.Fill
    End Sub

    Private Sub PrePlugins() Handles itemPrePlugins.LinkClicked
        Call RemoveControl()
        Dim _Modules As Control = New _set_PrePlugins
        Me.Splitter.Panel2.Controls.Add(_Modules)
        _Modules.Dock = DockStyle.Fill
    End Sub

    Private Sub PostPlugins() Handles itemPostPlugins.LinkClicked
        Call RemoveControl()
        Dim _Modules As Control = New _set_PostPlugins
        Me.Splitter.Panel2.Controls.Add(_Modules)
        _Modules.Dock = DockStyle.Fill
    End Sub
    Private Sub GUIPlugins() Handles itemGUI.LinkClicked
        Call RemoveControl()
        Dim _Modules As Control = New _set_GUIPlugins
        Me.Splitter.Panel2.Controls.Add(_Modules)
        _Modules.Dock = DockStyle.Fill
    End Sub

    Private Sub _Settings_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Runs on every close, whatever the close reason.
        main.isSetting = False
    End Sub

    Private Sub _Settings_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Captions are filled in once, when the form first loads.
        Call LoadLan()
    End Sub
End Class
End Namespace
