Namespace LANDEZO.net
Partial Class Properties

    Private components As System.ComponentModel.IContainer

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>Same pattern as chgInputPath, for the debug folder; cancelling keeps the existing path.</summary>
    Private Sub chgDebugPath()
        Dim FBD As New FolderBrowserDialog
        FBD.ShowDialog()

        If Len(FBD.SelectedPath) <> 0 Then
            txtDebugPath.Text = FBD.SelectedPath
        End If
    End Sub

    ''' <summary>
    ''' The colour and font pickers store the choice in My.Settings at once (a text box can't hold
    ''' it) and show its name; RunSettings applies them at the next start.
    ''' </summary>
    Private Sub chgForeColor()
        ColorDialog.Color = My.Settings.ForeColor
        If ColorDialog.ShowDialog() = DialogResult.OK Then
            My.Settings.ForeColor = ColorDialog.Color
            txtForeColor.Text = ColorDialog.Color.Name
        End If
    End Sub

    Private Sub chgBackColor()
        ColorDialog.Color = My.Settings.BackColor
        If ColorDialog.ShowDialog() = DialogResult.OK Then
            My.Settings.BackColor = ColorDialog.Color
            txtBackColor.Text = ColorDialog.Color.Name
        End If
    End Sub

    Private Sub chgGridFont()
        FontDialog.Font = My.Settings.GridFont
        If FontDialog.ShowDialog() = DialogResult.OK Then
            My.Settings.GridFont = FontDialog.Font
            txtGridFont.Text = FontDialog.Font.Name & ", " & FontDialog.Font.SizeInPoints
        End If
    End Sub

    Private Sub chgTreeFont()
        FontDialog.Font = My.Settings.TreeFont
        If FontDialog.ShowDialog() = DialogResult.OK Then
            My.Settings.TreeFont = FontDialog.Font
            txtTreeFont.Text = FontDialog.Font.Name & ", " & FontDialog.Font.SizeInPoints
        End If
    End Sub

End Class
End Namespace
