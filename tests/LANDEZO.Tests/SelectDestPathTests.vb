Imports System.Reflection
Imports LANDEZO.net

' Job: set the target folder of the selected rows (ribbon "Change folder" -> SelectDestPath).
Public Class SelectDestPathTests

    Friend Shared Function DefaultMain() As Main
        Dim forms As Object = GetType(Main).Assembly.GetType("My.MyProject").GetProperty("Forms", BindingFlags.Static Or BindingFlags.NonPublic).GetValue(Nothing)
        Return forms.GetType().GetProperty("Main").GetValue(forms)
    End Function

    <Fact>
    Public Sub OkSetsTheFolderOfTheSelectedRows()
        Dim main = DefaultMain()
        main.Show() ' the list reports its selection once the window is up
        main.lView.Items.Clear()
        Dim chosen = main.lView.Items.Add("a.mp3")
        chosen.SubItems.AddRange({"/music", "mp3", "ogg", "/out"})
        Dim other = main.lView.Items.Add("b.mp3")
        other.SubItems.AddRange({"/music", "mp3", "ogg", "/out"})
        chosen.Selected = True

        Using dlg As New SelectDestPath
            dlg.Show()
            Assert.Equal("/out", dlg.txtPath.Text)
            dlg.txtPath.Text = "/target"
            dlg.btnOK.PerformClick()
        End Using
        Assert.Equal("/target", chosen.SubItems(4).Text)
        Assert.Equal("/out", other.SubItems(4).Text)
        main.Close()
    End Sub

End Class
