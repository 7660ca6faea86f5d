Imports LANDEZO.net

' The settings dialog (Properties) and the encoder settings dialog (Encoder), opened from the ribbon,
' and the settings file they save to.
Public Class SettingsTests

    ' Runs action and puts the named settings back as they were, on disk too: the other tests use them.
    Friend Shared Sub Keeping(ByVal names As String, ByVal action As Action)
        Dim kept = Split(names).ToDictionary(Function(n) n, Function(n) My.MySettings.Default(n))
        Try
            action()
        Finally
            For Each n In kept.Keys
                My.MySettings.Default(n) = kept(n)
            Next
            My.MySettings.Default.Save()
        End Try
    End Sub

    Private Shared Function OpenSettings(ByVal main As Main) As Properties
        Program.Click(main._tbbSetting)
        Return Application.OpenForms.OfType(Of Properties)().Single()
    End Function

    <Fact>
    Public Sub SettingsDialogShowsChangesAndSavesTheSettings()
        Keeping("outDir FileName RunAutoUpdate AutoSizeColumns", Sub()
            Dim main = Program.MainForm()
            My.MySettings.Default.outDir = "/tmp/out1"
            My.MySettings.Default.FileName = 2
            My.MySettings.Default.AutoSizeColumns = True
            main.lView.Columns(1).Width = 150
            Dim props = OpenSettings(main)
            Assert.True(props.chkAutoResizeColumns.Checked)
            Assert.Equal(150, main.lView.Columns(1).Width) ' loading the option doesn't fit the columns to the (empty) list
            Assert.Equal("/tmp/out1", props.txtOutputPath.Text)
            Assert.True(props.optFile2.Checked)
            Assert.True(props.groupStartup.Visible) ' the first page, the others hidden
            Assert.False(props.groupPathes.Visible)
            Program.Click(props.btnPathes)
            Assert.True(props.groupPathes.Visible)
            Assert.False(props.groupStartup.Visible)
            props.txtOutputPath.Text = "/tmp/out2"
            props.optFile4.Checked = True
            props.chkRunAutoUpdate.Checked = True
            props.ToolStripButton2.PerformClick() ' Save
            props.ToolStripButton3.PerformClick() ' Close
            My.MySettings.Default.Reload()
            Assert.Equal("/tmp/out2", My.MySettings.Default.outDir)
            Assert.Equal(4L, My.MySettings.Default.FileName)
            Assert.True(My.MySettings.Default.RunAutoUpdate)
            OpenSettings(main).Close() ' it opens again after closing
        End Sub)
    End Sub

    ' A cancelled folder picker keeps the folder that was there.
    <Fact>
    Public Sub CancelledFolderPickerKeepsThePath()
        Keeping("tempDir", Sub()
            Dim props = OpenSettings(Program.MainForm())
            props.txtTempPath.Text = "/tmp/keep"
            Program.ClosingDialogs(Sub() props.Button5.PerformClick())
            Assert.Equal("/tmp/keep", props.txtTempPath.Text)
            props.Close()
        End Sub)
    End Sub

    ' Each kind of setting reads back as saved, also when it was saved again unchanged (Mono's settings
    ' file wrote such a value empty).
    <Fact>
    Public Sub SettingsReadBackAsSaved()
        Keeping("Language AutoPlayNext Hight Grabber_Retry ForeColor", Sub()
            Dim s = My.MySettings.Default
            s.Language = "Deutsch - German" : s.AutoPlayNext = True : s.Hight = 654 : s.Grabber_Retry = 5 : s.ForeColor = Drawing.Color.Red
            s.Save()
            s.Reload()
            s.Save()
            s.Reload()
            Assert.Equal(New Object() {"Deutsch - German", True, 654L, 5, Drawing.Color.Red}, New Object() {s.Language, s.AutoPlayNext, s.Hight, s.Grabber_Retry, s.ForeColor})
        End Sub)
    End Sub

    <Fact>
    Public Sub EncoderDialogLoadsSwitchesPagesAndSaves()
        Keeping("FlacCompression PresetType UseCBR UseVBR", Sub()
            My.MySettings.Default.FlacCompression = "6"
            My.MySettings.Default.PresetType = 3
            Dim main = Program.MainForm()
            Program.Click(main._tbbEncoderSettings)
            Dim enc = Application.OpenForms.OfType(Of Encoder)().Single()
            Assert.Equal("6", enc.cmbFlacCompression.Text)
            Assert.True(enc.optStandard.Checked)
            enc.tvEncoder.SelectedNode = enc.tvEncoder.Nodes(0).Nodes(2) ' Flac Encoder
            Assert.True(enc.frameFLAC.Visible)
            Assert.False(enc.frameLame.Visible)
            enc.cmbFlacCompression.Text = "8"
            enc.chkCBR.Checked = True
            enc.chkVBR.Checked = True ' the Lame modes exclude each other
            Assert.False(enc.chkCBR.Checked)
            enc.btnSave.PerformClick()
            enc.btnClose.PerformClick()
            My.MySettings.Default.Reload()
            Assert.Equal("8", My.MySettings.Default.FlacCompression)
            Assert.True(My.MySettings.Default.UseVBR)
            Assert.False(My.MySettings.Default.UseCBR)
        End Sub)
    End Sub

End Class
