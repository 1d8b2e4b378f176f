Imports Aspose.Words
Imports Aspose.Words.Drawing
Imports MELVANIA.Documents.Saving

Namespace Words
    ''' <summary>
    ''' Wraps an Aspose.Words bookmark together with its owning document, which is needed as the
    ''' import source when the bookmark's content is exported.
    ''' </summary>
    Public Class Bookmark

        Protected AsposeDocument As Aspose.Words.Document
        Protected AsposeBookmark As Aspose.Words.Bookmark

        Friend Sub New(doc As Aspose.Words.Document, bookmark As Aspose.Words.Bookmark)
            AsposeDocument = doc
            AsposeBookmark = bookmark
        End Sub

        Public Property Name As String
            Get
                Return AsposeBookmark.Name
            End Get
            Set(value As String)
                AsposeBookmark.Name = value
            End Set
        End Property

        Public Property Text As String
            Get
                Return AsposeBookmark.Text
            End Get
            Set(value As String)
                AsposeBookmark.Text = value
            End Set
        End Property

        ''' <summary>
        ''' Returns the bookmark name, not its text; use the format overload to render the content.
        ''' </summary>
        Public Overrides Function ToString() As String
            Return Name
        End Function

        Public Overloads Function ToString(format As MELVANIA.Documents.Saving.SaveFormat) As String
            ' Inclusive extraction, so the clones keep the bookmark's own start and end markers.
            Dim extractedNodes As ArrayList = ExtractContent(AsposeBookmark.BookmarkStart, AsposeBookmark.BookmarkEnd, True)
            Dim bookmarkDocument As New Aspose.Words.Document
            ' A new Document starts with an empty paragraph; clearing the body leaves only the
            ' extracted nodes in the output.
            bookmarkDocument.FirstSection.Body.RemoveAllChildren()
            Dim importer As New NodeImporter(AsposeDocument, bookmarkDocument, ImportFormatMode.KeepSourceFormatting)

            ' Loop through the cloned nodes and import them into DestDoc from SourceDoc.
            For Each node As Node In extractedNodes
                Dim importedNode As Node = importer.ImportNode(node, True)
                bookmarkDocument.FirstSection.Body.AppendChild(importedNode)
            Next
            Dim s As String = bookmarkDocument.ToString(SaveFormatConverter.ConvertToWords(format))
            bookmarkDocument = Nothing
            Return s
        End Function

        ''' <summary>
        ''' Clones every body-level node from the one holding startNode to the one holding endNode;
        ''' only the first and last clones are trimmed by ProcessMarker.
        ''' </summary>
        Private Shared Function ExtractContent(startNode As Node, endNode As Node, isInclusive As Boolean) As ArrayList
            ' First, verify the parameters and throw exceptions when necessary.
            VerifyParameterNodes(startNode, endNode)

            ' Create a list in which to store the extracted nodes.
            Dim extractedNodes As New ArrayList

            ' Keep a record of the original nodes passed to this method to split marker nodes if needed.
            Dim originalStartNode As Node = startNode
            Dim originalEndNode As Node = endNode

            '  These nodes are at the beginning and the end of the current section.
            ' Get the first and last node in the parent's node collection.
            While startNode.ParentNode.NodeType <> NodeType.Body
                ' Climbing to body-level ancestors lets the walk step through body children;
                ' VerifyParameterNodes has ensured a Body ancestor exists.
                startNode = startNode.ParentNode
            End While

            While endNode.ParentNode.NodeType <> NodeType.Body
                endNode = endNode.ParentNode
            End While

            ' Indicates whether the current node we are visiting is inside the nodes we want to extract.
            Dim isInsideNodes As Boolean = True
            ' The first node to start extracting from.
            Dim isStartNode As Boolean = True

            Dim isEndSibling As Boolean = False ' Is it the last containing element

            Dim currentNode As Node = startNode

            While isInsideNodes
                ' Create a clone of the current node no matter where it is in the document.
                ' We want to increment the currentNode pointer immediately to avoid losing our place in the document.
                ' That's why we store the clone of the currentNode, not the original one.
                Dim cloneNode As CompositeNode = CType(currentNode.Clone(True), CompositeNode)
                ' Start and end may share one block, so on the first pass both flags can be true.
                isEndSibling = currentNode.Equals(endNode)

                If isStartNode OrElse isEndSibling Then

                    If isStartNode Then
                        ' The first extracted node can be a copy of the start node (e.g. if we started in the middle
                        ' of a run of text, the part of the text in the beginning of the run gets included
                        ' and we need this partial content to appear in its appropriate place) provided we are doing an inclusive import.
                        ' We don't specify the start and end is inclusive of, so appropriate checks are required.
                        ProcessMarker(cloneNode, extractedNodes, originalStartNode, isInclusive, isStartNode, isEndSibling)
                        isStartNode = False
                    End If

                    If isEndSibling Then
                        ' The last extracted node can also be a copy of the end node
                        ' (e.g. we am in the middle of a run, and the rest of the run after the end node has to be included as well).
                        ProcessMarker(cloneNode, extractedNodes, originalEndNode, isInclusive, isStartNode, isEndSibling)
                        isInsideNodes = False
                    End If
                Else
                    extractedNodes.Add(cloneNode)
                End If

                ' At the end of a section, continue in the next one.
                If currentNode.NextSibling Is Nothing AndAlso isInsideNodes Then
                    'Move to the next section
                    currentNode = CType(currentNode.GetAncestor(NodeType.Section).NextSibling, Section).Body.FirstChild
                Else
                    ' Keep moving to the next sibling in the node collection until we find the end node.
                    currentNode = currentNode.NextSibling
                End If
            End While ' end While
            Return extractedNodes
        End Function

        ''' <summary>
        ''' Null checks come first because every later check dereferences both nodes.
        ''' </summary>
        Private Shared Sub VerifyParameterNodes(startNode As Node, endNode As Node)
            ' The order is specific.
            If startNode Is Nothing Then
                Throw New ArgumentException("Start node cannot be null")
            End If

            If endNode Is Nothing Then
                Throw New ArgumentException("End node cannot be null")
            End If

            ' They must belong to the same document.
            If Not startNode.Document.Equals(endNode.Document) Then
                Throw New ArgumentException("Start node and end node must belong to the same document")
            End If

            ' Check both nodes are descendants of body, this is required because the logic in the algorithm depends on body's children
            If startNode.GetAncestor(NodeType.Body) Is Nothing OrElse endNode.GetAncestor(NodeType.Body) Is Nothing Then
                Throw New ArgumentException("Start node and end node must be a child or descendant of a body")
            End If

            Dim startSection As Section = CType(startNode.GetAncestor(NodeType.Section), Section)
            Dim endSection As Section = CType(endNode.GetAncestor(NodeType.Section), Section)
            Dim startSectionIndex As Integer = startSection.ParentNode.IndexOf(startSection)
            Dim endSectionIndex As Integer = endSection.ParentNode.IndexOf(endSection)
            If startSectionIndex = endSectionIndex Then

                ' Within one section the end node must not come before the start node.
                If startSection.Body.IndexOf(startNode) > endSection.Body.IndexOf(endNode) Then
                    Throw New ArgumentException("The end node must be after the start node in the body")
                End If
            Else
                If startSectionIndex > endSectionIndex Then
                    Throw New ArgumentException("The section of end node must be after the section start node")
                End If
            End If
        End Sub

        ''' <summary>
        ''' A Paragraph or Table is block-level even when nested in another table; anything below
        ''' one of them is inline.
        ''' </summary>
        Private Shared Function IsInline(node As Node) As Boolean
            Dim checkIsInline As Boolean = node.GetAncestor(NodeType.Paragraph) IsNot Nothing OrElse
                                           node.GetAncestor(NodeType.Table) IsNot Nothing

            ' If the specified node is a Paragraph or a Table, it is block-level,
            ' otherwise a node with a Paragraph or Table ancestor is an inline node.
            Return checkIsInline AndAlso Not node.NodeType = NodeType.Paragraph AndAlso Not node.NodeType = NodeType.Table
        End Function

        ''' <summary>
        ''' For an inline marker, trims the clone to the part before or after the marker; a clone
        ''' holding both markers is added only on the end-marker call.
        ''' </summary>
        Private Shared Sub ProcessMarker(cloneNode As CompositeNode, nodes As ArrayList, node As Node, isInclusive As Boolean, isStartMarker As Boolean, isEndMarker As Boolean)
            If IsInline(node) = False OrElse node.ParentNode.ParentNode.NodeType <> NodeType.Body Then
                ' We are dealing with a block level node, or a marker nested below the body-level clone.
                If Not (isStartMarker AndAlso isEndMarker) Then
                    ' Node is a block level node, simply add it to the list
                    If isInclusive Then nodes.Add(cloneNode)
                End If
            Else
                ' We are dealing with inline node.
                ' Examine if the marker is at the beginning or the end of paragraph.

                ' If the marker is a FieldStart, move to its FieldEnd.
                If node.NodeType = NodeType.FieldStart Then
                    ' Exclusive start, or inclusive end, moves to the FieldEnd so the whole field
                    ' lands on the same side of the cut.
                    If (isStartMarker AndAlso isInclusive = False) OrElse (isStartMarker = False And isInclusive) Then
                        While node.NextSibling IsNot Nothing AndAlso Not node.NodeType = NodeType.FieldEnd
                            node = node.NextSibling
                        End While
                    End If
                End If

                ' If the marker is a CommentRangeEnd, move to its Comment.
                If node.NodeType = NodeType.CommentRangeEnd Then
                    While node.NextSibling IsNot Nothing AndAlso Not node.NodeType = NodeType.Comment
                        node = node.NextSibling
                    End While
                End If

                ' In our cloned node, find an equivalent node of the node marker.
                Dim countDiff = node.ParentNode.ChildNodes.Count - cloneNode.ChildNodes.Count
                If countDiff = 0 Then
                    node = cloneNode.ChildNodes(node.ParentNode.IndexOf(node))
                Else
                    node = cloneNode.ChildNodes(node.ParentNode.IndexOf(node) - countDiff)
                End If

                ' Start pass removes everything before the marker; end pass keeps everything up to
                ' the marker and removes what follows. Inclusive keeps the marker itself.
                Dim isSkip As Boolean = False
                Dim isExtract As Boolean = True
                Dim isStartSibling As Boolean = isStartMarker

                ' This flag indicates whether we need to extract the equivalent marker node or not.
                Dim firstNode As Node = cloneNode.FirstChild

                ' Enumerate nodes between the start / end nodes and remove them from the clone.
                '(this effectively extracts the nodes between the start / end nodes, including them)
                While isExtract AndAlso firstNode IsNot Nothing
                    Dim currentNode As Node = firstNode
                    isSkip = False
                    If currentNode.Equals(node) Then

                        If isStartMarker Then
                            isExtract = False

                            ' If we are dealing with inclusive ending bound then skip the marker,
                            ' so that the paragraph schema stays correct.
                            If isInclusive Then isStartSibling = False
                        Else
                            isStartSibling = True
                            If isInclusive Then isSkip = True
                        End If
                    End If

                    firstNode = firstNode.NextSibling
                    If isStartSibling AndAlso Not isSkip Then
                        currentNode.Remove()
                    End If
                End While

                ' When start and end share a node, adding is left to the second call so the clone
                ' is added once, after both trims.
                If isStartMarker AndAlso isEndMarker Then
                    Return
                Else
                    ' Only add the node if it is a start or end marker and the inclusive flag is set accordingly.
                    ' The cloned node should have child nodes, otherwise there is nothing to add.
                    If cloneNode.HasChildNodes Then nodes.Add(cloneNode)
                End If
            End If
        End Sub

    End Class
End Namespace
