Namespace Collections.Generic
    Partial Public Class SortedList(Of TKey, TValue)

        ''' <summary>
        ''' Orders by comparer, with a new LinkedList(Of TValue) as the list of each group.
        ''' </summary>
        Public Sub New(fnGetKey As Func(Of TValue, TKey), comparer As System.Collections.Generic.IComparer(Of TKey), Optional mode As enumSortedListMode = enumSortedListMode.sort, Optional unique As Boolean = False)
            MyBase.New(fnGetKey, Function() New LinkedList(Of TValue)(), comparer, mode, unique)
        End Sub

    End Class
End Namespace
