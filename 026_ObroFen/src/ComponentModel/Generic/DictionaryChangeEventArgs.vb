' Carries one dictionary change: the action, the key, and the new and old values, all fixed at
' construction. Copy builds a new instance to raise the same change again from an outer sender. It
' keeps the action and both values, can replace the key, and links back to the original arguments
' and their sender, so a handler can follow InnerEventArgs down a chain of forwarded events.
Namespace ComponentModel.Generic
    ''' <summary>
    ''' Gildet sich, wenn ein Dictionary geändert wurde
    ''' </summary>
    ''' <typeparam name="TKey">Key data type</typeparam>
    ''' <typeparam name="TValue">Value data type</typeparam>
    Public Class DictionaryChangeEventArgs(Of TKey, TValue)
        Inherits EventArgs

        Public ReadOnly Action As Common.Enums.enumCollectionChangedAction
        Public ReadOnly Key As TKey
        Public ReadOnly NewValue As TValue
        Public ReadOnly OldValue As TValue

        ''' <summary>
        ''' Used for actions without a single entry; key and both values stay at their type
        ''' defaults.
        ''' </summary>
        Public Sub New(action As Common.Enums.enumCollectionChangedAction)
            Me.New(action, Nothing, Nothing, Nothing)
        End Sub

        Public Sub New(action As Common.Enums.enumCollectionChangedAction, key As TKey, newValue As TValue, oldValue As TValue)
            Me.Action = action
            Me.Key = key
            Me.NewValue = newValue
            Me.OldValue = oldValue
        End Sub

        Public Function Copy(innerSender As Object) As DictionaryChangeEventArgs(Of TKey, TValue)
            Return Copy(Me.Key, innerSender)
        End Function

        Public Function Copy(key As TKey, innerSender As Object) As DictionaryChangeEventArgs(Of TKey, TValue)
            Dim evt As New DictionaryChangeEventArgs(Of TKey, TValue)(Me.Action, key, Me.NewValue, Me.OldValue)
            ' The link points to this instance, not to its own inner arguments, so each forwarding
            ' step adds one link to the chain.
            evt._innerEventArgs = Me
            evt._innerSender = innerSender
            Return evt
        End Function

        Private _innerEventArgs As DictionaryChangeEventArgs(Of TKey, TValue)
        Public ReadOnly Property InnerEventArgs As DictionaryChangeEventArgs(Of TKey, TValue)
            Get
                Return _innerEventArgs
            End Get
        End Property

        Private _innerSender As Object
        Public ReadOnly Property InnerSender As Object
            Get
                Return _innerSender
            End Get
        End Property

    End Class

End Namespace
