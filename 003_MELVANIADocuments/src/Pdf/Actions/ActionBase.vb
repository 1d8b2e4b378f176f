' Wraps an action object of type TAction behind IAction and pairs it with a list of follow-up
' actions; concrete subclasses only name their ActionType.
Imports System.Collections.ObjectModel

Namespace Pdf.Actions
    Public MustInherit Class ActionBase(Of TAction)
        Implements IAction

        Protected Friend ReadOnly Action As TAction

        Protected Sub New(action As TAction)
            Me.Action = ArgumentValidation.ThrowIfNull(action, NameOf(action))
            ' Every instance starts with its own empty list, and Next has no setter, so actions
            ' are chained by adding to this list.
            _Next = New Collection(Of IAction)
        End Sub

        Public MustOverride ReadOnly Property ActionType As ActionType Implements IAction.ActionType

        Private _Next As ICollection(Of IAction)
        Public ReadOnly Property [Next] As ICollection(Of IAction) Implements IAction.[Next]
            Get
                Return _Next
            End Get
        End Property
    End Class
End Namespace
