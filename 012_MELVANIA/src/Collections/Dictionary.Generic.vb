Imports System.Runtime.Serialization

Namespace Collections
''' <summary>
''' The framework's generic dictionary under the MELVANIA name, with lookups that fall back to a
''' default or add a value, and add-or-update with change callbacks (as IDictionaryExtensions).
''' </summary>
<Serializable>
Public Class Dictionary(Of TKey, TValue)
    Inherits System.Collections.Generic.Dictionary(Of TKey, TValue)

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(capacity As Integer)
        MyBase.New(capacity)
    End Sub

    Public Sub New(comparer As IEqualityComparer(Of TKey))
        MyBase.New(comparer)
    End Sub

    Public Sub New(dictionary As IDictionary(Of TKey, TValue))
        MyBase.New(dictionary)
    End Sub

    Public Sub New(capacity As Integer, comparer As IEqualityComparer(Of TKey))
        MyBase.New(capacity, comparer)
    End Sub

    Public Sub New(dictionary As IDictionary(Of TKey, TValue), comparer As IEqualityComparer(Of TKey))
        MyBase.New(dictionary, comparer)
    End Sub

    Protected Sub New(info As SerializationInfo, context As StreamingContext)
        MyBase.New(info, context)
    End Sub

    ''' <summary>
    ''' The value stored under key when it is a TResult, otherwise defaultValue.
    ''' </summary>
    Public Function TryGetValueOrDefault(Of TResult)(key As TKey, defaultValue As TResult) As TResult
        Return IDictionaryExtensions.IDictionaryExtensions.TryGetValueOrDefault(Me, key, defaultValue)
    End Function

    ''' <summary>
    ''' The value stored under key; when there is none, the one valueFactory makes is stored first.
    ''' </summary>
    Public Function GetOrAdd(key As TKey, valueFactory As Func(Of TValue)) As TValue
        Dim value As TValue = Nothing
        If Me.TryGetValue(key, value) Then Return value
        value = valueFactory.Invoke()
        Me.Add(key, value)
        Return value
    End Function

    Public Function AddOrUpdate(key As TKey, value As TValue) As TValue
        Return IDictionaryExtensions.IDictionaryExtensions.AddOrUpdate(Me, key, value)
    End Function

    ''' <summary>
    ''' Adds with addFactory or replaces with updateFactory; changedFactory runs when the stored
    ''' value changed.
    ''' </summary>
    Public Function AddOrUpdate(key As TKey, addFactory As Func(Of TKey, TValue), updateFactory As Func(Of TKey, TValue, TValue), changedFactory As Action(Of TKey, TValue)) As TValue
        Return IDictionaryExtensions.IDictionaryExtensions.AddOrUpdate(Me, key, addFactory, updateFactory, changedFactory)
    End Function

    Public Function AddOrUpdateCore(key As TKey, addFactory As Func(Of TKey, TValue), updateFactory As Func(Of TKey, TValue, TValue), changedFactory As Action(Of TKey, TValue)) As TValue
        Return IDictionaryExtensions.IDictionaryExtensions.AddOrUpdateCore(Me, key, addFactory, updateFactory, changedFactory)
    End Function

    ''' <summary>
    ''' As above, with equals deciding whether an update changed the value.
    ''' </summary>
    Public Function AddOrUpdateCore(key As TKey, addFactory As Func(Of TKey, TValue), updateFactory As Func(Of TKey, TValue, TValue), changedFactory As Action(Of TKey, TValue), equals As Func(Of TValue, TValue, Boolean)) As TValue
        Return IDictionaryExtensions.IDictionaryExtensions.AddOrUpdateCore(Me, key, addFactory, updateFactory, changedFactory, New DelegateEqualityComparer(Of TValue)(equals))
    End Function
End Class
End Namespace
