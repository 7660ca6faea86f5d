' Implements an About dialog that, on load, fills itself with a themed background, version and
' runtime details, the currently loaded assemblies and a two-column credits list. The link labels
' and credit rows pass their link text to the shell to open it. Closing the form by any path
' clears the shared main.isAbout flag.
Namespace AddIns.landezo.net
Public Class About

    ''' <summary>
    ''' This runs whether the form is closed by btnOK or by the window frame, so main.isAbout is
    ''' always reset once the dialog goes away.
    ''' </summary>
    Private Sub About_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        main.isAbout = False
    End Sub


    Private Sub About_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The BackImage setting is matched as a plain string. Any value not listed here, including
        ' an empty one, falls through to Case Else and gets the same summer image as "Summer".
        Select Case My.Settings.BackImage
            Case "Summer"
                Panel1.BackgroundImage = My.Resources.summer
            Case "Underwater"
                Panel1.BackgroundImage = My.Resources.underwater
            Case "Frog"
                Panel1.BackgroundImage = My.Resources.frog
            Case "Blue"
                Panel1.BackgroundImage = My.Resources.blue
            Case "Wave"
                Panel1.BackgroundImage = My.Resources.wave
            Case "Spectrum"
                Panel1.BackgroundImage = My.Resources.spectrum
            Case Else
                Panel1.BackgroundImage = My.Resources.summer
        End Select

        With My.Application.Info
            lblVersion.Text = "Version: " + .Version.ToString

            Dim asm As System.Reflection.Assembly
            ' This is a snapshot taken when the form loads, with one full assembly display name
            ' per row. Assemblies loaded after the form opens are not added.
            For Each asm In .LoadedAssemblies
                ListBox1.Items.Add(asm.ToString)
            Next
        End With

        ' If reading the OS version throws for any reason, the label shows the fallback text and
        ' the rest of Load still runs.
        Try
            lblWindowsPlattform.Text = "OS : " & System.Environment.OSVersion.ToString
        Catch ex As Exception
            lblWindowsPlattform.Text = "OS : Can't access OS name info."
        End Try


        ' WorkingSet is the process's physical memory in bytes. The "#,##0" format groups
        ' thousands, so 52428800 shows as 52,428,800, with the separator taken from the current
        ' culture.
        lblWindowsVersion.Text = "RAM Usage : " & Format(Environment.WorkingSet, "#,##0") & " Bytes"
        ' Environment.Version reports the common language runtime version, which can differ from
        ' the framework's product number.
        lblNetVersion.Text = ".NET Framework: " & System.Environment.Version.ToString
        lblProcessorCount.Text = "CPU's: " & System.Environment.ProcessorCount.ToString

        ' Each row keeps the credit text as the item and its link as sub-item 1.
        ' lvCopyright_DoubleClick reads index 1, so the two must stay in this order.
        With lvCopyright
            Dim lvi As ListViewItem
            lvi = .Items.Add("BASS Sound Engine © by Un4Seen")
            lvi.SubItems.Add("http://www.un4seen.com")

            lvi = .Items.Add("BASS Plugins © by MaresWeb")
            lvi.SubItems.Add("http://www.maresweb.de")

            lvi = .Items.Add("FLAC © by Josh Coalson")
            lvi.SubItems.Add("http://flac.sourceforge.net")

            lvi = .Items.Add("Monkeys Audio Encoder © by T.Ashland")
            lvi.SubItems.Add("http://www.monkeysaudio.com")

            lvi = .Items.Add("Lame Encoder © by Lame Project")
            lvi.SubItems.Add("http://www.mp3dev.org")

            lvi = .Items.Add("MPC Encoder © by Buschmann/Klemm/Piecha")
            lvi.SubItems.Add("http://www.personal.uni-jena.de/~pfk/mpp/index2.html")

            lvi = .Items.Add("OGG Vorbis © by Xiphophorus Company")
            lvi.SubItems.Add("http://www.xiph.org")

            lvi = .Items.Add("OptimFrog © by Florian Ghido")
            lvi.SubItems.Add("http://www.losslessaudiocompression.com")

            lvi = .Items.Add("Portions utilize Microsoft Windows Media Technologies")
            lvi.SubItems.Add("http://www.microsoft.com")

            lvi = .Items.Add("Shorten © by SoftSound Ltd.")
            lvi.SubItems.Add("http://www.softsound.com")

            lvi = .Items.Add("WavPack © by Conifer Software")
            lvi.SubItems.Add("http://www.wavpack.com")

            lvi = .Items.Add("TTA Codec © by Oleg Berngardt, Alexander Djourik")
            lvi.SubItems.Add("http://www.true-audio.com")

            lvi = .Items.Add("LA Codec © by Michael Bevin")
            lvi.SubItems.Add("http://www.lossless-audio.com")

            lvi = .Items.Add("LPAC Codec © by Tillmann Liebchen")
            lvi.SubItems.Add("http://www.nue.tu-berlin.de/wer/liebchen/lpac.html")

            lvi = .Items.Add("Bonk Audio © by Robert Kausch")
            lvi.SubItems.Add("http://www.bonkenc.org")

            lvi = .Items.Add("FFMPEG Lib © by Fabrice Bellard")
            lvi.SubItems.Add("http://ffmpeg.sourceforge.net")

            lvi = .Items.Add("TAK Audio Compressor by Thomas Becker")
            lvi.SubItems.Add("http://www.thbeck.de/Tak/Tak.html")
        End With
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Process.Start hands the label's text to the shell, so that text must be something the
        ' shell can open.
        System.Diagnostics.Process.Start(LinkLabel1.Text)
    End Sub

    Private Sub lvCopyright_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvCopyright.DoubleClick
        Try
            ' With no row selected, SelectedItems.Item(0) throws. That exception, and any failure
            ' to launch the link, is swallowed by the empty Catch, so a double-click in that case
            ' does nothing.
            System.Diagnostics.Process.Start(lvCopyright.SelectedItems.Item(0).SubItems.Item(1).Text)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        System.Diagnostics.Process.Start(LinkLabel2.Text)
    End Sub
End Class
End Namespace
