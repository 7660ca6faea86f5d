' Converts an audio file to MP3 by decoding it with BASS and passing the samples to the LAME
' command-line encoder through the Bass.Net wrapper. The tag fields on clsEncoderMP3 must be set
' before EncoderMP3 runs, since they are copied into the output tags. While encoding, progress is
' shown on Main.pgAll and window messages are pumped, so the call blocks but the form keeps
' redrawing.
#Region "Imports"
Imports Un4seen.Bass
#End Region
Namespace LANDEZO.net
Public Class clsAudio
    Public Class clsTranscoder

        Public Class clsDecoder

        End Class

        Public Class clsEncoderMP3

            Public idArtist As String
            Public idAlbum As String
            Public idSong As String
            Public idGenre As String
            Public idYear As String
            Public idComment As String
            Public idTrack As String

            ''' <summary>
            ''' Returns True only after the encoder started and the read loop ended; a failed start
            ''' shows a message and returns False.
            ''' </summary>
            Public Function EncoderMP3(ByVal strInFile As String, ByVal strOutfile As String) As Boolean
                Dim Result As Integer
                Dim b(32768) As Short
                Dim chan As Integer
                Dim y As Boolean
                Dim encoder As Un4seen.Bass.Misc.EncoderLAME, ok As Boolean


                ' Device 0 is BASS's no-sound device, which is enough for decoding without
                ' playback.
                Bass.BASS_Init(0, 44100, BASSInit.BASS_DEVICE_DEFAULT, IntPtr.Zero, 0)
                ' A decoding stream produces data only when it is read, so the loop below sets the
                ' pace of the encoding.
                chan = Bass.BASS_StreamCreateFile(strInFile, 0, 0, BASSStream.BASS_STREAM_DECODE)


                '/ Initializing & Starting the MP3 Encoder
                encoder = New Un4seen.Bass.Misc.EncoderLAME(chan)
                encoder.InputFile = Nothing                  ' enable STDIN piping
                encoder.OutputFile = strOutfile
                encoder.LAME_Bitrate = 320
                encoder.LAME_Mode = Un4seen.Bass.Misc.EncoderLAME.LAMEMode.JointStereo
                encoder.LAME_TargetSampleRate = 44100
                ' The LAME executable is looked for in an Encoder folder beside the application.
                encoder.EncoderDirectory = My.Application.Info.DirectoryPath & "\Encoder\"

                With encoder.TAGs
                    .album = idAlbum
                    .artist = idArtist
                    .comment = idComment
                    .genre = idGenre
                    .year = idYear
                    .track = idTrack
                    .encodedby = "gx::transcoder and lame"
                    .title = idSong
                    .year = idYear
                End With


                ok = encoder.Start(Nothing, 0)
                If Not ok Then
                    MsgBox("Encoder init failed.")
                Else
                    ' Progress is measured in bytes; when the length is unknown, a large fixed
                    ' maximum is used instead.
                    If Bass.BASS_ChannelGetLength(chan) > 0 Then
                        Main.pgAll.Maximum = Bass.BASS_ChannelGetLength(chan)
                    Else
                        Main.pgAll.Maximum = 100000000
                    End If
                    Bass.BASS_ChannelPlay(chan, False)
                    ' The loop ends when decoding reaches the end of the stream or the byte
                    ' position reaches the progress maximum.
                    Do While Bass.BASS_ChannelIsActive(chan) <> BASSActive.BASS_ACTIVE_STOPPED
                        Result = Bass.BASS_ChannelGetData(chan, b(0), 32768)
                        If Bass.BASS_ChannelGetPosition(chan) < Main.pgAll.Maximum Then Main.pgAll.Value = Bass.BASS_ChannelGetPosition(chan)
                        ' Lets the form repaint the progress bar and handle input between reads.
                        My.Application.DoEvents()
                        If Bass.BASS_ChannelGetPosition(chan) >= Main.pgAll.Maximum Then
                            Exit Do
                        End If
                    Loop
                    ' The channel stops first, then the encoder, which closes the MP3 file.
                    Bass.BASS_ChannelStop(chan)
                    encoder.Stop()
                    encoder = Nothing
                    y = True
                End If
                Return y


            End Function

        End Class
    End Class
End Class
End Namespace
