' Extension methods over sequences for flattening nested sequences, cutting a sequence into
' fixed-size chunks, and searching with a caller-supplied IEqualityComparer, optionally after
' projecting each element to a comparison key. Each Exists and FirstOrDefault overload builds a
' predicate and hands it to a predicate search. The comparer therefore receives the element, or
' its projection, first and the searched item second. That order matters for asymmetric comparers
' such as prefix or suffix matching.
Imports System.Runtime.CompilerServices
Imports System.Collections
Imports System.Collections.Generic

Namespace Collections
Public Module IEnumerableExtensions


    ''' <summary>
    ''' Flattens eagerly: every inner sequence is copied into one list in order, so later changes to
    ''' the sources are not reflected.
    ''' </summary>
    <Extension()>
    Public Function Concat(Of T)(items As IEnumerable(Of IEnumerable(Of T))) As IEnumerable(Of T)
        Dim result As New List(Of T)
        For Each item In items
            result.AddRange(item)
        Next

        Return result.AsEnumerable
    End Function

    <Extension()>
    Public Function Split(Of T)(items As IEnumerable(Of T),
                                chunkSize As Int32) As IEnumerable(Of IEnumerable(Of T))
        ' Passes an identity selector, so the chunks hold the original items.
        Return items.Split(chunkSize, Function(item) item)
    End Function

    <Extension()>
    Public Function Split(Of T)(items As IEnumerable(Of T),
                                chunkSize As Int32,
                                selector As Func(Of T, T)) As IEnumerable(Of IEnumerable(Of T))
        ' Each element's chunk number is its index integer-divided by chunkSize. With 7 items and
        ' chunkSize 3 the numbers are 0,0,0,1,1,1,2, which gives chunks of 3, 3 and 1 in source
        ' order. A chunkSize of 0 throws DivideByZeroException during the ToList here.
        Dim list = items.Select(Function(item, index) New With {.GroupIndex = index \ chunkSize,
                                                                .Value = item}) _
                        .GroupBy(Function(anonymousItem) anonymousItem.GroupIndex) _
                        .Select(Function(groupResult) (From groupResultValue In groupResult
                                                       Select groupResultValue.Value).Select(selector).ToList) _
                        .ToList
        Return list
    End Function

    <Extension()>
    Public Function FirstOrDefault(Of T, TCompare)(items As IEnumerable(Of T),
                                                       item As TCompare,
                                                       compareItemCallback As Func(Of T, TCompare),
                                                       comparer As IEqualityComparer(Of TCompare)) As T
        ' Returns the first element whose projected key the comparer matches to item, or the
        ' default of T when none matches.
        Return items.FirstOrDefault(Function(x) comparer.Equals(compareItemCallback(x), item))
    End Function
End Module
End Namespace

Namespace Collections.ExistsExtensions
Public Module IEnumerableExistsExtensions

#Disable Warning IDE0079 ' Remove unnecessary suppression

    <Extension()>
    Public Function Exists(Of T)(items As IEnumerable(Of T),
                                 predicate As Func(Of T, Boolean)) As Boolean
        ' A Nothing sequence counts as having no match instead of throwing.
        If items Is Nothing Then Return False

        For Each item In items
            ' Stops at the first match, so later elements are not evaluated.
            If predicate(item) Then Return True
        Next

        Return False
    End Function

#Disable Warning CA1801 ' Remove unused parameter
    <Extension()>
    Public Function Exists(Of T)(items As IEnumerable(Of T),
                                 item As T,
                                 equalityComparer As System.Collections.Generic.IEqualityComparer(Of T)) As Boolean
        Return items.Exists(Function(x) equalityComparer.Equals(x, item))
    End Function
#Enable Warning CA1801 ' Remove unused parameter

    <Extension()>
    Public Function Exists(Of T, TCompare)(items As IEnumerable(Of T),
                                           item As TCompare,
                                           compareItemCallback As Func(Of T, TCompare),
                                           comparer As IEqualityComparer(Of TCompare)) As Boolean
        Return items.Exists(Function(x) comparer.Equals(compareItemCallback(x), item))
    End Function

#Enable Warning IDE0079 ' Remove unnecessary suppression

End Module
End Namespace

Namespace Collections.FirstOrDefaultExtensions
Public Module IFirstOrDefaultExtensions

    <Extension()>
    Public Function FirstOrDefault(Of T)(items As IEnumerable(Of T),
                                         item As T,
                                         comparer As IEqualityComparer(Of T)) As T
        Return items.FirstOrDefault(Function(x) comparer.Equals(x, item))
    End Function

    <Extension()>
    Public Function FirstOrDefault(Of T, TCompare)(items As IEnumerable(Of T),
                                                       item As TCompare,
                                                       compareItemCallback As Func(Of T, TCompare),
                                                       comparer As IEqualityComparer(Of TCompare)) As T
        Return items.FirstOrDefault(Function(x) comparer.Equals(compareItemCallback(x), item))
    End Function
End Module
End Namespace
