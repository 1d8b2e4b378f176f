' Static helpers for flattening, measuring and pruning trees. One GetAllItems flattens any tree
' through a child-selector delegate. The others rely on IHierarchicalItem: they climb Parent links
' to a root with GetRootItem and then expand that root depth-first through the GetAllChildren
' pair. GetLevel and LevelComparer measure depth the same way, by counting Parent links, and the
' Remove pair searches from the top down for a matching item at any depth. Every traversal is
' recursive, so the data must not contain cycles.
Namespace Core.Collections

    Public Class HierarchicalCollection

        Public Shared Function GetAllItems(Of T)(collection As IEnumerable(Of T), childSelector As Func(Of T, IEnumerable(Of T))) As IList(Of T)

            Dim result As New List(Of T)

            If collection IsNot Nothing Then
                ' This is a depth-first pre-order walk, in which each item comes before its
                ' descendants. For A with children B and C, and D under B, the result is A, B, D,
                ' C. When childSelector returns Nothing, that branch ends because the null check
                ' above yields an empty list.
                For Each item In collection
                    result.Add(item)
                    result.AddRange(GetAllItems(childSelector(item), childSelector))
                Next
            End If

            Return result
        End Function

        Public Shared Function GetAllItems(Of T As IHierarchicalItem(Of T))(collection As IEnumerable(Of T)) As IList(Of T)

            Dim result As New List(Of T)
            If collection IsNot Nothing Then
                For Each item As T In collection
                    ' A root contributes its own subtree. A non-root is replaced by its root's
                    ' whole subtree, so passing a single leaf yields its entire tree. Only the
                    ' non-root branch checks Contains, so for the input B, A, where B is a child
                    ' of A, A's tree is added twice.
                    If item.Parent Is Nothing Then
                        result.AddRange(GetAllChildren(item))
                    Else
                        Dim rootItem As T = GetRootItem(item)
                        If Not result.Contains(rootItem) Then
                            result.AddRange(GetAllChildren(rootItem))
                        End If
                    End If
                Next
            End If
            Return result
        End Function

        Public Shared Function GetAllChildren(Of T As IHierarchicalItem(Of T))(items As IEnumerable(Of T)) As IList(Of T)

            Dim result As New List(Of T)

            If items IsNot Nothing Then
                For Each item As T In items
                    result.AddRange(GetAllChildren(item))
                Next
            End If

            Return result
        End Function

        Private Shared Function GetAllChildren(Of T As IHierarchicalItem(Of T))(item As T) As IList(Of T)

            ' The item comes first, followed by the subtrees of its children in order. When
            ' Children is Nothing, the ?.Count comparison gives Nothing, which If treats as False.
            Dim result = New List(Of T)({item})
            If item.Children?.Count > 0 Then
                result.AddRange(GetAllChildren(item.Children))
            End If

            Return result
        End Function

        Public Shared Function GetAllItems(Of T As IHierarchicalItem(Of T))(collection As IEnumerable(Of T), comparer As Comparer(Of T)) As IList(Of T)
            ' List.Sort is not stable. Items that compare equal, such as all items on one level
            ' under LevelComparer, may change their relative order.
            Dim result As List(Of T) = GetAllItems(collection)
            result.Sort(comparer)
            Return result
        End Function

        Public Shared Function GetLevel(Of T As IHierarchicalItem(Of T))(item As T) As Integer
            Return GetLevel(item, 0)
        End Function

        Private Shared Function GetLevel(Of T As IHierarchicalItem(Of T))(item As T, currentLevel As Integer) As Integer
            ' Each Parent link adds one: a root is level 0 and its grandchild is level 2. Nothing
            ' also counts as level 0.
            If (item Is Nothing) OrElse (item.Parent Is Nothing) Then
                Return currentLevel
            End If
            Return GetLevel(Of T)(item.Parent, currentLevel + 1)
        End Function

        Public Overloads Shared Function Remove(Of T)(collection As ICollection(Of T), items As IEnumerable(Of T), childSelector As Func(Of T, ICollection(Of T))) As Boolean

            Dim result As Boolean
            ' Items are tried from last to first. The result is True if at least one of them was
            ' removed anywhere in the tree.
            For i As Integer = items.Count - 1 To 0 Step -1
                Dim item = items(i)
                If Remove(collection, item, childSelector) Then
                    result = True
                End If
            Next
            Return result
        End Function

        Public Overloads Shared Function Remove(Of T)(collection As ICollection(Of T), item As T, childSelector As Func(Of T, ICollection(Of T))) As Boolean

            ' A match directly in this collection is removed first. Only when there is none does
            ' the search descend into the children of the entries, last to first, and it stops at
            ' the first removal. So each call removes at most one occurrence.
            If Not collection.Remove(item) Then
                For i As Integer = collection.Count - 1 To 0 Step -1
                    Dim children = childSelector(collection(i))
                    If children IsNot Nothing AndAlso Remove(children, item, childSelector) Then
                        Return True
                    End If
                Next
            Else
                Return True
            End If

            Return False
        End Function

        Public Shared Function GetRootItem(Of T As IHierarchicalItem(Of T))(item As T) As T
            If item Is Nothing Then
                Return Nothing
            ElseIf item.Parent Is Nothing Then
                Return item
            End If
            Return GetRootItem(item.Parent)
        End Function

        Public Class LevelComparer(Of T As IHierarchicalItem(Of T))
            Inherits Comparer(Of T)

            Public Overrides Function Compare(x As T, y As T) As Integer
                Dim level1 = GetLevel(x)
                ' Only depth is compared, so shallower items sort first and items on the same
                ' level compare equal.
                Dim level2 = GetLevel(y)
                Return level1.CompareTo(level2)
            End Function
        End Class

    End Class

End Namespace
