' Static helpers for tearing down dictionaries whose keys or values own resources, and for adding
' a value only when it is not Nothing. Each dispose variant walks the entries once and calls Clear
' only after the loop, because clearing during a For Each would break the enumeration. The
' non-generic TryDisposeAndClear hands every key and value to Disposable.TryDispose together with
' the throwException flag. The one-argument overload takes that flag from
' Disposable.DefaultThrowExceptionValue. A null dictionary makes each method do nothing, and
' AddIfValueIsNotNothing returns False in that case.
Namespace Core.Collections

    Public Class Dictionary

        Public Shared Sub DisposeAndClear(Of TValue As IDisposable)(dictionary As IDictionary(Of String, TValue))

            If dictionary IsNot Nothing Then
                For Each item In dictionary
                    If item.Value Is Nothing Then
                        Continue For
                    End If

                    ' Null values are skipped rather than disposed. An exception from Dispose
                    ' leaves the loop before Clear, so the dictionary keeps all its entries.
                    item.Value.Dispose()
                Next
                dictionary.Clear()
            End If

        End Sub

        ''' <summary>
        ''' This overload is for dictionaries whose keys are also disposable. The key check comes
        ''' before the null-value Continue, so an entry with a null value still has its key
        ''' disposed.
        ''' </summary>
        Public Shared Sub DisposeAndClear(Of TKey As IDisposable, TValue As IDisposable)(dictionary As IDictionary(Of TKey, TValue))

            If dictionary IsNot Nothing Then
                For Each item In dictionary
                    If item.Key IsNot Nothing Then
                        item.Key.Dispose()
                    End If

                    If item.Value Is Nothing Then
                        Continue For
                    End If

                    item.Value.Dispose()
                Next
                dictionary.Clear()
            End If

        End Sub

        Public Shared Sub TryDisposeAndClear(dictionary As IDictionary)
            TryDisposeAndClear(dictionary, Disposable.DefaultThrowExceptionValue)
        End Sub

        ''' <summary>
        ''' Tries to dispose all elements in the dictionary and removes them.
        ''' </summary>
        ''' <param name="dictionary">The dictionary.</param>
        Public Shared Sub TryDisposeAndClear(dictionary As IDictionary, throwException As Boolean)

            If dictionary IsNot Nothing Then
                ' The non-generic IDictionary enumerates DictionaryEntry pairs. Their keys and
                ' values are typed as Object, so items of any type reach TryDispose.
                For Each item As DictionaryEntry In dictionary
                    Disposable.TryDispose(item.Key, throwException)
                    Disposable.TryDispose(item.Value, throwException)
                Next
                dictionary.Clear()
            End If

        End Sub

        Public Shared Function AddIfValueIsNotNothing(Of TKey, TValue)(dictionary As IDictionary(Of TKey, TValue),
                                                                           key As TKey,
                                                                           value As TValue) As Boolean
            ' Returns False and adds nothing when the dictionary or the value is Nothing. Add, not
            ' the indexer, is used, so an existing key raises an exception instead of being
            ' overwritten. For a value-type TValue the null test never holds, so such values are
            ' always added.
            If dictionary IsNot Nothing AndAlso value IsNot Nothing Then
                dictionary.Add(key, value)
                Return True
            End If
            Return False
        End Function

    End Class

    ''' <summary>
    ''' Only forwards each constructor to MELVANIA.Collections.Dictionary so the type is available
    ''' under this namespace.
    ''' </summary>
    Public Class Dictionary(Of TKey, TValue)
        Inherits MELVANIA.Collections.Dictionary(Of TKey, TValue)

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal capacity As Integer)
            MyBase.New(capacity)
        End Sub

        Public Sub New(ByVal comparer As IEqualityComparer(Of TKey))
            MyBase.New(comparer)
        End Sub

        Public Sub New(ByVal dictionary As IDictionary(Of TKey, TValue))
            MyBase.New(dictionary)
        End Sub

        Public Sub New(ByVal capacity As Integer, ByVal comparer As IEqualityComparer(Of TKey))
            MyBase.New(capacity, comparer)
        End Sub

        Public Sub New(ByVal dictionary As IDictionary(Of TKey, TValue), ByVal comparer As IEqualityComparer(Of TKey))
            MyBase.New(dictionary, comparer)
        End Sub
    End Class

End Namespace
