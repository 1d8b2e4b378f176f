Option Strict On
Option Explicit On
Namespace Collections.Generic

    Partial Public MustInherit Class MappedList(Of TKey, TValue)

        ''' <summary>
        ''' Gives the key under which an item is mapped.
        ''' </summary>
        Protected MustOverride Function GetKey(ByVal value As TValue) As TKey

    End Class

End Namespace
