Imports System.Drawing.Bitmap
Imports System.Windows.Forms.Form
Imports System.Windows.Forms
Imports System.Drawing
Imports System.IO

Namespace AddIns.landezo.net

    ''' <summary>
    ''' Screen Capture and Form fade 
    ''' </summary>
    Public Class cTools

#Region " Screen Capture "
        ''' <summary>
        ''' The bitmap is sized to the full virtual screen across all monitors. The caller owns it
        ''' and must dispose it.
        ''' </summary>
        Public Function CaptureScreen() As Bitmap
            Dim bmp As Bitmap = New Bitmap(SystemInformation.VirtualScreen.Width, _
            SystemInformation.VirtualScreen.Height)
            Dim g As Graphics = Graphics.FromImage(bmp)
            g.CopyFromScreen(SystemInformation.VirtualScreen.X, SystemInformation.VirtualScreen.Y, 0, 0, bmp.Size)
            g.Dispose()
            Return bmp

        End Function


        ''' <summary>
        ''' The target folder c:\convert must already exist, or the save throws.
        ''' </summary>
        Public Sub SaveBitmapToFile(ByVal bitmap As Bitmap)
            bitmap.Save("c:\convert\screen.png", Imaging.ImageFormat.Png)
        End Sub

#End Region

#Region " Fade Forms UP and Down "

        Public Sub FadeOutForm(ByVal FormToFadeOut As Form)
            'fade the form to transparency 
            Dim FadeOutStepSize As Single = 5.0F
            Dim OpacityValue As Single = 100.0F
            Dim I As Byte
            ' Twenty-one steps of 5 take the opacity from 1.0 down to 0.0. There
            ' is no delay, so the speed depends on Refresh.
            For I = 0 To 20
                'set the new opacity level 
                FormToFadeOut.Opacity = CDbl(OpacityValue / 100.0F)
                'do the screen refresh 
                FormToFadeOut.Refresh()
                'the new opacity 
                OpacityValue -= FadeOutStepSize
            Next
        End Sub
#End Region

#Region " General "
        ''' <summary>
        ''' Any error returns 0, which cannot be told apart from an empty file.
        ''' </summary>
        Public Function GetFileSize(ByVal strFile As String) As Long
            Try
                Dim oFInfo As New FileInfo(strFile)
                Return oFInfo.Length
            Catch ex As Exception
                Return 0
            End Try

        End Function
#End Region

    End Class
End Namespace
