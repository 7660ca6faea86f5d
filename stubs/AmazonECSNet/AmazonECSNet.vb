' Stand-in for the Matizha.AmazonECSNet client library (the web service it called is gone): only
' what LANDEZO's cover search uses. Search sends the item search to the service's URL as the
' library did; with http_proxy pointing at stubs/WebServer, the local stand-in service answers it
' and the image URLs it returns are real files that the caller downloads.
Namespace Matizha.AmazonECSNet

    Public Enum SearchIndex
        Music
    End Enum

    Public Class SearchRequest
        Public SubscriptionId As String = ""
        Public SearchIndex As SearchIndex = SearchIndex.Music
        Public Keywords As String = ""

        ' Runs the item search and returns its items; a failed request throws.
        Public Function Search(ByVal validate As Boolean) As WebServices.Items
            Dim url As String = "http://webservices.amazon.com/onca/xml?Service=AWSECommerceService&Operation=ItemSearch&ResponseGroup=Images,ItemAttributes" &
                "&SubscriptionId=" & Uri.EscapeDataString(SubscriptionId) & "&SearchIndex=" & SearchIndex.ToString() & "&Keywords=" & Uri.EscapeDataString(Keywords)
            Dim answer As XElement
            Using client As New Net.WebClient()
                answer = XElement.Parse(client.DownloadString(url))
            End Using
            Dim found As XElement = answer.Descendants().First(Function(x) x.Name.LocalName = "Items")
            Dim result As New WebServices.Items()
            result.TotalResults = CStr(Value(found, "TotalResults"))
            result.Item = found.Elements().Where(Function(x) x.Name.LocalName = "Item").Select(
                Function(x) New WebServices.Item() With {
                    .ASIN = Value(x, "ASIN"),
                    .LargeImage = New WebServices.Image() With {.URL = Value(x, "URL")},
                    .ItemAttributes = New WebServices.ItemAttributes() With {.EAN = Value(x, "EAN")}}).ToArray()
            Return result
        End Function

        Private Shared Function Value(ByVal parent As XElement, ByVal name As String) As String
            Dim e As XElement = parent.Descendants().FirstOrDefault(Function(x) x.Name.LocalName = name)
            Return If(e Is Nothing, "", e.Value)
        End Function
    End Class

End Namespace

Namespace Matizha.AmazonECSNet.WebServices

    Public Class Items
        Public TotalResults As String
        Public Item As Item()
    End Class

    Public Class Item
        Public ASIN As String
        Public LargeImage As Image
        Public ItemAttributes As ItemAttributes
    End Class

    Public Class Image
        Public URL As String
    End Class

    Public Class ItemAttributes
        Public EAN As String
    End Class

End Namespace
