Imports System.Text.RegularExpressions
Imports DalteVik.Mails
Imports HtmlAgilityPack

Namespace Web
''' <summary>
''' Stateless helpers over HtmlAgilityPack. Each call parses the given string anew and returns new
''' markup instead of changing the input.
''' </summary>
Public Class Document

    Private Shared Function CreateDocument(htmlContent As String) As HtmlDocument
        Dim htmlDoc As New HtmlDocument()
        htmlDoc.LoadHtml(htmlContent)
        Return htmlDoc
    End Function

    Private Shared Function GetImageTags(htmlDoc As HtmlDocument) As HtmlNodeCollection
        If Not htmlDoc.DocumentNode Is Nothing Then
            ' SelectNodes returns Nothing, not an empty collection, when there is no img, so
            ' callers must check for Nothing.
            Return htmlDoc.DocumentNode.SelectNodes("//img")
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Extracts all image content converted into Base64 to ILinkedResources.
    ''' </summary>
    ''' <param name="htmlContent">Raw HTML content.</param>
    ''' <param name="linkedResources">Existing ILinkedResource objects.</param>
    ''' <returns>An edited version of HtmlContent with all Base64 converted to "cid:ILinkedResource.ContentReference"</returns>
    ''' <remarks>This could be useful to shorten content, e.g. for storing in a database - if you do not need to read the HTML content.
    ''' Otherwise use cid values to get the image back for presentation.</remarks>
    <Obsolete("2022-08-10 jdo: Use BS.Documents.Web.ILinkedResourceCollectionExtensions instead!")>
    Public Shared Function ExtractInlineImages(htmlContent As String, linkedResources As LinkedResourceCollection) As String
        Dim htmlDoc As HtmlDocument = CreateDocument(htmlContent)
        Dim imageTags As HtmlNodeCollection = GetImageTags(htmlDoc)

        If Not imageTags Is Nothing Then
            ' First search <img Tags>, to find an "src" Attribute.
            ' This new "src" Attribute (normally) should contain Base64 content.
            For i As Integer = imageTags.Count - 1 To 0 Step -1
                Dim attributes = imageTags(i).Attributes.ToList
                If attributes.Exists(Function(el) String.Compare(el.Name, "src", StringComparison.OrdinalIgnoreCase) = 0) Then
                    ' An Image-Element with a "src" Attribute was found.
                    Dim src As String = imageTags(i).Attributes("src").Value

                    ' Check, whether the "src" Attribute seems to be an Inline-Image.
                    Const REGEX_CheckBase64ImageContent = "data:(?<TYPE>image\/[A-Z0-9]+);base64,(?<CONTENT>[A-Z0-9\/+]+=*)"
                    ' The pattern isn't anchored, and IgnoreCase lets A-Z cover lower case. For
                    ' example, "data:image/png;base64,AAAA" yields TYPE "image/png" and CONTENT
                    ' "AAAA".
                    Dim match As Match = Regex.Match(src, REGEX_CheckBase64ImageContent, RegexOptions.IgnoreCase)

                    If match.Success Then
                        ' Try to decode Base64 to Byte-Array.
                        Dim imageType As String = match.Groups("TYPE").Value
                        Dim imageContent As String = match.Groups("CONTENT").Value

                        ' Malformed Base64 throws here. Resources already added for other images
                        ' stay in the collection.
                        Dim memoryStream As New IO.MemoryStream(Convert.FromBase64String(imageContent))
                        Dim contentId As String

                        ' Use existing IMailLinkedResource or create a new one.
                        Dim referencedLR As LinkedResource = CType(linkedResources.GetLinkedResourceByStream(memoryStream), LinkedResource)
                        If Not referencedLR Is Nothing Then
                            ' Use existing Reference.
                            contentId = referencedLR.ContentId
                        Else
                            ' Add new LinkResource to Collection and use its Reference.
                            Dim newLR As New LinkedResource(memoryStream, imageType)
                            linkedResources.Add(newLR)
                            contentId = newLR.ContentId
                        End If

                        ' Replace "src"'s Base64-Content with LinkedResource-Reference "cid".
                        imageTags(i).Attributes("src").Value = $"cid:{contentId}"
                    End If
                End If
            Next

            Return htmlDoc.DocumentNode.OuterHtml
        Else
            ' With no img tags the input comes back untouched, not re-serialized.
            Return htmlContent
        End If
    End Function

    ''' <summary>
    ''' Searches all &lt;img&gt; Tags and replaces "cid:*" Values of "src" Attributes with existing IMailLinkedResource-Image-Content (Base64) from referenced ILinkedResource-Collection.
    ''' </summary>
    ''' <param name="htmlContent">The Mail Body.</param>
    ''' <param name="linkedResources">The Collection to take the data from. When adding new ILinkedResource-Objects afterwards use the "ContentReference" as a reference in HTML content.</param>
    <Obsolete("2022-08-10 jdo: Use BS.Documents.Web.ILinkedResourceCollectionExtensions instead!")>
    Public Shared Function ApplyLinkedResources(
                                               htmlContent As String,
                                               linkedResources As ICollection(Of LinkedResource),
                                               Optional removeLinkedResourceOnApply As Boolean = False
                                               ) As String

        Dim htmlDoc As HtmlDocument = CreateDocument(htmlContent)
        Dim imageTags As HtmlNodeCollection = GetImageTags(htmlDoc)
        If Not imageTags Is Nothing Then
            ' First search <img Tags>, to find an "src" Attribute.
            ' This new "src" Attribute (normally) should contain Base64 content.
            For Each itag As HtmlNode In imageTags
                Dim attributes = itag.Attributes.ToList
                If attributes.Exists(Function(el) String.Compare(el.Name, "src", StringComparison.OrdinalIgnoreCase) = 0) Then
                    ' An Image-Element with a "src" was found.

                    ' Load Base64-Image-Content and convert it.
                    Dim src As String = itag.Attributes("src").Value

                    ' A resource matches when src ends with its ContentId, ignoring case, so the
                    ' cid: prefix isn't required. The first matching resource in collection order
                    ' wins.
                    Dim lrItem As LinkedResource = linkedResources.Where(
                        Function(lr) src.EndsWith(lr.ContentId, StringComparison.OrdinalIgnoreCase)
                        ).FirstOrDefault

                    If Not lrItem Is Nothing Then
                        Dim base64Cont As String = Convert.ToBase64String(lrItem.ContentStream.ToArray)
                        itag.Attributes("src").Value = $"data:{lrItem.MimeType};base64,{base64Cont}"

                        If removeLinkedResourceOnApply Then
                            ' Once the resource is removed, later img tags with the same cid
                            ' aren't restored and keep their original src.
                            linkedResources.Remove(lrItem)
                        End If
                    End If
                End If
            Next
        End If

        ' Unlike ExtractInlineImages, the markup is re-serialized even when there is no img tag.
        Return htmlDoc.DocumentNode.OuterHtml
    End Function

    Private Shared Sub RemoveAttributesFromElement(
                                                  ByRef htmlNode As HtmlNode,
                                                  elementName As String,
                                                  attributeNames As IEnumerable(Of String)
                                                  )
        ' Tag names match ignoring case, and the start node itself is included.
        Dim scan = htmlNode.DescendantsAndSelf.Where(Function(n) String.Compare(n.Name, elementName, StringComparison.OrdinalIgnoreCase) = 0)
        If Not scan Is Nothing Then
            For Each n As HtmlNode In scan
                For Each an As String In attributeNames
                    ' Attributes that aren't present are skipped, so missing names cause no error.
                    If n.Attributes.Contains(an) Then n.Attributes(an).Remove()
                Next
            Next
        End If
    End Sub

    <Obsolete("2022-08-10 jdo: Use BS.Documents.Web.Document instead!")>
    Public Shared Function RemoveAttributesFromElement(
                                                      htmlContent As String,
                                                      elementName As String,
                                                      attributeNames As IEnumerable(Of String)
                                                      ) As String
        ' Load into Agility
        Dim htmlDoc As New HtmlDocument()
        htmlDoc.LoadHtml(htmlContent)

        ' Search and remove
        RemoveAttributesFromElement(htmlDoc.DocumentNode, elementName, attributeNames)

        ' Return whole content of doc.
        Return htmlDoc.DocumentNode.OuterHtml
    End Function

End Class
End Namespace
