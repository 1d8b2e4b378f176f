Namespace Collections.Generic

    ''' <summary>
    ''' Values kept per key until they are rolled out; a key without a value rolls out the default
    ''' value given at construction.
    ''' </summary>
    Public Class Pool(Of TKey, TValue)

        Private ReadOnly _items As New Dictionary(Of TKey, TValue)
        Private ReadOnly _defaultValue As TValue

        Public Sub New(ByVal defaultValue As TValue)
            _defaultValue = defaultValue
        End Sub

        ''' <summary>
        ''' Removes the value kept for key and returns it, or the default value when there is none.
        ''' </summary>
        Public Function RollOut(ByVal key As TKey) As TValue
            SyncLock _items
                Dim value As TValue = Nothing
                If key IsNot Nothing AndAlso _items.TryGetValue(key, value) Then
                    _items.Remove(key)
                    Return value
                End If
                Return _defaultValue
            End SyncLock
        End Function

    End Class

End Namespace
