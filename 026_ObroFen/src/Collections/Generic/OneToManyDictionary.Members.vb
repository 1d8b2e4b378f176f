Namespace Collections.Generic

    Partial Public Class OneToManyDictionary(Of TKey, TValue)

        ''' <summary>
        ''' True where key and item are paired (as Contains).
        ''' </summary>
        Public Overloads ReadOnly Property Item(key As TKey, pairedItem As TValue) As Boolean
            Get
                Return Contains(key, pairedItem)
            End Get
        End Property

        ''' <summary>
        ''' The one key of item (as Key).
        ''' </summary>
        Public Overloads ReadOnly Property Item(pairedItem As TValue) As TKey
            Get
                Return Key(pairedItem)
            End Get
        End Property

    End Class

End Namespace
