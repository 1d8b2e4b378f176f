Namespace Collections.Generic

Partial Public MustInherit Class Tree(Of TBranchKey, TLeafKey, TLeafValue, TDerived As [Tree](Of TBranchKey, TLeafKey, TLeafValue, TDerived))

    ''' <summary>
    ''' The child tree under key, created where it is missing (as Branch(key) with a branch factory).
    ''' </summary>
    Public Function Node(key As TBranchKey) As TDerived
        Return Branch(key)
    End Function

    ''' <summary>
    ''' The tree at the path of keys (as Branch).
    ''' </summary>
    Default Public Property Item(key As TBranchKey, ParamArray keys() As TBranchKey) As TDerived
        Get
            Return Branch(ToPath(key, keys))
        End Get
        Set(value As TDerived)
            Branch(ToPath(key, keys)) = value
        End Set
    End Property

    Private Shared Function ToPath(key As TBranchKey, keys() As TBranchKey) As TBranchKey()
        Dim path(If(keys Is Nothing, 0, keys.Length)) As TBranchKey
        path(0) = key
        If keys IsNot Nothing Then Array.Copy(keys, 0, path, 1, keys.Length)
        Return path
    End Function

    Default Public ReadOnly Property Item(keys() As TBranchKey) As TDerived
        Get
            Return Branch(keys)
        End Get
    End Property

End Class

End Namespace

Namespace Collections.Generic

    Partial Public NotInheritable Class Tree(Of TKey, TValue)

        ''' <summary>
        ''' The child tree at the path of keys (as Child).
        ''' </summary>
        Default Public Property Item(key As TKey, ParamArray keys() As TKey) As Tree(Of TKey, TValue)
            Get
                Return Child(ToPath(key, keys))
            End Get
            Set(value As Tree(Of TKey, TValue))
                Child(ToPath(key, keys)) = value
            End Set
        End Property

        Default Public Property Item(keys() As TKey) As Tree(Of TKey, TValue)
            Get
                Return Child(keys)
            End Get
            Set(value As Tree(Of TKey, TValue))
                Child(keys) = value
            End Set
        End Property

        Private Shared Function ToPath(key As TKey, keys() As TKey) As TKey()
            Dim path(If(keys Is Nothing, 0, keys.Length)) As TKey
            path(0) = key
            If keys IsNot Nothing Then Array.Copy(keys, 0, path, 1, keys.Length)
            Return path
        End Function

    End Class

End Namespace
