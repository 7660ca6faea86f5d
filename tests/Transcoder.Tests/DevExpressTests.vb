Imports System.Reflection
Imports AddIns.landezo.net

' The DevExpress stand-in under main's own handlers: a click on a ribbon button reaches its ItemClick handler,
' and a selection in the file grid reaches the SelectionChanged handler that shows the file's tags.
Public Class DevExpressTests
    Private ReadOnly Dir As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "dxtests-" & Guid.NewGuid().ToString("N"))).FullName

    ' A short tone made by ffmpeg, tagged with the title.
    Private Function TaggedMp3(ByVal title As String) As String
        Dim file = Path.Combine(Dir, title & ".mp3")
        Diagnostics.Process.Start(New Diagnostics.ProcessStartInfo("ffmpeg", "-nostdin -v quiet -y -f lavfi -i sine=duration=1 -metadata title=" & title & " """ & file & """") With {.UseShellExecute = False}).WaitForExit()
        Return file
    End Function

    ' The ribbon shows each item link as a button; a user's click on it is its OnClick.
    Private Shared Sub ClickRibbonButton(ByVal root As Control, ByVal caption As String)
        Dim find As Func(Of Control, Button) = Function(c) If(TypeOf c Is Button AndAlso c.Text = caption, CType(c, Button), c.Controls.Cast(Of Control).Select(find).FirstOrDefault(Function(b) b IsNot Nothing))
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(find(root), {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub RibbonClickAndGridSelectionReachMainsHandlers()
        Using f As New main()
            f.AddFile(TaggedMp3("Alpha"))
            f.AddFile(TaggedMp3("Beta"))

            ClickRibbonButton(f.ribbonMain, f._btnSelectAll.Caption)
            Assert.Equal({0, 1}, f.gridFiles.GetSelectedRows())
            ' With several rows selected the handler sets the tag boxes to their first entry.
            Assert.Equal("<no action>", f.cmb_Title.Text)

            ClickRibbonButton(f.ribbonMain, f._btnSelectNone.Caption)
            Assert.Equal(0, f.gridFiles.SelectedRowsCount)
            f.gridFiles.SelectRow(1)
            Assert.Equal("Beta", f.cmb_Title.Text)
        End Using
    End Sub

End Class
