Imports System.Collections.ObjectModel
Imports System.Collections.Generic
Imports MELVANIA.Collections.ExistsExtensions
Imports System.Runtime.CompilerServices

Namespace Core.Collections

    ''' <summary>
    ''' Extension helpers for sequences; most of them treat a null sequence as empty rather than
    ''' failing.
    ''' </summary>
    Public Module IEnumerableExtensions

        ''' <summary>
        ''' Same pre-order as HierarchicalCollection.GetAllItems. Null input gives an empty
        ''' sequence. The result is fully built before it is returned.
        ''' </summary>
        <Extension>
        Public Function Traverse(Of T)(ByVal items As IEnumerable(Of T), childSelector As Func(Of T, IEnumerable(Of T))) As IEnumerable(Of T)
            If items Is Nothing Then
                Return Enumerable.Empty(Of T)
            Else
                ' The list is filled eagerly, so the returned result does not change if the source
                ' or child sequences change later.
                Dim result As New Collection(Of T)
                Traverse(items, childSelector, DirectCast(result, ICollection(Of T)))
                Return result
            End If
        End Function

        <Extension()>
        Friend Sub Traverse(Of T)(ByVal items As IEnumerable(Of T), childSelector As Func(Of T, IEnumerable(Of T)), result As ICollection(Of T))
            If items IsNot Nothing Then
                For Each item In items
                    result.Add(item)
                    ' childSelector may return Nothing for leaves; the recursion then adds
                    ' nothing.
                    Traverse(childSelector.Invoke(item), childSelector, result)
                Next
            End If
        End Sub

        ''' <summary>
        ''' Forwards to IEnumerableExistsExtensions.Exists, so that method decides how a null
        ''' sequence or predicate is handled.
        ''' </summary>
        <Extension()>
        Public Function Exists(Of T)(items As IEnumerable(Of T), predicate As Func(Of T, Boolean)) As Boolean
            Return IEnumerableExistsExtensions.Exists(items, predicate)
        End Function

        <Extension()>
        Public Function IsNullOrEmpty(Of T)(items As IEnumerable(Of T)) As Boolean
            ' Null and empty both count as empty.
            Return Not If(items IsNot Nothing, items.Any, False)
        End Function

        ''' <summary>
        ''' Returns the position of the first element that matches the predicate, scanning from
        ''' index 0. For {5, 8, 8} with x = 8 it gives 1. No match, or a null sequence, gives -1.
        ''' </summary>
        <Extension()>
        Public Function IndexOf(Of t)(items As IEnumerable(Of t), predicate As Predicate(Of t)) As Integer
            If items IsNot Nothing Then
                For i = 0 To items.Count - 1
                    If predicate(items(i)) Then
                        Return i
                    End If
                Next
            End If

            Return -1
        End Function

        ''' <summary>
        ''' Equals is called on the sought item rather than on the elements, so null elements in the
        ''' sequence are compared without being dereferenced.
        ''' </summary>
        <Extension()>
        Public Function IndexOf(Of t As IEquatable(Of t))(items As IEnumerable(Of t), item As t) As Integer

            ' A null item never matches, so Equals is never called on it.
            If item Is Nothing Then Return -1

            If items IsNot Nothing Then
                For i = 0 To items.Count - 1
                    If item.Equals(items(i)) Then
                        Return i
                    End If
                Next
            End If

            Return -1
        End Function

        ''' <summary>
        ''' Returns the first element x for which comparer.Equals(x, item) holds, or the default
        ''' value of T if there is none.
        ''' </summary>
        <Obsolete("2022-08-15 jdo Use MELVANIA.Collections.FirstOrDefaultExtensions instead!")>
        <Extension>
        Public Function FirstOrDefault(Of T)(items As IEnumerable(Of T), item As T, comparer As IEqualityComparer(Of T)) As T
            Return items.FirstOrDefault(Function(x) comparer.Equals(x, item))
        End Function

    End Module

End Namespace
