' Expands "@...@" instructions in an HTML DOM by walking its nodes, evaluating the instructions
' through an IAtInstructor, and writing the results back into text nodes and anchor hrefs.
' ProcessRange drives the work. ProcessNode walks the tree depth-first and passes the jump state
' by reference, so a false condition or a repeat range can span many nodes, and it records
' start/between/end markers as it goes. ProcessRange then merges the paragraphs around dropped
' condition text and expands each repeat range by cloning it and processing it again for every
' loop row. Evaluated text may hold RTF groups, which are split out and replaced by
' Aspose.Words-converted HTML, an embedded HTML block or an included HTML file. The walk fills
' shared state: the nestedJumpStarts counter and the removeNodes, nodeErrors and crLfDomTexts
' lists.
Option Compare Text

Imports System.Text
Imports Aspose
Imports Aspose.Html
Imports Aspose.Html.Dom
Imports System.Windows.Forms
Imports MELVANIA.Documents.Web

Namespace Web
    Partial Public Class AtlantaDocumentBuilder : Implements IDisposable
        ''' <summary>
        ''' Marks both ends of an instruction: InvestigateContent treats the text from one "@"
        ''' through the next "@", inclusive, as a candidate instruction.
        ''' </summary>
        Private Const InstructionAtChar As Char = "@"c

        Private _AtInstructor As IAtInstructor
        ''' <summary>
        ''' Every validation, evaluation, variable read and loop step in this class goes through
        ''' this object, so the constructor sets it before any processing.
        ''' </summary>
        Protected Property AtInstructor As IAtInstructor
            Get
                Return _AtInstructor
            End Get
            Set
                _AtInstructor = Value
            End Set
        End Property

        ''' <summary>
        ''' The ancestor type that counts as one paragraph when conditions are merged and repeat
        ''' ranges are placed. GetParentNodeWithType matches it by exact runtime type, so subclasses
        ''' do not count. Execute sets it to HTMLParagraphElement.
        ''' </summary>
        Protected Property TypeForParentNode As Type

        ''' <summary>
        ''' Nodes whose content has been replaced by inserted RTF or file elements. ProcessNode only
        ''' collects them here, because it is still iterating their parents' child lists.
        ''' </summary>
        Private removeNodes As List(Of Node)

        ''' <summary>
        ''' Text nodes that still contain crLfReplacementTag. ReplaceCrLfTag is the routine that
        ''' turns such tags into br elements.
        ''' </summary>
        Private crLfDomTexts As List(Of Aspose.Html.Dom.Text)

        Private Class NodeErrorElement
            Property ErrorNode As Node
            Property ErrorAtInstruction As String
            Property ErrorExeption As Exception
        End Class
        ''' <summary>
        ''' Filled by ProcessNode from InvestigateContent errors and from failed file includes. The
        ''' walk goes on after each error.
        ''' </summary>
        Private nodeErrors As List(Of NodeErrorElement)

        ''' <summary>
        ''' A text-level error with no node, as returned by InvestigateContent. ProcessNode turns
        ''' each one into a NodeErrorElement tied to the node it was scanning.
        ''' </summary>
        Protected Class TextErrorElement
            Property ErrorAtInstruction As String
            Property ErrorExeption As Exception
        End Class

        ''' <summary>
        ''' One marker recorded by ProcessNode: the node, and whether it opens a jump, lies inside
        ''' one or closes one.
        ''' </summary>
        Private Class JumpObject
            Property Node As Node
            Property State As JumpState
        End Class

        ''' <summary>
        ''' A false condition that spans nodes. It holds the node with the start, every node visited
        ''' while the condition was false, and the node with the end.
        ''' </summary>
        Private Class CombineObject
            Property StartNode As Node

            Property BetweenNodes As List(Of Node)

            Property EndNode As Node

            Public Sub New()
                BetweenNodes = New List(Of Node)
            End Sub
        End Class

        ''' <summary>
        ''' A repeat range. It holds its start node, the three-character identifier read from that
        ''' node, every node visited inside the range, and the node that closes it.
        ''' </summary>
        Private Class RepeatRangeObject
            Property StartNode As Node
            Property WorkflowTableIdentifier As String
            Property RepeatElements As List(Of Node)
            Property EndNode As Node

            Public Sub New()
                RepeatElements = New List(Of Node)
            End Sub
        End Class

        ''' <summary>
        ''' How InvestigateContent treats text. NoJump evaluates it, ConditionJump drops it until
        ''' the matching end, and RepeatRangeJump keeps it verbatim so each cloned row can evaluate
        ''' it later.
        ''' </summary>
        Public Enum JumpType
            NoJump = 0
            ConditionJump = 1
            RepeatRangeJump = 2
        End Enum
        ''' <summary>
        ''' Derived in ProcessNode by comparing the jump type before and after the node's own text.
        ''' </summary>
        Private Enum JumpState
            start = 0
            between = 1
            [end] = 2
        End Enum

        ''' <summary>
        ''' The rewritten text plus any errors met along the way; errors never stop the scan.
        ''' </summary>
        Protected Class InvestigateReturn
            Property ResultText As String

            Property ResultErrors As List(Of TextErrorElement)

            Public Sub New()
                ResultErrors = New List(Of TextErrorElement)
            End Sub

        End Class

        ''' <summary>
        ''' Opens an RTF group. SplitForRtfParts cuts out evaluated values that start with it, and
        ''' file includes wrapped in it, as parts of their own.
        ''' </summary>
        Private Const rtfHeader As String = "{\rtf1"
        ''' <summary>
        ''' When this tag directly follows rtfHeader, the rest of the group up to its final brace is
        ''' parsed as HTML instead of being converted from RTF.
        ''' </summary>
        Private Const htmlBlockTag As String = "<htmlblock>"
        ''' <summary>
        ''' Written in place of each CRLF in an evaluated string value, so the line break survives
        ''' inside a text node until it becomes a br element.
        ''' </summary>
        Private Const crLfReplacementTag As String = "|zl|"

        ''' <summary>
        ''' SplitForRtfParts compares these one character at a time to track the depth of an RTF
        ''' group.
        ''' </summary>
        Private Const openingBrace As String = "{"
        Private Const closingBrace As String = "}"
        ''' <summary>
        ''' Counts nested condition or repeat starts seen since the current jump began. It lives on
        ''' the instance, so nesting carries across text nodes, and it is reset to zero whenever a
        ''' new jump starts.
        ''' </summary>
        Private nestedJumpStarts As Integer

        Protected Class RTFFormatNotSupportedException : Inherits NotSupportedException
            Friend Sub New(ByVal message As String)
                MyBase.New(message)
            End Sub
        End Class


        ''' <summary>
        ''' Prefix, compared case-insensitively, of the instruction that includes an HTML file whose
        ''' path is read from a variable.
        ''' </summary>
        Private Const InstructionNameX40 As String = "@X40mA"
        ''' <summary>
        ''' Both the Html and the Words license types are set, because processing parses HTML and
        ''' also converts RTF parts through Aspose.Words.
        ''' </summary>
        Public Sub New(atInstructor As IAtInstructor)
            License.SetLicense(License.LicenseType.Html)
            License.SetLicense(License.LicenseType.Words)
            Me.AtInstructor = atInstructor
        End Sub
        ''' <summary>
        ''' Stores the loaded document in the instructor's WebDocument so instructions can reach it,
        ''' sets the paragraph type used for merging and repeating, then processes that document's
        ''' HTML in place.
        ''' </summary>
        Public Overridable Sub Execute(path As String)
            Me.AtInstructor.WebDocument = New AtlantaDocument(path)
            TypeForParentNode = GetType(Html.HTMLParagraphElement)
            ProcessHtmlDocument(Me.AtInstructor.WebDocument._HtmlDocument)
        End Sub

        ''' <summary>
        ''' Parses the markup with "." as base URI, processes it and returns only the body's inner
        ''' HTML, so head content is not part of the result.
        ''' </summary>
        Public Overridable Function ExecuteHtmlString(htmlString As String, stringBuilderForErrors As StringBuilder) As String
            Dim document As New Html.HTMLDocument(htmlString, ".")
            ProcessHtmlDocument(document, stringBuilderForErrors)
            Return document.Body.InnerHTML
        End Function

        Protected Sub ProcessHtmlDocument(document As Html.HTMLDocument)
            ProcessHtmlDocument(document, Nothing)
        End Sub
        ''' <summary>
        ''' Processes one subtree in three passes: ProcessNode evaluates instructions and collects
        ''' jump markers, condition markers are paired and merged, and repeat ranges are expanded.
        ''' It calls itself for file includes, HTML blocks and every repeat clone, so the inner call
        ''' handles any nested range.
        ''' </summary>
        Private Sub ProcessRange(node As Node)
            'First step: find and mark all Jumps into RepeatRange or Condition.  
            Dim currentJumpType As JumpType = JumpType.NoJump
            ' Markers arrive in document order, so each list reads as runs of start, zero or more
            ' betweens, and end.
            Dim conditionObjects As New List(Of JumpObject)
            Dim repeatObjects As New List(Of JumpObject)
            ProcessNode(node, currentJumpType, conditionObjects, repeatObjects)

            Dim combineObjects As New List(Of CombineObject)
            Dim currentCombineObject As CombineObject = Nothing
            ' A start opens a new group and an end closes it. A start with no end is dropped, and
            ' betweens seen before any start are ignored.
            For Each conditionObject In conditionObjects
                If conditionObject.State = JumpState.start Then
                    If conditionObject.Node IsNot Nothing Then
                        currentCombineObject = New CombineObject() With {.StartNode = conditionObject.Node}
                    End If
                ElseIf conditionObject.State = JumpState.between Then
                    If currentCombineObject IsNot Nothing AndAlso conditionObject.Node IsNot Nothing Then
                        currentCombineObject.BetweenNodes.Add(conditionObject.Node)
                    End If
                ElseIf conditionObject.State = JumpState.end Then
                    If currentCombineObject IsNot Nothing AndAlso conditionObject.Node IsNot Nothing Then
                        currentCombineObject.EndNode = conditionObject.Node
                        combineObjects.Add(currentCombineObject)
                    End If
                End If
            Next

            'Combine to start node
            If combineObjects.Count > 0 Then
                For Each currentCombineObject In combineObjects
                    Dim startParentNode As Node = GetParentNodeWithType(currentCombineObject.StartNode, TypeForParentNode)
                    Dim endParentNode As Node = GetParentNodeWithType(currentCombineObject.EndNode, TypeForParentNode)
                    ' A condition that opens and closes in the same paragraph needs no merging,
                    ' because its dropped text is already gone from the nodes.
                    If startParentNode IsNot Nothing AndAlso endParentNode IsNot Nothing AndAlso startParentNode IsNot endParentNode Then
                        For Each betWeenNode In currentCombineObject.BetweenNodes
                            Dim betWeenNodeParent As Node = GetParentNodeWithType(betWeenNode, TypeForParentNode)
                            ' Between markers include paragraphs lying wholly inside the false
                            ' condition; each such paragraph is removed whole, while the start and
                            ' end paragraphs stay. Example: start in P1, all of P2 inside, end in
                            ' P3 gives P2 removed, P3's children appended to P1, and P3 removed.
                            If betWeenNodeParent IsNot Nothing AndAlso Not betWeenNodeParent Is startParentNode AndAlso Not betWeenNodeParent Is endParentNode Then
                                RemoveNodeFromParent(betWeenNodeParent)
                            End If
                        Next
                        CombineStartEnd(startParentNode, endParentNode)
                    End If
                Next
            End If

            Dim repeatRanges As New List(Of RepeatRangeObject)
            Dim repeatRange As RepeatRangeObject = Nothing
            ' Uses the same pairing as for conditions. The identifier is read now, from the start
            ' node, whose text still holds the verbatim start instruction.
            For Each repeatObject In repeatObjects
                If repeatObject.State = JumpState.start Then
                    If repeatObject.Node IsNot Nothing Then
                        repeatRange = New RepeatRangeObject() With {.StartNode = repeatObject.Node, .WorkflowTableIdentifier = GetWorkflowTableIdentifier(repeatObject.Node)}
                    End If
                ElseIf repeatObject.State = JumpState.between Then
                    If repeatRange IsNot Nothing AndAlso repeatObject.Node IsNot Nothing Then
                        repeatRange.RepeatElements.Add(repeatObject.Node)
                    End If
                ElseIf repeatObject.State = JumpState.end Then
                    If repeatRange IsNot Nothing AndAlso repeatObject.Node IsNot Nothing Then
                        repeatRange.EndNode = repeatObject.Node
                        repeatRanges.Add(repeatRange)
                    End If
                End If
            Next

            'Execute RepeatRanges
            For Each rangeObject In repeatRanges
                ' A range with no identifier, or whose loop the instructor does not start, is left
                ' untouched with its instructions still in the text.
                If Not String.IsNullOrEmpty(rangeObject.WorkflowTableIdentifier) AndAlso Me.AtInstructor.InitLoop(rangeObject.WorkflowTableIdentifier) Then
                    Dim clonedNodes As New List(Of Node)
                    ' The body runs for the first row before MoveNext is called. Each pass clones
                    ' the original elements again, so three rows give three sets of clones, in row
                    ' order.
                    Do
                        For Each clonedNode In CloneRepeatRange(rangeObject)
                            ' Processing a clone evaluates its instructions now, against the
                            ' current row, and expands any nested range inside it.
                            ProcessRange(clonedNode)
                            clonedNodes.Add(clonedNode)
                        Next
                    Loop While Me.AtInstructor.MoveNext(rangeObject.WorkflowTableIdentifier)

                    ' Clones are inserted before the start paragraph in the order they were made,
                    ' skipping empty paragraphs. The start paragraph, the original elements and
                    ' the end paragraph are then removed, so only the expanded rows remain.
                    Dim startNodeParent As Node = GetParentNodeWithType(rangeObject.StartNode, TypeForParentNode)
                    If startNodeParent IsNot Nothing AndAlso startNodeParent.ParentNode IsNot Nothing Then
                        For Each clonedNode In clonedNodes
                            If Not NodeIsEmptyParagraph(clonedNode) Then
                                startNodeParent.ParentNode.InsertBefore(clonedNode, startNodeParent)
                            End If
                        Next
                    End If
                    RemoveNodeFromParent(startNodeParent)
                    For Each repeatElement In rangeObject.RepeatElements
                        RemoveNodeFromParent(repeatElement)
                    Next
                    RemoveNodeFromParent(GetParentNodeWithType(rangeObject.EndNode, TypeForParentNode))
                End If
            Next
        End Sub
        ''' <summary>
        ''' Appends deep clones of the end paragraph's children to the start paragraph, then removes
        ''' the end paragraph, so what is left of the end paragraph continues the start paragraph.
        ''' Cloning leaves endParentNode.ChildNodes unchanged while it is iterated.
        ''' </summary>
        Private Sub CombineStartEnd(startParentNode As Node, endParentNode As Node)
            If endParentNode IsNot startParentNode AndAlso endParentNode.HasChildNodes Then
                For Each endNode In endParentNode.ChildNodes
                    startParentNode.AppendChild(endNode.CloneNode(True))
                Next
                RemoveNodeFromParent(endParentNode)
            End If
        End Sub

        ''' <summary>
        ''' Does nothing for Nothing or for a detached node, so callers can pass lookup results
        ''' without checking them.
        ''' </summary>
        Private Sub RemoveNodeFromParent(node As Node)
            If node IsNot Nothing AndAlso node.ParentNode IsNot Nothing Then
                node.ParentNode.RemoveChild(node)
            End If
        End Sub
        ''' <summary>
        ''' Returns the node itself or its nearest ancestor whose runtime type is exactly
        ''' ParentType. A subclass does not match, and a Nothing type never matches, so the walk
        ''' then reaches the root and returns Nothing.
        ''' </summary>
        Private Function GetParentNodeWithType(node As Node, ParentType As Type) As Node
            If node Is Nothing Then
                Return Nothing
            End If
            If node.GetType Is ParentType Then
                Return node
            Else
                Return GetParentNodeWithType(node.ParentNode, ParentType)
            End If
        End Function

        ''' <summary>
        ''' The identifier is the three characters right after the first "(" in the node's text,
        ''' provided at least three follow. Example: "X(ABC)" gives "ABC".
        ''' </summary>
        Private Function GetWorkflowTableIdentifier(node As Node) As String
            Dim result As String = String.Empty
            If node IsNot Nothing Then
                Dim nodeText As String = node.TextContent
                If Not String.IsNullOrWhiteSpace(nodeText) Then
                    'This Jump starts in next Paragraph
                    Dim openingBracketIndex As Integer = nodeText.IndexOf("("c)
                    If openingBracketIndex > -1 And nodeText.Length >= openingBracketIndex + 4 Then
                        result = nodeText.Substring(openingBracketIndex + 1, 3)
                    End If
                End If
            End If
            If String.IsNullOrEmpty(result) OrElse result.Length <> 3 Then
                'Can start in next node of Header
                Dim anchorNode As Node = GetParentNodeWithType(node, GetType(HTMLAnchorElement))
                If anchorNode IsNot Nothing Then
                    ' Takes zero-based characters 5 to 7 of the anchor name, which needs at least
                    ' 8 characters. Example: "abcdeFGH" gives "FGH".
                    Dim name As String = GetNodeName(anchorNode)
                    If Not String.IsNullOrEmpty(name) AndAlso name.Length >= 8 Then
                        result = name.Substring(5, 3)
                    End If
                End If
            End If
            Return result
        End Function

        ''' <summary>
        ''' Returns the "Name" attribute value, or an empty string when the node has no attributes
        ''' or the value is empty.
        ''' </summary>
        Private Function GetNodeName(node As Node) As String
            Dim nameAttribute As Attr = If(node.HasAttributes(), node.Attributes("Name"), Nothing)
            If nameAttribute IsNot Nothing AndAlso Not String.IsNullOrEmpty(nameAttribute.Value) Then
                Return nameAttribute.Value
            Else
                Return String.Empty
            End If
        End Function

        ''' <summary>
        ''' Between markers cover elements and all their descendants, so cloning each one would
        ''' duplicate content. Only nodes whose parent is not itself in the list are deep-cloned,
        ''' once per call. Empty paragraphs are not cloned, and empty leaf paragraphs inside the
        ''' clones are removed afterwards.
        ''' </summary>
        Private Function CloneRepeatRange(rangeObject As RepeatRangeObject) As List(Of Node)
            Dim result As New List(Of Node)
            If rangeObject IsNot Nothing Then
                For Each repeaterNode In rangeObject.RepeatElements
                    'Clone only when Node has no Parent
                    If repeaterNode.ParentNode Is Nothing OrElse rangeObject.RepeatElements.FirstOrDefault(Function(i) i Is repeaterNode.ParentNode) Is Nothing Then
                        If Not NodeIsEmptyParagraph(repeaterNode) Then
                            result.Add(repeaterNode.CloneNode(True))
                        End If
                    End If
                Next
                For Each cloneNode In result
                    RemoveParagraphWithoutCildren(cloneNode)
                Next
            End If
            Return result
        End Function

        ''' <summary>
        ''' Visits children from last to first, so removing one does not shift the indexes still to
        ''' be visited. Only leaves are tested, so a paragraph that becomes empty through these
        ''' removals stays.
        ''' </summary>
        Private Sub RemoveParagraphWithoutCildren(node As Node)
            If node.HasChildNodes Then
                For i = node.ChildNodes.Count - 1 To 0 Step -1
                    RemoveParagraphWithoutCildren(node.ChildNodes(i))
                Next
            Else
                If NodeIsEmptyParagraph(node) Then
                    RemoveNodeFromParent(node)
                End If
            End If
        End Sub

        ''' <summary>
        ''' True only for a paragraph, or a subclass of it, that has no children and no text.
        ''' </summary>
        Private Function NodeIsEmptyParagraph(node As Node) As Boolean
            Return Not node.HasChildNodes AndAlso TypeOf (node) Is HTMLParagraphElement AndAlso String.IsNullOrEmpty(node.TextContent)
        End Function

        ''' <summary>
        ''' Rewrites this node's instruction text, records a jump marker, then recurses into the
        ''' children. currentJumpType is ByRef and shared by the whole walk, so a jump opened in one
        ''' node stays open through the following siblings and descendants until a later node closes
        ''' it.
        ''' </summary>
        Private Sub ProcessNode(node As Node, ByRef currentJumpType As JumpType, conditionObjects As List(Of JumpObject), repeatObjects As List(Of JumpObject))
            Dim oldJumpType As JumpType = currentJumpType

            Dim contentString As String = String.Empty
            ' Only an anchor's href and a text node are scanned. Other elements keep empty content
            ' but still receive jump markers.
            Dim anchorNode As HTMLAnchorElement = TryCast(node, HTMLAnchorElement)
            If Not anchorNode Is Nothing Then
                'Nur ein Autotext innerhalb des Href wird aufgelöst.
                contentString = anchorNode.Href
            ElseIf node.NodeType = Dom.Node.TEXT_NODE Then
                contentString = node.TextContent
            End If
            ' Whitespace-only content is not scanned, so it cannot change the jump state.
            If Not String.IsNullOrWhiteSpace(contentString) Then
                Dim result As InvestigateReturn = InvestigateContent(contentString, False, crLfReplacementTag, currentJumpType)
                For Each resultError In result.ResultErrors
                    nodeErrors.Add(New NodeErrorElement() With {
                        .ErrorNode = node,
                        .ErrorAtInstruction = resultError.ErrorAtInstruction,
                        .ErrorExeption = resultError.ErrorExeption
                    })
                Next
                Dim resultString As String = result.ResultText
                If anchorNode Is Nothing Then
                    'hier kann ein RTF enthalten sein
                    If Not String.IsNullOrEmpty(resultString) AndAlso resultString.IndexOf(rtfHeader) > -1 AndAlso node.ParentNode IsNot Nothing Then
                        'sonder den RTF-Teil am htmlDocument.body? anfügen
                        Dim parts As List(Of String) = SplitForRtfParts(resultString)
                        ' Each RTF result, and each text part that has a later part after it, is
                        ' inserted before node. Node therefore ends up holding the final text part
                        ' or is queued for removal. Example: "A{\rtf1..}B" places a clone holding
                        ' "A" first, then the converted elements, and node keeps "B".
                        For c = 0 To parts.Count - 1
                            Dim part As String = parts(c)
                            If part.StartsWith(rtfHeader) Then
                                If IsInstructionX40(part, True) And node.ParentNode IsNot Nothing Then
                                    'include a file
                                    Try
                                        ' The included file's body is processed for its own
                                        ' instructions before its children are copied in. A
                                        ' failure in path lookup, loading or processing is
                                        ' recorded against node, and the walk goes on.
                                        Using document As New Html.HTMLDocument(GetInsertPath(part))
                                            Dim body As Html.HTMLElement = document.Body
                                            ProcessRange(body)
                                            InsertDocumentBodyBeforeNode(body, node)
                                            ' Like a converted RTF part, a file include removes
                                            ' node only when it is the last part, because
                                            ' otherwise a later text part still lives in node.
                                            If c = parts.Count - 1 Then
                                                removeNodes.Add(node)
                                            End If
                                        End Using
                                    Catch ex As Exception
                                        nodeErrors.Add(New NodeErrorElement() With {
                                            .ErrorNode = node,
                                            .ErrorAtInstruction = ExtractInstructionNameFromContentString(part),
                                            .ErrorExeption = ex
                                       })
                                    End Try
                                Else
                                    Dim rtfElement As Html.HTMLElement
                                    If part.StartsWith(rtfHeader & htmlBlockTag) Then
                                        ' Strips the header, the tag and the final character,
                                        ' which is the group's closing brace. Example:
                                        ' "{\rtf1<htmlblock><b>x</b>}" gives "<b>x</b>".
                                        Dim htmlContent As String = part.Substring(rtfHeader.Length + htmlBlockTag.Length, part.Length - rtfHeader.Length - htmlBlockTag.Length - 1)
                                        rtfElement = New Html.HTMLDocument(htmlContent, ".").Body
                                        ProcessRange(rtfElement)
                                    Else
                                        rtfElement = RtfToHtmlElement(part)
                                    End If
                                    InsertDocumentBodyBeforeNode(rtfElement, node)
                                    If c = parts.Count - 1 Then
                                        removeNodes.Add(node)
                                    End If
                                End If
                            Else
                                node.TextContent = parts(c)
                                If c < parts.Count - 1 Then
                                    ' The shallow clone keeps the current part as its text, and
                                    ' node goes on to take the next part.
                                    Dim workNode As Node = node.ParentNode.InsertBefore(node.CloneNode(False), node)
                                    CheckForCrLfReplacementAndAdd(workNode)
                                End If
                            End If
                        Next
                    Else
                        ' Without RTF, the whole result replaces the text, and a node that
                        ' contains a CRLF tag is recorded for br conversion.
                        node.TextContent = resultString
                        CheckForCrLfReplacementAndAdd(node)
                    End If
                Else
                    anchorNode.Href = resultString
                End If
            End If
#Region "Jumps"
            ' NoJump to a jump gives start, a jump to NoJump gives end, and staying inside a jump
            ' gives between. A node whose own text both opens and closes a jump gets no marker,
            ' because InvestigateContent has already dropped the text between.
            If oldJumpType <> currentJumpType OrElse oldJumpType <> JumpType.NoJump Then
                Dim state As JumpState = JumpState.between
                If oldJumpType <> currentJumpType Then
                    If Not oldJumpType = JumpType.NoJump Then
                        state = JumpState.end
                    Else
                        state = JumpState.start
                    End If
                End If
                Dim newJumpObject As New JumpObject() With {.Node = node, .State = state}
                ' Any marker that involves a condition goes to the condition list; every other
                ' marker involves a repeat range.
                If oldJumpType = JumpType.ConditionJump OrElse currentJumpType = JumpType.ConditionJump Then
                    conditionObjects.Add(newJumpObject)
                Else
                    repeatObjects.Add(newJumpObject)
                End If
            End If
#End Region
            If node.HasChildNodes Then
                For Each childNode In node.ChildNodes
                    ProcessNode(childNode, currentJumpType, conditionObjects, repeatObjects)
                Next
            End If
        End Sub

        ''' <summary>
        ''' Deep-clones each child element of the body in front of node, keeping their order; node
        ''' must still have a parent. Children lists elements only, so loose text directly in the
        ''' body is not copied.
        ''' </summary>
        Private Sub InsertDocumentBodyBeforeNode(documentBody As Aspose.Html.HTMLElement, node As Node)
            If Not documentBody Is Nothing AndAlso Not (documentBody.Children Is Nothing) Then
                For Each domElement In documentBody.Children
                    Dim element As Html.HTMLElement = DirectCast(domElement, Html.HTMLElement)
                    node.ParentNode.InsertBefore(element.CloneNode(True), node)
                Next
            End If
        End Sub

        ''' <summary>
        ''' Only nodes whose exact type is Dom.Text are collected.
        ''' </summary>
        Private Sub CheckForCrLfReplacementAndAdd(node As Node)
            If node.GetType Is GetType(Dom.Text) Then
                Dim domText As Dom.Text = DirectCast(node, Dom.Text)
                Dim textContent As String = domText.TextContent
                If Not String.IsNullOrEmpty(textContent) AndAlso textContent.IndexOf(crLfReplacementTag) > -1 Then
                    crLfDomTexts.Add(domText)
                End If
            End If
        End Sub

        ''' <summary>
        ''' Splits the text at the tag, sets the split-off part to the WholeText after the tag's
        ''' length, and inserts a br before it. It repeats until no tag remains or the text has no
        ''' parent element.
        ''' </summary>
        Private Sub ReplaceCrLfTag(domText As Aspose.Html.Dom.Text)
            If domText IsNot Nothing Then
                Dim domDocument As Dom.Document = domText.OwnerDocument
                If domDocument IsNot Nothing Then
                    Dim workText As Dom.Text = domText
                    Dim observeString As String = workText.TextContent
                    Do
                        Dim insertIndex As Integer = observeString.IndexOf(crLfReplacementTag)
                        If insertIndex > -1 Then
                            Dim secondText As Dom.Text = workText.SplitText(insertIndex)
                            observeString = secondText.WholeText.Substring(crLfReplacementTag.Length)
                            workText = DirectCast(secondText.ReplaceWholeText(observeString), Dom.Text)
                            If workText IsNot Nothing Then
                                Dim brElement As HTMLBRElement = CreateBRElement(domDocument)
                                If workText.ParentElement IsNot Nothing Then
                                    workText.ParentElement.InsertBefore(brElement, workText)
                                Else
                                    Exit Do
                                End If
                            End If
                        Else
                            Exit Do
                        End If
                    Loop While workText IsNot Nothing
                End If
            End If
        End Sub

        ''' <summary>
        ''' Splits content into plain text and whole RTF groups, in order, dropping empty pieces.
        ''' Each group runs from "{\rtf1" to its matching brace, which is found by counting braces
        ''' from the character after the opening one.
        ''' </summary>
        Private Function SplitForRtfParts(content As String) As List(Of String)
            Dim result As New List(Of String)
            If Not String.IsNullOrEmpty(content) Then
                Dim part As String
                Dim pStart As Integer = 0
                Dim index As Integer = content.IndexOf(rtfHeader, pStart)
                Do While index > -1
                    part = content.Substring(pStart, index - pStart)
                    If Not String.IsNullOrEmpty(part) Then
                        result.Add(part)
                    End If
                    If content.Length >= index + rtfHeader.Length Then
                        Dim braceDepth As Integer = 1
                        Dim workIndex As Integer = index + 1
                        Dim curChar As Char
                        ' The scan stops at the last index without reading that character, but the
                        ' part still extends to it, so a group that ends the string is kept whole.
                        ' An unbalanced group runs to the end of the string. Example: "x{\rtf1
                        ' a}y" gives "x", "{\rtf1 a}" and "y".
                        Do While workIndex <> content.Length - 1
                            curChar = content.Substring(workIndex, 1)
                            Select Case curChar
                                Case openingBrace
                                    braceDepth += 1
                                Case closingBrace
                                    braceDepth -= 1
                            End Select
                            If braceDepth = 0 Then
                                Exit Do
                            End If
                            workIndex += 1
                        Loop
                        part = content.Substring(index, workIndex - index + 1)
                        If Not String.IsNullOrEmpty(part) Then
                            result.Add(part)
                        End If
                        pStart = workIndex + 1
                    End If
                    index = content.IndexOf(rtfHeader, pStart)
                Loop
                part = content.Substring(pStart, content.Length - pStart)
                If Not String.IsNullOrEmpty(part) Then
                    result.Add(part)
                End If
            End If
            Return result
        End Function

        ''' <summary>
        ''' Builds the output in one pass over "@...@" pairs, appending plain text, evaluated values
        ''' or verbatim instructions according to currentJumpType, which it updates ByRef for the
        ''' caller. For failed evaluations, errorsInsertable chooses between a formatted message and
        ''' the raw instruction; the error itself is always added to the result.
        ''' </summary>
        Protected Function InvestigateContent(content As String, errorsInsertable As Boolean, crLfReplacement As String, ByRef currentJumpType As JumpType) As InvestigateReturn
            Dim result As New InvestigateReturn
            Dim retVal As New StringBuilder
            If Not String.IsNullOrEmpty(content) Then
                Dim nextSearchStart As Integer = 0
                Dim currentIndex As Integer = content.IndexOf(InstructionAtChar, nextSearchStart)
                ' At least one character must follow the "@". A lone trailing "@" or an unclosed
                ' instruction ends the scan and is copied along with the remaining text.
                Do While currentIndex > -1 And content.Length > currentIndex + 1
                    Dim endingAtIndex As Integer = content.IndexOf(InstructionAtChar, currentIndex + 1)
                    If endingAtIndex > -1 Then
                        'noch nicht im JumpLabel, ganzer Inhalt zwischen nextSearchStart und currentIndex übernehmen
                        If Not currentJumpType = JumpType.ConditionJump Then retVal.Append(content.Substring(nextSearchStart, currentIndex - nextSearchStart))

                        Dim instruction As String = content.Substring(currentIndex, endingAtIndex - currentIndex + 1)
                        Dim instructionType As IAtInstructor.InstructionType = AtInstructor.IsValidInstruction(instruction)
                        ' For an invalid candidate only the first "@" is consumed, so its closing
                        ' "@" can open the next candidate. Example: in "a@b @X@", if "@b @" is
                        ' invalid, "a@" is emitted and the scan goes on to evaluate "@X@".
                        If instructionType = IAtInstructor.InstructionType.[Nothing] Then
                            'Instruction not valid
                            nextSearchStart = currentIndex + 1
                            If Not currentJumpType = JumpType.ConditionJump Then
                                retVal.Append(InstructionAtChar)
                            End If
                        Else
                            nextSearchStart = endingAtIndex + 1
                            Select Case currentJumpType
                                Case JumpType.NoJump
                                    'not within RepeatRange or a Jump
                                    Select Case instructionType
                                        ' A condition end reached outside any jump, such as after
                                        ' a condition that evaluated True, is dropped from the
                                        ' output.
                                        Case IAtInstructor.InstructionType.ConditionEnd
                                            'nothing todo
                                        Case Else
                                            'first make sure, that ths is no repeaterRange start
                                            If instructionType = IAtInstructor.InstructionType.ConditionStart AndAlso IsRepeatRangeInstruction(instruction) Then
                                                ' A repeat-range start is kept verbatim so
                                                ' GetWorkflowTableIdentifier can read it and the
                                                ' clones can re-evaluate it. An @X40mA instruction
                                                ' is instead emitted between "{\rtf1" and "}", so
                                                ' that the RTF split in ProcessNode sees it as a
                                                ' part of its own and loads the file.
                                                retVal.Append(instruction)
                                                currentJumpType = JumpType.RepeatRangeJump
                                                nestedJumpStarts = 0
                                            ElseIf IsInstructionX40(instruction, False) Then
                                                'insert an rtf?
                                                retVal.Append(rtfHeader & instruction & closingBrace)
                                            Else
                                                'InstructionEvaluated
                                                Dim evaluatedInstruction = AtInstructor.EvaluateKAff(instruction)
                                                If TypeOf (evaluatedInstruction) Is String Then
                                                    Dim evaluatedContentString As String = CStr(evaluatedInstruction)
                                                    If String.IsNullOrEmpty(evaluatedContentString) Then
                                                        'Nicht eingefügt, nextSearchStart ist bereits neu gesetzt
                                                    Else
                                                        ' The replacement is skipped for RTF values so their
                                                        ' own CRLFs stay inside the group for conversion.
                                                        If Not String.IsNullOrEmpty(crLfReplacement) AndAlso Not evaluatedContentString.StartsWith(rtfHeader) Then evaluatedContentString = evaluatedContentString.Replace(vbCrLf, crLfReplacement)
                                                        retVal.Append(evaluatedContentString)
                                                    End If
                                                ElseIf TypeOf (evaluatedInstruction) Is Boolean Then
                                                    If instructionType = IAtInstructor.InstructionType.ConditionStart Then
                                                        ' True keeps evaluating, so the text up to the
                                                        ' matching end is kept and the end itself is
                                                        ' dropped. False drops everything up to the matching
                                                        ' end.
                                                        currentJumpType = If(CBool(evaluatedInstruction), JumpType.NoJump, JumpType.ConditionJump)
                                                        nestedJumpStarts = 0
                                                    End If
                                                ElseIf TypeOf (evaluatedInstruction) Is Exception Then
                                                    If errorsInsertable Then
                                                        retVal.Append(String.Format(My.Resources.WebProcessingMessages.ErrorTextInsertable, instruction, CType(evaluatedInstruction, Exception).Message))
                                                    Else
                                                        retVal.Append(instruction)
                                                    End If
                                                    result.ResultErrors.Add(New TextErrorElement() With {
                                                    .ErrorAtInstruction = instruction,
                                                    .ErrorExeption = DirectCast(evaluatedInstruction, Exception)
                                                })
                                                End If

                                            End If
                                    End Select
                                ' While text is dropped, only condition starts and ends are
                                ' counted. Example: false start, inner start, inner end, outer
                                ' end: the inner end brings the count back to 0, and only the
                                ' outer end leaves the jump.
                                Case JumpType.ConditionJump
                                    Select Case instructionType
                                        Case IAtInstructor.InstructionType.ConditionStart
                                            'neue Condition reintreten, die näheste zugeördnete Condition Ende nicht ungewünscht anspringen
                                            nestedJumpStarts += 1
                                        Case IAtInstructor.InstructionType.ConditionEnd
                                            If nestedJumpStarts = 0 Then
                                                currentJumpType = JumpType.NoJump
                                            Else
                                                nestedJumpStarts -= 1
                                            End If
                                        Case Else
                                            'do nothing
                                    End Select
                                ' Inside a repeat range every instruction is emitted verbatim for
                                ' the clones to evaluate. Only instructions that match the repeat
                                ' pattern change the nesting, so ordinary conditions inside the
                                ' range do not end it.
                                Case JumpType.RepeatRangeJump
                                    retVal.Append(instruction)
                                    If IsRepeatRangeInstruction(instruction) Then
                                        Select Case instructionType
                                            Case IAtInstructor.InstructionType.ConditionStart
                                                'neue Condition reintreten, die näheste zugeördnete Condition Ende nicht ungewünscht anspringen
                                                nestedJumpStarts += 1
                                            Case IAtInstructor.InstructionType.ConditionEnd
                                                If nestedJumpStarts = 0 Then
                                                    currentJumpType = JumpType.NoJump
                                                Else
                                                    nestedJumpStarts -= 1
                                                End If
                                            Case Else
                                                'do nothing
                                        End Select
                                    End If
                            End Select
                        End If
                    Else
                        'end of tag not found, end of content reached
                        Exit Do
                    End If
                    currentIndex = content.IndexOf(InstructionAtChar, nextSearchStart)
                Loop
                ' Text after the last instruction is kept unless a false condition is still open;
                ' in that case it is dropped and the jump carries on into the next node.
                If Not currentJumpType = JumpType.ConditionJump Then
                    If nextSearchStart < content.Length Then retVal.Append(content.Substring(nextSearchStart, content.Length - nextSearchStart))
                End If
            End If
            result.ResultText = retVal.ToString
            Return result
        End Function

        ''' <summary>
        ''' The Like match is case-insensitive under Option Compare Text; "?" matches exactly one
        ''' character and "*" matches any rest.
        ''' </summary>
        Private Function IsRepeatRangeInstruction(atInstruction As String) As Boolean
            Return Not String.IsNullOrEmpty(atInstruction) AndAlso atInstruction Like "@?Y01aP*"
        End Function

        ''' <summary>
        ''' Loads the RTF as UTF-8 bytes into an Aspose.Words document, saves it as UTF-8 HTML with
        ''' images embedded as Base64 so no separate image files are written, and parses that HTML
        ''' to return its body.
        ''' </summary>
        Private Function RtfToHtmlElement(rtf As String) As Html.HTMLElement
            Dim htmlElement As Html.HTMLElement
            Dim document As Aspose.Words.Document
            Using memoryStream As New System.IO.MemoryStream((New UTF8Encoding).GetBytes(rtf))
                document = New Aspose.Words.Document(memoryStream)
            End Using
            Dim asposeHtmlOptions = New Aspose.Words.Saving.HtmlSaveOptions() With {
                .SaveFormat = Aspose.Words.SaveFormat.Html,
                .Encoding = System.Text.Encoding.UTF8, .ExportImagesAsBase64 = True}
            Using memoryStream As New System.IO.MemoryStream
                document.Save(memoryStream, asposeHtmlOptions)
                Dim innerHtml As String = UTF8Encoding.UTF8.GetString(memoryStream.ToArray)
                htmlElement = New Html.HTMLDocument(innerHtml, ".").Body
            End Using
            Return htmlElement
        End Function

        ''' <summary>
        ''' Content is trimmed first. With rtfLeaded, the first six characters (the header's length)
        ''' are dropped without checking that they are the header, and the prefix comparison ignores
        ''' case.
        ''' </summary>
        Private Function IsInstructionX40(content As String, rtfLeaded As Boolean) As Boolean
            Dim result As Boolean
            Dim contentString As String = Trim(content)
            If rtfLeaded AndAlso Not String.IsNullOrEmpty(contentString) AndAlso contentString.Length >= rtfHeader.Length Then
                contentString = Mid(contentString, rtfHeader.Length + 1)
            End If
            If Not String.IsNullOrEmpty(contentString) AndAlso contentString.Length >= InstructionNameX40.Length _
                AndAlso contentString.Substring(0, InstructionNameX40.Length).Equals(InstructionNameX40, StringComparison.OrdinalIgnoreCase) Then
                result = True
            Else
                result = False
            End If
            Return result
        End Function

        ''' <summary>
        ''' Takes the three characters after the prefix as a variable name, reads that variable
        ''' through the instructor and returns its value as a path. An unknown prefix, a short or
        ''' blank name, an Exception value or a missing file each throws, and ProcessNode records
        ''' the throw as a node error. Example: "{\rtf1@X40mAABC@}" reads variable "ABC".
        ''' </summary>
        Private Function GetInsertPath(content As String) As String
            Dim instructionName As String = ExtractInstructionNameFromContentString(content)
            If String.IsNullOrEmpty(instructionName) OrElse instructionName.Length < InstructionNameX40.Length _
                OrElse Not instructionName.Substring(0, InstructionNameX40.Length).Equals(InstructionNameX40, StringComparison.OrdinalIgnoreCase) Then
                Throw New Exception(String.Format(My.Resources.WebProcessingMessages.InstructionUnknown, instructionName))
            End If
            Dim wfVid As String = Mid(instructionName, InstructionNameX40.Length + 1, 3)
            If String.IsNullOrWhiteSpace(wfVid) OrElse wfVid.Trim.Length <> 3 Then
                Throw New Exception(String.Format(My.Resources.WebProcessingMessages.InvalidWfVID, wfVid))
            End If
            Dim varValue As Object = AtInstructor.ReadVariable(wfVid)
            If TypeOf (varValue) Is Exception Then
                Throw CType(varValue, Exception)
            End If
            Dim varValueString As String = varValue.ToString()
            If Not System.IO.File.Exists(varValueString) Then
                Throw New Exception(String.Format(My.Resources.WebProcessingMessages.FileNotExists, varValueString))
            End If
            Return varValueString
        End Function

        Private Function ExtractInstructionNameFromContentString(content As String) As String
            If String.IsNullOrEmpty(content) Then Return String.Empty
            Dim result As String = Trim(content)
            If Not String.IsNullOrEmpty(result) AndAlso result.Length >= rtfHeader.Length Then
                result = Mid(result, rtfHeader.Length + 1).TrimEnd(closingBrace)
            End If
            If Not String.IsNullOrEmpty(result) AndAlso result.Length > InstructionNameX40.Length AndAlso result.EndsWith("@") Then
                result = Left(result, result.Length - 1)
            End If
            Return result
        End Function

        ''' <summary>
        ''' Searches depth-first, in document order, for the first node of exactly the anchor type
        ''' whose name attribute equals textMarkName; Option Compare Text makes that comparison
        ''' case-insensitive.
        ''' </summary>
        Private Function FindTextMarkedNode(node As Node, textMarkName As String) As Node
            Dim anchorNodeType As Type = GetType(HTMLAnchorElement)
            If node Is Nothing Then
                Return Nothing
            Else
                If node.GetType Is anchorNodeType Then
                    Dim name As String = GetNodeName(node)
                    If Not String.IsNullOrEmpty(name) AndAlso name = textMarkName Then
                        Return node
                    End If
                End If
                If node.HasChildNodes Then
                    For Each childNode In node.ChildNodes
                        Dim result As Node = FindTextMarkedNode(childNode, textMarkName)
                        If result IsNot Nothing Then
                            Return result
                        End If
                    Next
                End If
                Return Nothing
            End If
        End Function


        Friend WithEvents HtmlTreeView As TreeView

        ''' <summary>
        ''' Shows the subtree as a fully expanded tree in a maximized modal window. Any exception,
        ''' including one from selecting the first node of an empty tree, is shown in a message box
        ''' instead of being passed on.
        ''' </summary>
        Protected Sub ShowHtmlTreeView(showNode As Node)
            Try
                Dim builder As New MELVANIA.Documents.Web.Atlanta.HtmlTreeBuilder
                Dim standalongForm As New Form
                standalongForm.SuspendLayout()
                standalongForm.Text = String.Empty
                HtmlTreeView = New TreeView With {.Dock = DockStyle.Fill}
                standalongForm.Controls.Add(HtmlTreeView)
                standalongForm.ResumeLayout(False)

                builder.FillTree(showNode, HtmlTreeView)
                HtmlTreeView.ExpandAll()
                HtmlTreeView.SelectedNode = HtmlTreeView.Nodes(0)
                standalongForm.Text = Me.GetType.Name
                standalongForm.WindowState = FormWindowState.Maximized
                standalongForm.ShowDialog()
            Catch ex As Exception
                MessageBox.Show(ex.ToString)
            End Try
        End Sub

#Region "Create Element Functions"
        ''' <summary>
        ''' Creates an anchor around new text, optionally wrapped in a small element; no href is
        ''' set.
        ''' </summary>
        Private Function CreateAnchorElement(htmlDocument As Html.HTMLDocument, content As String, includeSmallElement As Boolean) As Html.HTMLAnchorElement
            Dim anchorElement As Html.HTMLAnchorElement = htmlDocument.CreateElement("a")
            Dim textNode As Html.Dom.Text = htmlDocument.CreateTextNode(content)
            If includeSmallElement Then
                anchorElement.AppendChild(CreateSmallElement(htmlDocument, textNode))
            Else
                anchorElement.AppendChild(textNode)
            End If
            Return anchorElement
        End Function

        Private Function CreateDivElement(htmlDocument As Html.HTMLDocument, id As String) As Html.HTMLDivElement
            Dim retVal As Html.HTMLDivElement = htmlDocument.CreateElement("div")
            retVal.SetAttribute("id", id)
            Return retVal
        End Function

        Private Function CreateSmallElement(htmlDocument As Html.HTMLDocument, text As Html.Dom.Text) As Html.HTMLElement
            Dim retVal As Html.HTMLElement
            retVal = htmlDocument.CreateElement("small")
            retVal.AppendChild(text)
            Return retVal
        End Function

        Private Function CreateBRElement(htmlDocument As Html.HTMLDocument) As Html.HTMLBRElement
            Return htmlDocument.CreateElement("br")
        End Function

        Private Function CreateHRElement(htmlDocument As Html.HTMLDocument) As Html.HTMLElement
            Return htmlDocument.CreateElement("hr")
        End Function

        ''' <summary>
        ''' Creates a span in the same way as CreateAnchorElement, either with the text directly or
        ''' with the text inside a small element.
        ''' </summary>
        Private Function CreateSpanElement(htmlDocument As Html.HTMLDocument, content As String, includeSmallElement As Boolean) As Html.HTMLElement
            Dim spanElement As Html.HTMLElement = htmlDocument.CreateElement("span")
            Dim textNode As Html.Dom.Text = htmlDocument.CreateTextNode(content)
            If includeSmallElement Then
                spanElement.AppendChild(CreateSmallElement(htmlDocument, textNode))
            Else
                spanElement.AppendChild(textNode)
            End If
            Return spanElement
        End Function
#End Region

#Region "IDisposable Support"
        Private disposedValue As Boolean ' So kann festgestellt werden, ob Dispose mehrfach aufgerufen wird.

        ' IDisposable
        Protected Overridable Sub Dispose(disposing As Boolean)
            ' Only sets the flag; nothing is released here.
            If Not Me.disposedValue Then
            End If
            Me.disposedValue = True
        End Sub

        ' Dieser Code wird von Visual Basic hinzugefügt, um das Dispose-Muster richtig zu implementieren.
        Public Sub Dispose() Implements IDisposable.Dispose
            ' Ändern Sie diesen Code nicht. Fügen Sie Bereinigungscode in Dispose(disposing As Boolean) weiter oben hinzu.
            Dispose(True)
        End Sub

#End Region

    End Class
End Namespace
