' Keeps a red-black binary search tree of values, with a dictionary from each value to its node so
' duplicate checks and deletes by value need no tree walk. Insert descends by the comparer,
' attaches a red node and calls InsertCore to recolor and rotate upward. DeleteCore swaps a
' two-child node with its in-order successor and splices it out; when a black node leaves, it runs
' the sibling cases, using temporary black nil leaves that are detached when the delete ends.
' RotateLeft, RotateRight and Swap relink nodes and keep _root current, while the nested Node
' exposes links and navigation but lets only the assembly change color and links. Enumeration
' yields values in sorted order through an explicit stack, and GetBinaryOrderedItems re-emits that
' sorted array in breadth-first midpoint order.
Option Explicit On 
Option Infer Off
Imports ObroFen.Common

Namespace Collections.Generic

    ''' <summary>
    ''' A red-black balanced tree.
    ''' </summary>
    ''' <typeparam name="T">Type of the item.</typeparam>
    ''' <remarks></remarks>
    Public Class BalancedTree(Of T)
        Implements IEnumerable(Of T)

        ''' <summary>
        ''' The default comparer.
        ''' </summary>
        ''' <remarks></remarks>
        Protected ReadOnly _comparer As Comparer(Of T)

        ''' <summary>
        ''' The comparer passed to the constructor.
        ''' </summary>
        ''' <remarks></remarks>
        Protected ReadOnly __comparer As Comparer(Of T)

        ''' <summary>
        ''' The collection of nodes.
        ''' </summary>
        ''' <remarks></remarks>
        Protected ReadOnly _nodes As New AllowNullDictionary(Of T, Node)
        ''' <summary>
        ''' The root node.
        ''' </summary>
        ''' <remarks></remarks>
        Protected _root As Node

        ''' <summary>
        ''' Initialize the current instance with the default comparer.
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub New()
            ' __comparer is not set here and stays Nothing; _comparer is what Insert compares
            ' with.
            _comparer = GenericTypeHelper.GetComparer(Of T)()
        End Sub

        ''' <summary>
        ''' Initialize the current instance with the specified comparer.
        ''' </summary>
        ''' <param name="comparer"></param>
        ''' <remarks></remarks>
        Public Sub New(ByVal comparer As Comparer(Of T))
            ' __comparer keeps the argument exactly as given, Nothing included, while _comparer
            ' falls back to the default below so Insert always has a comparer to call.
            __comparer = comparer

            If comparer IsNot Nothing Then
                _comparer = comparer
            Else
                _comparer = GenericTypeHelper.GetComparer(Of T)()
            End If
        End Sub

        ''' <summary>
        ''' Yields values in ascending comparer order through GetItems, so overriding GetItems
        ''' changes what For Each sees.
        ''' </summary>
        Public Overridable Function GetEnumerator() As IEnumerator(Of T) Implements IEnumerable(Of T).GetEnumerator
            Return GetItems().GetEnumerator()
        End Function

        ''' <summary>
        ''' The non-generic interface forwards to the overridable generic enumerator so both give
        ''' the same sequence.
        ''' </summary>
        Private Function GetEnumerator_IEnumerable() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Me.GetEnumerator()
        End Function

        ''' <summary>
        ''' The node is found through the value dictionary, so matching uses the dictionary's key
        ''' equality rather than the comparer; a value that is not present is ignored.
        ''' </summary>
        Public Overridable Sub Delete(ByVal value As T)
            Dim target_node As Node = Nothing
            If _nodes.TryGetValue(value, target_node) Then DeleteCore(target_node)
        End Sub

        ''' <summary>
        ''' Deletes only when the dictionary maps node.Value to this exact instance, so a node from
        ''' another tree, one already deleted, or any node whose value is registered to a different
        ''' instance is ignored.
        ''' </summary>
        Public Overridable Sub Delete(ByVal node As Node)
            If node IsNot Nothing Then
                Dim target_node As Node = Nothing
                If _nodes.TryGetValue(node.Value, target_node) AndAlso target_node Is node Then
                    DeleteCore(node)
                End If
            End If
        End Sub

        ''' <summary>
        ''' Removes a node that is in the tree: reduces it to at most one child, splices it out, and
        ''' if a black node leaves with no red child to take its color, restores equal black heights
        ''' with the sibling cases marked step 1 to step 5.
        ''' </summary>
        Protected Sub DeleteCore(ByVal node As Node)
            Dim left_child As Node = node.Left
            Dim right_child As Node = node.Right
            Dim parent As Node
            Dim child As Node

            ' The Using wraps the Try, so the Finally clean-up runs first and Dispose then
            ' detaches every temporary nil node, also on the Exit Sub paths below.
            Using nil_node_collection As New NILNodeCollection(Me)
                Try
                    ' With at most one child the node can be spliced out directly; child is
                    ' Nothing when the node is a leaf.
                    If left_child Is Nothing OrElse right_child Is Nothing Then
                        child = If(left_child, right_child)
                    Else
                        ' Swap relinks nodes instead of copying values, so dictionary entries and
                        ' Node references held by callers stay correct; node then sits in the
                        ' successor's old place, which has no left child, so child becomes its
                        ' right child or Nothing.
                        Swap(node, GetLocalMinimum(right_child))
                        child = If(node.Left, node.Right)
                    End If

                    parent = node.Parent
                    ' A red node removed, or a red child that can be painted black, leaves black
                    ' heights unchanged, so a plain splice plus recolor is enough.
                    If Not node.IsBlack OrElse (child IsNot Nothing AndAlso child.IsBlack = False) Then
                        If parent Is Nothing Then
                            _root = child
                            ' The Left and Right setters only set the new child's parent and never
                            ' clear one, so a child promoted to root needs ResetParent explicitly.
                            If child IsNot Nothing Then child.ResetParent()
                        ElseIf parent.Left Is node Then
                            parent.Left = child
                        Else
                            parent.Right = child
                        End If

                        If child IsNot Nothing Then
                            child.IsBlack = True
                        End If
                    Else
                        ' Black node with a black or missing child: one black is lost on this
                        ' side, and the child slot must hold a real node so GetSibling and the
                        ' color checks work.
                        If parent IsNot Nothing Then
                            ' create a temporary leaf node
                            ' a temporary node must exist so that typical deletion operations work
                            If child Is Nothing Then
                                ' In a valid red-black tree a black leaf's sibling is non-null;
                                ' giving it nil children lets the steps read its children's colors
                                ' without null checks.
                                Dim brother As Node = GetSibling(node)

                                child = nil_node_collection.CreateNILNode()
                                AddNilChildren(brother, nil_node_collection)
                            End If

                            If parent.Left Is node Then
                                parent.Left = child
                            Else
                                parent.Right = child
                            End If
                        End If

                        ' Each pass either ends at the root, or paints the sibling red and moves
                        ' the black deficit one level up to parent; it stops once parent or a
                        ' nephew is red.
                        Dim sibling As Node
                        Do
                            ' step 1
                            If parent Is Nothing Then
                                ' The deficit reached the root, where every path loses the same
                                ' black; if the removed root had no child this sets _root to
                                ' Nothing.
                                _root = child
                                Exit Sub
                            End If

                            sibling = GetSibling(child)
                            ' Red sibling: swapping colors with parent and rotating toward child
                            ' gives child a black sibling without changing black heights, so the
                            ' later cases apply.
                            If sibling.IsBlack = False Then
                                sibling.IsBlack = True
                                parent.IsBlack = False
                                If parent.Left Is child Then
                                    RotateLeft(parent)
                                    ' After the rotation parent is still child's parent, and the
                                    ' old sibling's inner child is the new sibling.
                                    sibling = parent.Right
                                Else
                                    RotateRight(parent)
                                    sibling = parent.Left
                                End If

                                ' The new sibling may be a leaf, so it also gets nil children
                                ' before its children's colors are read.
                                AddNilChildren(sibling, nil_node_collection)
                            End If

                            ' step 2
                            If parent.IsBlack AndAlso sibling.Left.IsBlack AndAlso _
                            sibling.Right.IsBlack Then
                                ' Painting the sibling red removes a black from its side too, so
                                ' parent's whole subtree is one black short and the loop retries
                                ' there; example: parent, sibling and both nephews black, sibling
                                ' turns red and child becomes parent.
                                sibling.IsBlack = False
                                child = parent
                                parent = child.Parent
                            Else
                                Exit Do
                            End If
                        Loop

                        ' step 3
                        If parent.IsBlack = False AndAlso sibling.Left.IsBlack AndAlso _
                        sibling.Right.IsBlack Then
                            ' Red parent with black nephews: swapping parent and sibling colors
                            ' adds a black on child's path and keeps the count on sibling's path,
                            ' so the repair ends.
                            sibling.IsBlack = False
                            parent.IsBlack = True
                            Exit Sub
                        End If

                        ' step 4
                        If child Is parent.Left AndAlso _
                        sibling.Right.IsBlack Then
                            ' Near nephew red, far nephew black: rotating the sibling away from
                            ' child makes the red nephew the new sibling with the old sibling, now
                            ' red, as its far child, which sets up step 5.
                            sibling.IsBlack = False
                            sibling.Left.IsBlack = True
                            RotateRight(sibling)
                            ' The rotation moved the old near nephew above sibling, so
                            ' sibling.Parent is the new sibling.
                            sibling = sibling.Parent
                        ElseIf child Is parent.Right AndAlso _
                        sibling.Left.IsBlack Then
                            sibling.IsBlack = False
                            sibling.Right.IsBlack = True
                            RotateLeft(sibling)
                            sibling = sibling.Parent
                        End If

                        ' step 5
                        sibling.IsBlack = parent.IsBlack
                        ' Step 5: sibling takes parent's color, parent turns black and the
                        ' rotation toward child puts it on child's path, adding the missing black;
                        ' the far nephew turns black to replace the black sibling lost from its
                        ' path.
                        parent.IsBlack = True
                        If child Is parent.Left Then
                            RotateLeft(parent)
                            sibling.Right.IsBlack = True
                        Else
                            RotateRight(parent)
                            sibling.Left.IsBlack = True
                        End If
                    End If
                Finally
                    ' Clean the node
                    node.Left = Nothing
                    ' Clearing node's own links does not touch its former neighbours, since the
                    ' setters only change the assigned child's parent, and the neighbours were
                    ' relinked above.
                    node.Right = Nothing
                    node.ResetParent()
                    ' Swap moved the node and not its value, so node.Value is still the deleted
                    ' value and this removes the right dictionary key.
                    _nodes.Remove(node.Value)
                End Try
            End Using
        End Sub

        ''' <summary>
        ''' Returns Nothing both for the root and for a child of the root.
        ''' </summary>
        Protected Shared Function GetGrandParent(ByVal node As Node) As Node
            Dim parent As Node = node.Parent
            If parent Is Nothing Then
                Return Nothing
            Else
                Return parent.Parent
            End If
        End Function

        ''' <summary>
        ''' Counts nodes on the longest root-to-leaf path without recursion; example: a root with
        ''' one left child reaches depth 1, then 2, then two markers bring it back to 0 and 2 is
        ''' returned, while an empty tree returns 0.
        ''' </summary>
        Private Shared Function GetHeight(ByVal root As Node) As Integer
            If root Is Nothing Then
                Return 0
            End If

            Dim max_depth As Integer = 0
            Dim depth As Integer = 0
            Dim nodes As New Stack(Of Node)

            nodes.Push(root)

            Do While nodes.Count > 0
                Dim n As Node = nodes.Pop

                If n Is Nothing Then
                    depth -= 1
                Else
                    depth += 1
                    max_depth = Math.Max(max_depth, depth)

                    ' A Nothing marker pushed before the children is popped only after both
                    ' subtrees are done, and popping it leaves this node's level.
                    nodes.Push(Nothing)

                    If n.Right IsNot Nothing Then
                        nodes.Push(n.Right)
                    End If

                    If n.Left IsNot Nothing Then
                        nodes.Push(n.Left)
                    End If
                End If
            Loop

            Return max_depth
        End Function

        ''' <summary>
        ''' Follows right links to the largest node in node's subtree; Nothing in gives Nothing out.
        ''' </summary>
        Protected Shared Function GetLocalMaximum(ByVal node As Node) As Node
            If node Is Nothing Then Return Nothing

            Do
                Dim right_child As Node = node.Right
                If right_child Is Nothing Then
                    Return node
                Else
                    node = right_child
                End If
            Loop
        End Function

        ''' <summary>
        ''' Follows left links to the smallest node in node's subtree, which DeleteCore uses as the
        ''' in-order successor of a right child's parent.
        ''' </summary>
        Protected Shared Function GetLocalMinimum(ByVal node As Node) As Node
            If node Is Nothing Then Return Nothing

            Do
                Dim left_child As Node = node.Left
                If left_child Is Nothing Then
                    Return node
                Else
                    node = left_child
                End If
            Loop
        End Function

        ''' <summary>
        ''' Gives a node the temporary black nil children that the delete steps read, where it has none.
        ''' </summary>
        Private Shared Sub AddNilChildren(ByVal node As Node, ByVal nilNodes As NILNodeCollection)
            ' Nil nodes made here are recorded in nilNodes so Dispose can unlink them when the
            ' delete ends.
            If node.Left Is Nothing Then
                node.Left = nilNodes.CreateNILNode()
            End If

            If node.Right Is Nothing Then
                node.Right = nilNodes.CreateNILNode()
            End If
        End Sub

        ''' <summary>
        ''' Returns the other child of node's parent, which may be Nothing, and Nothing for the
        ''' root.
        ''' </summary>
        Protected Shared Function GetSibling(ByVal node As Node) As Node
            Dim parent As Node = node.Parent
            If parent Is Nothing Then
                Return Nothing
            Else
                Return If(parent.Left Is node, parent.Right, parent.Left)
            End If
        End Function

        Protected Shared Function GetUncle(ByVal node As Node) As Node
            Dim grand_parent As Node = GetGrandParent(node)

            If grand_parent Is Nothing Then
                Return Nothing
            Else
                Return GetUncleCore(node, grand_parent)
            End If
        End Function

        ''' <summary>
        ''' grandParent must be node's grandparent; whichever of its children is not node's parent
        ''' by reference is returned, so the result is Right whenever node.Parent is the left child.
        ''' </summary>
        Protected Shared Function GetUncleCore(ByVal node As Node, _
                                               ByVal grandParent As Node) As Node
            If grandParent.Left IsNot node.Parent Then
                Return grandParent.Left
            Else
                Return grandParent.Right
            End If
        End Function

        ''' <summary>
        ''' Get the height of the root node.
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public ReadOnly Property Height() As Integer
            Get
                ' Counted in nodes, so a one-node tree has height 1.
                Return GetHeight(_root)
            End Get
        End Property

        ''' <summary>
        ''' A value already in the dictionary is not inserted again; the existing node is returned,
        ''' so callers always get the node that holds value.
        ''' </summary>
        Public Overridable Function Insert(ByVal value As T) As Node
            Dim target_node As Node = Nothing
            If _nodes.TryGetValue(value, target_node) Then
                Return target_node
            End If

            ' don't insert a duplicated item if there already having one stored in the tree
            Dim new_parent As Node
            ' A new Node starts red because IsBlack defaults to False; only a new root is painted
            ' black at once.
            target_node = New Node(Me, value)

            If _root Is Nothing Then
                _root = target_node
                target_node.IsBlack = True
            Else
                ' Find the right parent for item.
                new_parent = _root

                Dim insertAsLeftChild As Boolean

                Do
                    Dim left_child As Node = new_parent.Left
                    Dim right_child As Node = new_parent.Right

                    Dim comp_result As Integer = _comparer.Compare(value, new_parent.Value)

                    ' Smaller values go left; a value the comparer calls equal goes left only if
                    ' the left subtree is empty or its largest node is black, otherwise right, so
                    ' an equal value meets a red left maximum and goes right.
                    If comp_result < 0 OrElse (comp_result = 0 AndAlso _
                    (left_child Is Nothing OrElse _
                    GetLocalMaximum(left_child).IsBlack)) Then
                        If left_child Is Nothing Then
                            insertAsLeftChild = True
                            Exit Do
                        Else
                            new_parent = left_child
                        End If
                    Else
                        If right_child Is Nothing Then
                            insertAsLeftChild = False
                            Exit Do
                        Else
                            new_parent = right_child
                        End If
                    End If
                Loop

                ' Then follow the proper insertion procedure.
                InsertCore(target_node, new_parent, insertAsLeftChild)
            End If

            ' Registering only after linking keeps the dictionary from holding an unlinked node if
            ' the comparer throws during the descent.
            _nodes(value) = target_node

            Return target_node
        End Function

        ''' <summary>
        ''' Attaches the red child and fixes a red parent: recolors while the uncle is red, then one
        ''' or two rotations end the repair.
        ''' </summary>
        Private Sub InsertCore(ByVal child As Node, _
                               ByVal parent As Node, _
                               ByVal asLeftChild As Boolean)
            If asLeftChild Then
                parent.Left = child
            Else
                parent.Right = child
            End If

            Dim grand_parent As Node
            Dim uncle As Node
            Do
                ' To find the location of child does not cause to the violation of property.
                If parent Is Nothing Then
                    ' The repair climbed past the root: the top node becomes root and is painted
                    ' black, which adds one black to every path equally.
                    _root = child
                    child.IsBlack = True
                    child.ResetParent()
                    Exit Sub
                ElseIf parent.IsBlack Then
                    ' A black parent means there is no red-red pair, so nothing else needs
                    ' changing.
                    Exit Sub
                End If

                ' Do we violate property 4?
                grand_parent = parent.Parent
                ' Parent is red here, so in a valid tree it is not the root and grand_parent is
                ' non-null.
                uncle = GetUncleCore(child, grand_parent)

                If uncle IsNot Nothing AndAlso Not uncle.IsBlack Then
                    ' Red uncle: moving grandparent's black down to both children keeps black
                    ' heights, but grandparent may now clash with its own red parent, so the loop
                    ' repeats two levels up.
                    uncle.IsBlack = True
                    parent.IsBlack = True
                    grand_parent.IsBlack = False

                    child = grand_parent
                    parent = child.Parent
                Else
                    Exit Do
                End If
            Loop

            ' Right rotation then left rotation.
            If child Is parent.Right AndAlso parent Is grand_parent.Left Then
                ' Inner grandchild: rotating at parent turns the zig-zag into a straight line; the
                ' former parent becomes the lower node and grand_parent.Left is the former child.
                RotateLeft(parent)
                child = parent
                parent = grand_parent.Left
            ElseIf child Is parent.Left AndAlso parent Is grand_parent.Right Then
                RotateRight(parent)
                child = parent
                parent = grand_parent.Right
            End If

            ' Outer case: rotating grandparent away from the red pair, then painting the raised
            ' parent black and the old grandparent red, keeps every path's black count.
            If child Is parent.Left AndAlso parent Is grand_parent.Left Then
                RotateRight(grand_parent)
            Else
                RotateLeft(grand_parent)
            End If

            parent.IsBlack = True
            grand_parent.IsBlack = False
        End Sub

        ''' <summary>
        ''' Get the root node of the current balanced binary tree.
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public ReadOnly Property Root() As Node
            Get
                Return _root
            End Get
        End Property

        ''' <summary>
        ''' Lifts node's right child into node's place and does nothing if either is Nothing; parent
        ''' is read before relinking because right_child.Left = node changes node.Parent.
        ''' </summary>
        Protected Sub RotateLeft(ByVal node As Node)
            Dim right_child As Node = node?.Right
            Dim parent As Node = node?.Parent
            Dim temp As Node

            If right_child IsNot Nothing Then
                ' We know that at this moment is not null, because if so, no rotation will be
                ' performed.

                temp = right_child.Left
                node.Right = temp
                right_child.Left = node

                If parent Is Nothing Then
                    _root = right_child
                    ' Setters never clear a parent link, so the new root's stale parent must be
                    ' reset by hand.
                    right_child.ResetParent()
                ElseIf parent.Left Is node Then
                    parent.Left = right_child
                Else
                    parent.Right = right_child
                End If
            End If
        End Sub

        ''' <summary>
        ''' Mirror of RotateLeft: lifts the left child into node's place, reading parent before the
        ''' links change.
        ''' </summary>
        Protected Sub RotateRight(ByVal node As Node)
            Dim left_child As Node = node?.Left
            Dim parent As Node = node?.Parent
            Dim temp As Node

            If left_child IsNot Nothing Then
                ' We know that at this moment is not null.

                temp = left_child.Right
                node.Left = temp
                left_child.Right = node

                If parent Is Nothing Then
                    _root = left_child
                    left_child.ResetParent()
                ElseIf parent.Left Is node Then
                    parent.Left = left_child
                Else
                    parent.Right = left_child
                End If
            End If
        End Sub


        ''' <summary>
        ''' Swap two nodes.
        ''' </summary>
        ''' <param name="ancestor">Must be the ancestor of 'descendant'.</param>
        ''' <param name="descendant">Must be the descendant of 'ancestor'.</param>
        ''' <remarks></remarks>
        Protected Sub Swap(ByVal ancestor As Node, _
                           ByVal descendant As Node)
            ' descendant always has a parent, and which side it hangs on is read before any link
            ' changes.
            Dim ancestor_parent As Node = ancestor.Parent
            Dim descendant_parent As Node = descendant.Parent
            Dim descendant_IsLeftChild As Boolean = descendant_parent.Left Is descendant
            Dim temp_node As Node

            ' Swap the color status first.
            Dim temp_bool As Boolean = descendant.IsBlack
            ' Colors are swapped along with the positions so each position in the tree keeps its
            ' color and the red-black rules still hold.
            descendant.IsBlack = ancestor.IsBlack
            ancestor.IsBlack = temp_bool


            ' Swap the left child.
            temp_node = ancestor.Left
            ancestor.Left = descendant.Left
            ' If descendant is ancestor's direct child, that link must point back to ancestor
            ' instead of to itself.
            descendant.Left = If(temp_node Is descendant, ancestor, temp_node)

            ' Swap the right child.
            temp_node = ancestor.Right
            ancestor.Right = descendant.Right
            descendant.Right = If(temp_node Is descendant, ancestor, temp_node)

            ' set descendant to the new root, if necessary.
            If ancestor_parent Is Nothing Then
                _root = descendant
                descendant.ResetParent()
            ElseIf ancestor_parent.Left Is ancestor Then
                ancestor_parent.Left = descendant
            Else
                ancestor_parent.Right = descendant
            End If

            ' set parents.
            ancestor_parent = If(descendant_parent Is ancestor, descendant, descendant_parent)
            If descendant_IsLeftChild Then
                ancestor_parent.Left = ancestor
            Else
                ancestor_parent.Right = ancestor
            End If
        End Sub

        ''' <summary>
        ''' Holds the black nil nodes made during one delete, at most five.
        ''' </summary>
        Private Class NILNodeCollection
            Implements IDisposable

            Private _nodes As List(Of Node)
            Private _tree As BalancedTree(Of T)

            Public Sub New(ByVal tree As BalancedTree(Of T))
                _nodes = New List(Of Node)(3)
                _tree = tree
            End Sub

            Public Function CreateNILNode() As Node
                ' Nil placeholders hold the default value of T and are never added to the tree's
                ' dictionary.
                Dim n As Node = New Node(_tree, Nothing) With {.IsBlack = True}
                _nodes.Add(n)

                Return n
            End Function

            ''' <summary>
            ''' Each nil node is unlinked from whichever side of its parent holds it; one with no
            ''' parent sets the tree's root to Nothing.
            ''' </summary>
            Public Sub Dispose() Implements IDisposable.Dispose
                For i As Integer = 0 To _nodes.Count - 1
                    Dim n As Node = _nodes(i)
                    Dim p As Node = n.Parent

                    If p Is Nothing Then
                        _tree._root = Nothing
                    ElseIf p.Left Is n Then
                        p.Left = Nothing
                    ElseIf p.Right Is n Then
                        p.Right = Nothing
                    End If
                Next
            End Sub
        End Class

        Public NotInheritable Class Node

            Private _IsBlack As Boolean
            Private _left As Node
            Private _parent As Node
            Private _right As Node
            ''' <summary>
            ''' Tree lets a node reach its tree's root and Delete; Value is read-only, which keeps
            ''' the dictionary key of a node stable.
            ''' </summary>
            Public ReadOnly Tree As BalancedTree(Of T)
            Public ReadOnly Value As T

            Public Sub New(ByVal tree As BalancedTree(Of T), _
                           ByVal value As T)
                Me.Tree = tree
                Me.Value = value
            End Sub

            ''' <summary>
            ''' Get the absolute maximum value item in the tree.
            ''' </summary>
            ''' <value></value>
            ''' <returns></returns>
            ''' <remarks></remarks>
            Public ReadOnly Property AbsoluteMaximum() As T
                Get
                    ' An empty tree returns the default of T.
                    If Tree._root IsNot Nothing Then
                        Return Me.AbsoluteMaximumNode.Value
                    Else
                        Return Nothing
                    End If
                End Get
            End Property

            ''' <summary>
            ''' Get the absolute maximum value node in the tree.
            ''' </summary>
            ''' <value></value>
            ''' <returns></returns>
            ''' <remarks></remarks>
            Public ReadOnly Property AbsoluteMaximumNode() As Node
                Get
                    ' Gives the same node from any node of the tree, since it walks from the
                    ' tree's root rather than from this node.
                    Return GetLocalMaximum(Tree._root)
                End Get
            End Property

            ''' <summary>
            ''' Get the absolute minimum value item in the tree.
            ''' </summary>
            ''' <value></value>
            ''' <returns></returns>
            ''' <remarks></remarks>
            Public ReadOnly Property AbsoluteMinimum() As T
                Get
                    If Tree._root IsNot Nothing Then
                        Return Me.AbsoluteMinimumNode.Value
                    Else
                        Return Nothing
                    End If
                End Get
            End Property

            ''' <summary>
            ''' Get the absolute minimum value node in the tree.
            ''' </summary>
            ''' <value></value>
            ''' <returns></returns>
            ''' <remarks></remarks>
            Public ReadOnly Property AbsoluteMinimumNode() As Node
                Get
                    Return GetLocalMinimum(Tree._root)
                End Get
            End Property

            Public Sub Delete()
                ' Tree.Delete checks that this instance is still registered for Value, so a second
                ' call does nothing.
                Me.Tree.Delete(Me)
            End Sub

            Public Function GetHeight() As Integer
                Return BalancedTree(Of T).GetHeight(Me)
            End Function

            ''' <summary>
            ''' Friend, so code outside the assembly cannot read or change colors and break the
            ''' balance.
            ''' </summary>
            Friend Property IsBlack() As Boolean
                Get
                    Return _IsBlack
                End Get
                Set(ByVal value As Boolean)
                    _IsBlack = value
                End Set
            End Property

            Public ReadOnly Property IsRoot() As Boolean
                Get
                    Return ReferenceEquals(Tree._root, Me)
                End Get
            End Property

            Public Property Left() As Node
                Get
                    Return _left
                End Get
                Friend Set(ByVal value As Node)
                    ' Sets the new child's parent but leaves any displaced child's parent
                    ' unchanged; callers relink or call ResetParent themselves.
                    _left = value
                    If value IsNot Nothing Then value._parent = Me
                End Set
            End Property

            ''' <summary>
            ''' Get the maximum value item that is not greater than value item in the 
            ''' current node tree.
            ''' </summary>
            ''' <value></value>
            ''' <returns></returns>
            ''' <remarks></remarks>
            Public ReadOnly Property LocalMaximum() As T
                Get
                    ' Walks right links from this node, so this is the largest value in this
                    ' node's subtree, never below Value by the comparer.
                    Return Me.LocalMaximumNode.Value
                End Get
            End Property

            ''' <summary>
            ''' Get the maximum value node that is not greater than the current node in the
            ''' current node tree.
            ''' </summary>
            ''' <value></value>
            ''' <returns></returns>
            ''' <remarks></remarks>
            Public ReadOnly Property LocalMaximumNode() As Node
                Get
                    Return GetLocalMaximum(Me)
                End Get
            End Property

            ''' <summary>
            ''' Get the minimum value item that is not less than value item in the
            ''' current node tree.
            ''' </summary>
            ''' <value></value>
            ''' <returns></returns>
            ''' <remarks></remarks>
            Public ReadOnly Property LocalMinimum() As T
                Get
                    ' Walks left links from this node, so this is the smallest value in this
                    ' node's subtree.
                    Return Me.LocalMinimumNode.Value
                End Get
            End Property

            ''' <summary>
            ''' Get the minimum value node that is not less than the current node in the
            ''' current node tree.
            ''' </summary>
            ''' <value></value>
            ''' <returns></returns>
            ''' <remarks></remarks>
            Public ReadOnly Property LocalMinimumNode() As Node
                Get
                    Return GetLocalMinimum(Me)
                End Get
            End Property

            Public ReadOnly Property Parent() As Node
                Get
                    Return _parent
                End Get
            End Property

            ''' <summary>
            ''' The only way to clear a parent link, since the child setters only ever set one.
            ''' </summary>
            Friend Sub ResetParent()
                _parent = Nothing
            End Sub

            Public Property Right() As Node
                Get
                    Return _right
                End Get
                Friend Set(ByVal value As Node)
                    ' Like Left, this sets only the new child's parent and leaves a displaced
                    ' child's parent as it was.
                    _right = value
                    If value IsNot Nothing Then value._parent = Me
                End Set
            End Property

            Public Overrides Function ToString() As String
                Return String.Format("IsBlack: {0}; Value: {1}", IsBlack, If(Value IsNot Nothing, Value.ToString(), "[Not set]"))
            End Function
        End Class

        ''' <summary>
        ''' Get a set of values by binary order.
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Iterator Function GetBinaryOrderedItems() As IEnumerable(Of ObroFen.Common.Generic.Nullable(Of T))
            ' ToArray enumerates through GetItems, so nodes is sorted ascending.
            Dim nodes() As T = Me.ToArray()
            Dim tasks As New Queue(Of Tuple(Of Integer, Integer))
            Dim null_count As Integer = 0
            tasks.Enqueue(New Tuple(Of Integer, Integer)(0, nodes.Length - 1))

            Dim min As Integer
            Dim max As Integer
            Do While tasks.Count > 0
                Dim p As Tuple(Of Integer, Integer) = tasks.Dequeue
                min = p.Item1
                max = p.Item2

                ' Empty ranges are counted, not yielded, and flushed as DBNull.Value only before
                ' the next real item, so trailing empty slots are dropped and an empty tree yields
                ' nothing.
                If min > max Then
                    null_count += 1
                    Continue Do
                End If

                ' Upper middle of the range, so (0, 3) gives 2; with five sorted items a to e the
                ' output is c, b, e, a, DBNull, d, where DBNull marks b's empty right slot.
                Dim i As Integer = (min + max + 1) \ 2

                Do While null_count > 0
                    null_count -= 1
                    Yield DBNull.Value
                Loop

                Yield nodes(i)

                ' The left range is queued before the right one, so each level comes out left to
                ' right.
                tasks.Enqueue(New Tuple(Of Integer, Integer)(min, i - 1))
                tasks.Enqueue(New Tuple(Of Integer, Integer)(i + 1, max))
            Loop
        End Function

        ''' <summary>
        ''' Get all values stored in the current collection.
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Protected Overridable Iterator Function GetItems() As IEnumerable(Of T)
            ' In-order walk with a non-generic Stack holding both nodes still to expand and values
            ' ready to yield.
            If _root Is Nothing Then Return

            ' In-order traversal, see wiki:
            ' http://en.wikipedia.org/wiki/Tree_traversal
            ' Using stack for loop.
            Dim nodes As New Stack
            nodes.Push(_root)

            Dim current_node As Node = Nothing
            Do While nodes.Count > 0
                Dim e As Object = nodes.Pop

                If TypeOf e Is Node Then
                    Dim n As Node = CType(e, Node)
                    Dim leftChild As Node = n.Left
                    current_node = n.Right

                    ' No left subtree: the value is due now, followed by the right subtree.
                    If leftChild Is Nothing Then
                        Yield n.Value
                        If current_node IsNot Nothing Then
                            nodes.Push(current_node)
                        End If
                    Else
                        If current_node Is Nothing Then
                            nodes.Push(n.Value)
                            nodes.Push(leftChild)
                        Else
                            ' Pushed in reverse so the left subtree is popped first, then the
                            ' value, then the right subtree.
                            nodes.Push(current_node)
                            nodes.Push(n.Value)
                            nodes.Push(leftChild)
                        End If
                    End If

                    n = Nothing
                Else
                    ' A popped non-Node entry is a value whose left subtree has already been
                    ' yielded.
                    Yield CType(e, T)
                End If
            Loop
        End Function
    End Class

End Namespace
