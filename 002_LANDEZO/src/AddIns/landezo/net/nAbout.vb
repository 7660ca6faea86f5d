' Shows an about dialog that fills its labels with the file versions of several DLLs, the
' application version, a table of third-party credits, some runtime facts about the process, and
' usage counters read from an XML settings file. All of this is gathered once, in the Load
' handler. Closing the form resets a shared flag on main. The three text buttons swap which stored
' text appears in one shared text box.
Imports System
Imports System.Windows.Forms
Imports DevExpress.XtraEditors

Imports XmlSettings

Namespace AddIns.landezo.net
Public Class nAbout

    Private Sub nAbout_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        main.isAbout = False

    End Sub

    Private Sub nAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim _verinfo As FileVersionInfo

        ' Each version lookup reads the version resource of a file in the application folder. None
        ' of these calls sit inside a Try, so a missing DLL raises an exception out of Load.
        _verinfo = FileVersionInfo.GetVersionInfo(My.Application.Info.DirectoryPath & "\interfaces.dll")
        lblInterfaceVersion.Text = "Interface DLL v" & _verinfo.FileVersion.ToString

        ' This version comes from the location of the assembly that defines clsDecoder rather than
        ' from a fixed path, so it reports the file the runtime actually loaded.
        _verinfo = FileVersionInfo.GetVersionInfo(GetType(clsDecoder).Assembly.Location)
        lblDecoderVersion.Text = "Decoder DLL v" & _verinfo.FileVersion.ToString

        _verinfo = FileVersionInfo.GetVersionInfo(My.Application.Info.DirectoryPath & "\Bass.Net.dll")
        lblBassVersion.Text = "Bass.NET DLL v" & _verinfo.FileVersion.ToString

        _verinfo = FileVersionInfo.GetVersionInfo(My.Application.Info.DirectoryPath & "\gxKernelBox.dll")
        lblKernelBoxVersion.Text = "KernelBox DLL v" & _verinfo.FileVersion.ToString

        ' The literal suffix is appended to every build's version string, whatever that version
        ' is.
        _lblVersion.Text = "Version : " & My.Application.Info.Version.ToString & " final"

        ' Each row puts the credit text in the first column, and its first SubItems.Add fills the
        ' second column with a web address. Rows appear in the order they are added here.
        With lvCopyright
            Dim Item As ListViewItem

            Item = .Items.Add("BASS Sound Engine © by Un4Seen")
            Item.SubItems.Add("http://www.un4seen.com")

            Item = .Items.Add("BASS Plugins © by MaresWeb")
            Item.SubItems.Add("http://www.maresweb.de")

            Item = .Items.Add("FLAC © by Josh Coalson")
            Item.SubItems.Add("http://flac.sourceforge.net")

            Item = .Items.Add("Monkeys Audio Encoder © by T.Ashland")
            Item.SubItems.Add("http://www.monkeysaudio.com")

            Item = .Items.Add("Lame Encoder © by Lame Project")
            Item.SubItems.Add("http://www.mp3dev.org")

            Item = .Items.Add("MPC Encoder © by Buschmann/Klemm/Piecha")
            Item.SubItems.Add("http://www.personal.uni-jena.de/~pfk/mpp/index2.html")

            Item = .Items.Add("OGG Vorbis © by Xiphophorus Company")
            Item.SubItems.Add("http://www.xiph.org")

            Item = .Items.Add("OptimFrog © by Florian Ghido")
            Item.SubItems.Add("http://www.losslessaudiocompression.com")

            Item = .Items.Add("Portions utilize Microsoft Windows Media Technologies")
            Item.SubItems.Add("http://www.microsoft.com")

            Item = .Items.Add("Shorten © by SoftSound Ltd.")
            Item.SubItems.Add("http://www.softsound.com")

            Item = .Items.Add("WavPack © by Conifer Software")
            Item.SubItems.Add("http://www.wavpack.com")

            Item = .Items.Add("TTA Codec © by Oleg Berngardt, Alexander Djourik")
            Item.SubItems.Add("http://www.true-audio.com")

            Item = .Items.Add("LA Codec © by Michael Bevin")
            Item.SubItems.Add("http://www.lossless-audio.com")

            Item = .Items.Add("LPAC Codec © by Tillmann Liebchen")
            Item.SubItems.Add("http://www.nue.tu-berlin.de/wer/liebchen/lpac.html")

            Item = .Items.Add("Bonk Audio © by Robert Kausch")
            Item.SubItems.Add("http://www.bonkenc.org")

            Item = .Items.Add("FFMPEG Lib © by Fabrice Bellard")
            Item.SubItems.Add("http://ffmpeg.sourceforge.net")

            Item = .Items.Add("TAK Audio Compressor by Thomas Becker")
            Item.SubItems.Add("http://www.thbeck.de/Tak/Tak.html")

            Item = .Items.Add("Opus Audio Codec by Xiph.Org")
            Item.SubItems.Add("http://www.xiph.org/press/2012/rfc-6716/")

            Item = .Items.Add("lossyWav Processor by Nick.C")
            Item.SubItems.Add("http://wiki.hydrogenaudio.org/index.php?title=LossyWAV")

        End With

        ' Only the OS lookup is guarded. On any exception it falls back to a fixed message, so the
        ' label is never left empty.
        Try
            lblWindowsPlattform.Text = "OS : " & Environment.OSVersion.ToString
        Catch ex As Exception
            lblWindowsPlattform.Text = "OS : " & "Can't access OS name info."
        End Try

        ' Environment.WorkingSet is the physical memory mapped to this process, in bytes. It is
        ' shown here in a label named for the Windows version.
        lblWindowsVersion.Text = "RAM Usage : " & Format(Environment.WorkingSet, "#,##0") & " Bytes"

        lblNetVersion.Text = ".NET Framework: " & Environment.Version.ToString

        lblProcessorCount.Text = "CPU's: " & Environment.ProcessorCount.ToString

        ' The counters below all come from the "Info" section of this file under the user's
        ' Documents folder.
        Dim cSetting As New XmlSettings.Settings(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\GXT\gxt_default.xml")

        ' "#,##0" keeps a zero digit, so a count of 0 shows as "0", while 1234567 shows
        ' as "1,234,567".
        _lblPlayedFiles.Text = Format(CLng(cSetting.GetValue("Info", "Played")), "#,##0")

        ' CLng converts the stored text for each counter. A value that cannot be read as a number
        ' raises an exception out of Load, so the labels after it stay unset.
        _lblBytesIn.Text = Format(CLng(cSetting.GetValue("Info", "BytesIn")), "#,##0")

        _lblBytesOut.Text = Format(CLng(cSetting.GetValue("Info", "BytesOut")), "#,##0")

        _lblTranscodedFiles.Text = Format(CLng(cSetting.GetValue("Info", "Files")), "#,##0")

    End Sub

    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        Me.Close()
    End Sub

    Private Sub HyperLinkEdit1_OpenLink(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs) Handles HyperLinkEdit1.OpenLink
        ' The event arguments are ignored. A fixed address is always opened through the shell's
        ' default handler.
        Process.Start("http://www.pelravexsoft.de")

    End Sub

    Private Sub btnLossyWav_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLossyWav.Click
        ' TextBox1 acts as a single viewer. Each of these buttons copies the full text of a
        ' different source control into it, replacing whatever was shown before.
        TextBox1.Text = txtLossyWav.Text

    End Sub

    Private Sub btnGPL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGPL.Click
        TextBox1.Text = txtgpl.Text

    End Sub

    Private Sub txtGX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtGX.Click
        TextBox1.Text = textGX.Text
    End Sub
End Class
End Namespace
