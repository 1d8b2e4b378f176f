Namespace Collections.Generic

    ''' <summary>
    ''' A plain keyed map.
    ''' </summary>
    Public Class SimpleDictionary(Of TKey, TValue)
        Inherits Dictionary(Of TKey, TValue)
    End Class

End Namespace
