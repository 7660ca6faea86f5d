Imports LANDEZO.net

' The forms whose designers load images from their .resx open, image lists filled.
Public Class ResourceFormsTests

    <Fact>
    Public Sub FormsWithDesignerArtOpen()
        Using p As New Properties, l As New LanguageEditor
            Assert.Equal(10, p.ImageList1.Images.Count)
            Assert.Equal(232, l.imgFlags.Images.Count)
        End Using
        For Each f As System.Windows.Forms.Form In New System.Windows.Forms.Form() {New CueCutter, New Encoder, New FileInfo, New Form3, New SelectDestFormat, New TagToFilename, New TrackHelper, New ViewCue, New picPreview}
            f.Dispose()
        Next
    End Sub

End Class
