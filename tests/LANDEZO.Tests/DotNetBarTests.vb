Imports DevComponents.DotNetBar

Public Class DotNetBarTests
    ''' <summary>A ButtonItem in a RibbonBar on the chosen tab is a visible button whose click runs
    ''' the item's Click and the ribbon's ItemClick.</summary>
    <Fact>
    Public Sub ButtonItemOnRibbonTabRunsClick()
        Using form As New Office2007RibbonForm
            Dim ribbon As New RibbonControl With {.Dock = System.Windows.Forms.DockStyle.Top, .Height = 120}
            Dim panel As New RibbonPanel
            Dim bar As New RibbonBar With {.Text = "Files", .Dock = System.Windows.Forms.DockStyle.Left, .Width = 200}
            Dim button As New ButtonItem With {.Text = "Add file"}
            bar.Items.Add(button)
            panel.Controls.Add(bar)
            ribbon.Controls.Add(panel)
            ribbon.Items.Add(New RibbonTabItem With {.Text = "Transcoder", .Panel = panel})
            form.Controls.Add(ribbon)
            Dim clicks = 0, itemClicked As Object = Nothing
            AddHandler button.Click, Sub() clicks += 1
            AddHandler ribbon.ItemClick, Sub(s, e) itemClicked = s
            form.Show()

            Dim shown = bar.Controls.OfType(Of System.Windows.Forms.ToolStrip)().Single().Items(0)
            Assert.True(shown.Visible)
            Assert.Equal("Add file", shown.Text)
            shown.PerformClick()
            Assert.Equal(1, clicks)
            Assert.Same(button, itemClicked)
        End Using
    End Sub
End Class
