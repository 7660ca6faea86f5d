' Settings window whose controls cover colours and fonts, language, plugins, network radio, tag
' deletion and the database player. Each control is a WithEvents field, so Handles clauses
' elsewhere in the class can bind to its events. Three private helpers each open a folder browser
' and copy the chosen folder into one path text box. If no folder comes back, that text box keeps
' its value. Closing the form resets Main.isProps to False.
Namespace LANDEZO.net
Partial Public Class Properties
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Because these fields are WithEvents, assigning a new control instance moves any
    ''' Handles-based handlers onto it automatically.
    ''' </summary>
    Friend WithEvents btnColors As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnLanguage As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnPlugins As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents chkStartFullScreen As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox21 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' There is one check box per tag format: OGG, APE, ID3v2 and ID3v1.
    ''' </summary>
    Friend WithEvents chkTagDelete_OGG As System.Windows.Forms.CheckBox
    Friend WithEvents chkTagDelete_APE As System.Windows.Forms.CheckBox
    Friend WithEvents chkTagDelete_ID3v2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkTagDelete_ID3v1 As System.Windows.Forms.CheckBox
    Friend WithEvents btnNetRadio As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents groupNetRadio As System.Windows.Forms.GroupBox
    Friend WithEvents groupLanguage As System.Windows.Forms.GroupBox
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents cmbLanguage As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents groupColors As System.Windows.Forms.GroupBox
    Friend WithEvents cmdTreeFont As System.Windows.Forms.Button
    Friend WithEvents cmdGridFont As System.Windows.Forms.Button
    Friend WithEvents cmdBackColor As System.Windows.Forms.Button
    Friend WithEvents cmdForeColor As System.Windows.Forms.Button
    Friend WithEvents txtTreeFont As System.Windows.Forms.TextBox
    Friend WithEvents txtGridFont As System.Windows.Forms.TextBox
    Friend WithEvents txtBackColor As System.Windows.Forms.TextBox
    Friend WithEvents txtForeColor As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents groupPlugins As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The list shows one row per plugin, under the three column headers chFile, chVersion and
    ''' chFormats declared next.
    ''' </summary>
    Friend WithEvents lvPlugins As System.Windows.Forms.ListView
    Friend WithEvents chFile As System.Windows.Forms.ColumnHeader
    Friend WithEvents chVersion As System.Windows.Forms.ColumnHeader
    Friend WithEvents chFormats As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnSelectRadioPath As System.Windows.Forms.Button
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtRadioPath As System.Windows.Forms.TextBox
    Friend WithEvents chkNetRadio_AutoUpdateStations As System.Windows.Forms.CheckBox
    Friend WithEvents chkNetRadio_AutoUpdateStationList As System.Windows.Forms.CheckBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents btnDBPlayer As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents cmbNetRadio_FileAppendix As System.Windows.Forms.ComboBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents groupDBPlayer As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox23 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox22 As System.Windows.Forms.GroupBox
    Friend WithEvents chkLoadDBAtStartup As System.Windows.Forms.CheckBox
    Friend WithEvents chkSaveDBPlayerLayout As System.Windows.Forms.CheckBox
    Friend WithEvents chkNetRadio_LoadOnStart As System.Windows.Forms.CheckBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents cmbEQPreset As System.Windows.Forms.ComboBox
    Friend WithEvents Label22 As System.Windows.Forms.Label

    ''' <summary>
    ''' The dialog's result is not checked. A cancelled dialog leaves SelectedPath empty, and Len
    ''' returns 0 for both an empty string and Nothing, so txtInputPath is left as it was. A chosen
    ''' folder replaces the whole text rather than being appended.
    ''' </summary>
    Private Sub chgInputPath()
        Dim FBD As New FolderBrowserDialog
        FBD.ShowDialog()

        If Len(FBD.SelectedPath) <> 0 Then
            txtInputPath.Text = FBD.SelectedPath
        End If
    End Sub
    ''' <summary>
    ''' This uses the same pattern as chgInputPath but writes to txtOutputPath. A new dialog is
    ''' created on each call, so it starts with no folder preselected.
    ''' </summary>
    Private Sub chgOutputPath()
        Dim FBD As New FolderBrowserDialog
        FBD.ShowDialog()

        If Len(FBD.SelectedPath) <> 0 Then
            txtOutputPath.Text = FBD.SelectedPath
        End If
    End Sub
    ''' <summary>
    ''' This uses the same pattern again for txtTempPath, and an empty selection leaves the current
    ''' temp path untouched.
    ''' </summary>
    Private Sub chgTempPath()
        Dim FBD As New FolderBrowserDialog
        FBD.ShowDialog()

        If Len(FBD.SelectedPath) <> 0 Then
            txtTempPath.Text = FBD.SelectedPath
        End If
    End Sub
    ''' <summary>
    ''' FormClosed fires however the form is closed, including the window's close button, so
    ''' Main.isProps is reset on every closing path.
    ''' </summary>
    Private Sub Properties_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Main.isProps = False
    End Sub
End Class
End Namespace
