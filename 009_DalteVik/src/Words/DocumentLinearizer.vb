' Flattens a document's layout. RemoveEmptyLines drops blank paragraphs without shapes, clears
' page breaks and folds every section into the last one. Linearize does that first, then merges
' each body's consecutive paragraphs into as few paragraphs as possible.
Imports Aspose.Words

Namespace Words
    Public Class DocumentLinearizer
        Public Shared Sub RemoveEmptyLines(doc As DalteVik.Words.Document)
            RemoveEmptyLines(doc.GetInternalAsposeDocument)
        End Sub

        Private Shared Sub RemoveEmptyLines(doc As Aspose.Words.Document)
            RemoveEmptyLinesParagraphs(doc)
            RemovePageBreaks(doc)
            RemoveSectionBreaks(doc)
        End Sub

        Private Shared Sub RemoveEmptyLinesParagraphs(doc As Aspose.Words.Document)
            ' Copied into an array first because removing nodes while enumerating the live node
            ' collection would skip nodes.
            Dim paragraphs = doc.GetChildNodes(NodeType.Paragraph, True).Cast(Of Paragraph).ToArray()
            For Each par In paragraphs
                ' A paragraph that holds a shape is kept even with no text, so image-only
                ' paragraphs survive.
                If String.IsNullOrWhiteSpace(par.ToString(SaveFormat.Text)) AndAlso par.GetChildNodes(NodeType.Shape, True).Count = 0 Then par.Remove()
            Next
        End Sub

        Private Shared Sub RemovePageBreaks(doc As Aspose.Words.Document)
            For Each par As Paragraph In doc.GetChildNodes(NodeType.Paragraph, True)
                ' Page breaks can come from a paragraph property or from break characters inside
                ' runs, so both are cleared.
                If par.ParagraphFormat.PageBreakBefore Then par.ParagraphFormat.PageBreakBefore = False

                For Each run As Run In par.Runs
                    If run.Text.Contains(ControlChar.PageBreak) Then
                        run.Text = run.Text.Replace(ControlChar.PageBreak, String.Empty)
                    End If
                Next
            Next
        End Sub

        Private Shared Sub RemoveSectionBreaks(doc As Aspose.Words.Document)
            ' Works backwards from the second-to-last section so order is kept. With sections A,
            ' B, C, step i=1 gives B C and then i=0 gives A B C. Only the last section, with its
            ' own settings, remains.
            For i As Integer = doc.Sections.Count - 2 To 0 Step -1
                doc.LastSection.PrependContent(doc.Sections(i))
                doc.Sections(i).Remove()
            Next
        End Sub

        ''' <summary>
        ''' Empty lines and section breaks are removed first, so the loop below normally sees a
        ''' single section.
        ''' </summary>
        Public Shared Sub Linearize(doc As DalteVik.Words.Document)
            RemoveEmptyLines(doc)
            For Each node As Node In doc.GetInternalAsposeDocument().GetChildNodes(NodeType.Section, False)
                Dim sec = TryCast(node, Aspose.Words.Section)
                For Each bodyNode As Node In sec.GetChildNodes(NodeType.Body, False)
                    Dim body = TryCast(bodyNode, Aspose.Words.Body)
                    For Each paragraphNode As Node In body.GetChildNodes(NodeType.Paragraph, False)
                        Dim par = TryCast(paragraphNode, Aspose.Words.Paragraph)
                        ' Each paragraph takes in the following ones until none is left; a
                        ' paragraph with no next sibling merges backwards into the previous one.
                        Do While Merge(par, Not paragraphNode.NextSibling Is Nothing)
                        Loop
                    Next
                Next
            Next
        End Sub

        ''' <summary>
        ''' Merges the node with its next sibling at most once, then recurses into each direct
        ''' child. A non-composite node reaches Merge as Nothing, and Merge returns False for it.
        ''' </summary>
        Private Shared Sub Linearize(node As Node)
            If node Is Nothing Then Return
            Merge(TryCast(node, CompositeNode))
            ' Recursively merge all child composite nodes if any.
            If node.IsComposite Then
                For Each child In CType(node, CompositeNode).GetChildNodes(NodeType.Any, False)
                    Linearize(child)
                Next
            End If
        End Sub

        Private Shared Function Merge(node As CompositeNode,
          Optional ByVal forward As Boolean = True) As Boolean
            ' A forward merge takes the next sibling and a backward merge takes the previous one.
            Dim sibling As CompositeNode = CType(If(node Is Nothing, Nothing,
              TryCast(If(forward, node.NextSibling, node.PreviousSibling),
              CompositeNode)), CompositeNode)

            ' Stops when there is no neighbour or the neighbour is of a different node type, such
            ' as a table beside a paragraph. A False result ends the caller's loop.
            If sibling Is Nothing OrElse sibling.GetType() IsNot
              node.GetType() Then
                Return False

            End If

            ' A forward merge moves the sibling's children into this node. A backward merge moves
            ' this node's children into the earlier sibling.
            Dim target As CompositeNode = If(forward, node, sibling)
            ' Copied to an array because each Remove below detaches a child from the collection
            ' being read.
            Dim source As Node() = (If(forward, sibling, node)).
              ChildNodes.ToArray()

            For Each child In source
                child.Remove()
                ' A space Run goes before each moved child whenever the target ends in a Run whose
                ' text lacks a trailing space, so words from joined paragraphs don't run together.
                If (target.LastChild?.NodeType = NodeType.Run AndAlso
 Not target.GetText.EndsWith(" ")) Then
                    target.AppendChild(New Run(target.Document, " "))
                End If
                target.AppendChild(child)
            Next

            ' Removes whichever node was emptied, and the True result lets the caller keep
            ' merging.
            If (forward) Then
                sibling.Remove()
            Else
                node.Remove()
            End If

            target = Nothing
            Return True
        End Function
    End Class
End Namespace
