' Stand-in for the XmlSettings library: values kept as <Root><Section><Key>value</Key></Section></Root>
' in one XML file, read when created and written back on every SetValue.
Namespace XmlSettings
    Public Class Settings
        Private ReadOnly path As String
        Private ReadOnly doc As XDocument

        Public Sub New(ByVal path As String)
            Me.path = path
            If File.Exists(path) Then
                doc = XDocument.Load(path)
            Else
                doc = New XDocument(New XElement("Settings"))
            End If
        End Sub

        ' The value of Section/Key, or "" when it is not in the file.
        Public Function GetValue(ByVal section As String, ByVal key As String) As String
            Dim s = doc.Root.Element(section)
            If s Is Nothing OrElse s.Element(key) Is Nothing Then Return ""
            Return s.Element(key).Value
        End Function

        Public Sub SetValue(ByVal section As String, ByVal key As String, ByVal value As String)
            Dim s = doc.Root.Element(section)
            If s Is Nothing Then
                s = New XElement(section)
                doc.Root.Add(s)
            End If
            s.SetElementValue(key, value)
            doc.Save(path)
        End Sub
    End Class
End Namespace
