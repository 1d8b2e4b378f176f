' HTML helpers built on HtmlAgilityPack: extracting the body markup, stripping named attributes
' from the whole tree or from elements of one name, and inlining linked resources through the
' DalteVik web document helper. The tree-wide remover first collects every match with a recursive
' walk and only then removes them, so no attribute collection changes while it is being
' enumerated.
Imports DalteVik.Nodes
Imports DalteVik.Web
Imports HtmlAgilityPack

Namespace Manipulation
Public Class Web

    Public Shared Function GetHtmlBodyText(iText As String) As String
        ' Setting InnerHtml on a fresh document node makes the parsed input its children, so the
        ' descendant search below sees every element.
        Dim _myNodeHandler As HtmlAgilityPack.HtmlNode = New HtmlDocument().DocumentNode
        _myNodeHandler.InnerHtml = iText

        Dim _nodes As IEnumerable(Of HtmlAgilityPack.HtmlNode) = _myNodeHandler.Descendants
        Return _nodes.Where(Function(n) n.Name = "body").FirstOrDefault.InnerHtml
    End Function

    Public Shared Function RemoveHtmlAttributes(iText As String, iAttributeNameList As List(Of String)) As String
        Dim _myNodeHandler As HtmlAgilityPack.HtmlNode = New HtmlDocument().DocumentNode
        _myNodeHandler.InnerHtml = iText

        For Each attr As HtmlAttribute In ListAttributes(_myNodeHandler, iAttributeNameList)
            attr.Remove()
        Next

        Return _myNodeHandler.InnerHtml
    End Function

    Private Shared Function ListAttributes(iNode As HtmlNode, iAttributeNameList As List(Of String)) As List(Of HtmlAttribute)
        Dim _attrList As New List(Of HtmlAttribute)

        ListAttributes(iNode, iAttributeNameList, _attrList)

        Return _attrList
    End Function

    ''' <summary>
    ''' Depth-first: adds the node's own matching attributes, then recurses into each child, so
    ''' results come in document order.
    ''' </summary>
    Private Shared Sub ListAttributes(iNode As HtmlNode, iAttributeNameList As List(Of String), ByRef oAttrList As List(Of HtmlAttribute))
        For Each _name As String In iAttributeNameList
            Dim _attributeName As String = _name
            ' The name test is exact and case-sensitive.
            oAttrList.AddRange(iNode.Attributes.Where(Function(n) n.Name = _attributeName))
        Next

        For Each _node As HtmlNode In iNode.ChildNodes
            ListAttributes(_node, iAttributeNameList, oAttrList)
        Next
    End Sub

    Private Shared Sub RemoveAttributesFromElement(ByRef htmlNode As HtmlNode,
                                    ByVal elementName As String,
                                    attributeNames As IEnumerable(Of String))

        ' Includes the starting node itself and matches the element name ignoring case, so "TD"
        ' and "td" both match.
        Dim nodesToProcess As IEnumerable(Of HtmlNode) = htmlNode.DescendantsAndSelf.Where(Function(n) String.Compare(n.Name, elementName, StringComparison.OrdinalIgnoreCase) = 0)

        If (nodesToProcess IsNot Nothing) Then
            For Each node In nodesToProcess
                For Each attributeName As String In attributeNames
                    ' The Contains guard skips attributes that a node does not carry.
                    If (node.Attributes.Contains(attributeName)) Then
                        node.Attributes.Item(attributeName).Remove()
                    End If
                Next
            Next
        End If

    End Sub

    Public Shared Function RemoveAttributesFromElement(
                             htmlContent As String,
                             elementName As String,
                             attributeNames As IEnumerable(Of String)) As String

        Dim htmlDocument As New HtmlAgilityPack.HtmlDocument()
        htmlDocument.LoadHtml(htmlContent)
        Dim root As HtmlNode = htmlDocument.DocumentNode
        RemoveAttributesFromElement(root, elementName, attributeNames)
        ' Returns the whole document's markup, so a full page stays a full page rather than just
        ' its body.
        Return htmlDocument.DocumentNode.OuterHtml
    End Function

    Public Shared Function ApplyLinkedResources(htmlContent As String, linkedResources As IEnumerable(Of DalteVik.Mails.LinkedResource)) As String
        Return DalteVik.Web.Document.ApplyLinkedResources(htmlContent, linkedResources, False)
    End Function

End Class
End Namespace
