' Helpers that dispose the keys or values held in a dictionary before clearing it, plus a guarded
' Add that skips Nothing values.
Namespace Collections
Public Class Dictionary

    ''' <summary>
    ''' Keys are strings and are left alone; only non-null values are disposed. An exception from
    ''' Dispose ends the loop before Clear runs.
    ''' </summary>
    Public Shared Sub DisposeAndClear(Of TValue As IDisposable)(dictionary As IDictionary(Of String, TValue))

        If dictionary Is Nothing Then Exit Sub

        For Each kvp As KeyValuePair(Of String, TValue) In dictionary
            Dim value As TValue = kvp.Value
            If value Is Nothing Then Continue For

            value.Dispose()
        Next

        dictionary.Clear()
    End Sub

    Public Shared Sub DisposeAndClear(Of TKey As IDisposable, TValue As IDisposable)(dictionary As IDictionary(Of TKey, TValue))

        If dictionary Is Nothing Then Exit Sub

        For Each kvp As KeyValuePair(Of TKey, TValue) In dictionary
            Dim key As TKey = kvp.Key
            If key IsNot Nothing Then key.Dispose()

            Dim value As TValue = kvp.Value
            If value IsNot Nothing Then value.Dispose()
        Next

        dictionary.Clear()
    End Sub

    Public Shared Sub TryDisposeAndClear(dictionary As IDictionary)
        ' Uses the library-wide default for whether TryDispose rethrows.
        TryDisposeAndClear(dictionary, Core.Disposable.DefaultThrowExceptionValue)
    End Sub

    Public Shared Sub TryDisposeAndClear(dictionary As IDictionary, throwException As Boolean)
        If dictionary Is Nothing Then Exit Sub

        For Each item As Object In dictionary
            ' A Nothing item becomes an empty DictionaryEntry, so TryDispose receives Nothing for
            ' both key and value.
            Dim dic As DictionaryEntry = If(item Is Nothing, Nothing, CType(item, DictionaryEntry))
            Core.Disposable.TryDispose(dic.Key, throwException)
            Core.Disposable.TryDispose(dic.Value, throwException)
        Next

        dictionary.Clear()
    End Sub


    ''' <summary>
    ''' Returns False without adding when dictionary or value is Nothing; a duplicate key still
    ''' makes Add throw.
    ''' </summary>
    Public Shared Function AddIfValueIsNotNothing(Of TKey, TValue)(dictionary As IDictionary(Of TKey, TValue), key As TKey, value As TValue) As Boolean
        If dictionary Is Nothing OrElse value Is Nothing Then
            Return False
        End If

        dictionary.Add(key, value)
        Return True
    End Function

End Class
End Namespace
