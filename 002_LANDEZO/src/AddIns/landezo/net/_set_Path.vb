' Lets the user edit three folder paths (output, input, temp) and a last-directory flag kept in
' application settings. On load, the form puts localized text on its labels and copies the stored
' settings into its controls. Each browse button opens the shared folder dialog and, on OK,
' changes only the matching text box. Nothing is stored until Save writes all four values back
' together.
Imports DevExpress.XtraEditors

Namespace AddIns.landezo.net
Public Class _set_Path

    ''' <summary>
    ''' Label captions come from main.GetLanString by key, so they follow whatever language main has
    ''' loaded.
    ''' </summary>
    Private Sub LoadLan()
        With main
            lblOutputPath.Text = .GetLanString("lblOutputPath1")
            lblTempPath.Text = .GetLanString("lblTempPath")
            lblInputPath.Text = .GetLanString("lblInputPath")
            chkSaveLastUsed.Text = .GetLanString("chkLastDirectory")
            btnSave.Text = .GetLanString("btnSave")
        End With
    End Sub

    Private Sub _set_Path_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadLan()
        txtOutputPath.Text = My.Settings.OutputPath
        txtInputPath.Text = My.Settings.InputPath
        txtTempPath.Text = My.Settings.TempPath
        chkSaveLastUsed.Checked = My.Settings.SaveLastDir
    End Sub

    Private Sub btnSelectOutputPath_Click(sender As Object, e As EventArgs) Handles btnSelectOutputPath.Click
        sFolder.ShowNewFolderButton = True
        ' The dialog opens at the saved path, not at the text box value, so a folder picked
        ' earlier and not yet saved is not where browsing starts.
        sFolder.SelectedPath = My.Settings.OutputPath
        ' On Cancel the text box keeps its current value.
        If sFolder.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            txtOutputPath.Text = sFolder.SelectedPath
        End If
    End Sub

    Private Sub btnSelectInputPath_Click(sender As Object, e As EventArgs) Handles btnSelectInputPath.Click
        sFolder.ShowNewFolderButton = True
        sFolder.SelectedPath = My.Settings.InputPath
        If sFolder.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            txtInputPath.Text = sFolder.SelectedPath
        End If
    End Sub

    Private Sub btnSelectTempPath_Click(sender As Object, e As EventArgs) Handles btnSelectTempPath.Click
        sFolder.ShowNewFolderButton = True
        sFolder.SelectedPath = My.Settings.TempPath
        If sFolder.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            txtTempPath.Text = sFolder.SelectedPath
        End If
    End Sub

    ''' <summary>
    ''' The text box values are stored as typed, including empty ones.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        My.Settings.OutputPath = txtOutputPath.Text
        My.Settings.InputPath = txtInputPath.Text
        My.Settings.TempPath = txtTempPath.Text
        My.Settings.SaveLastDir = chkSaveLastUsed.Checked
        ' Save persists the new values so they are read back the next time the form loads.
        My.Settings.Save()
    End Sub
End Class
End Namespace
