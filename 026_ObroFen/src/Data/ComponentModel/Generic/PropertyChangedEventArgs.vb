' Carries a column change with fixed old and new values taken at construction. The typed NewValue
' and OldValue back the untyped cores of the base class. Copy rebuilds the event from the same
' column and values and attaches a different inner sender.
Namespace Data.ComponentModel.Generic

    Public Class PropertyChangedEventArgs(Of TProperty)
        Inherits ObroFen.Data.ComponentModel.PropertyChangedEventArgs
#Region "Ctors"

        Public Sub New(column As ModelColumn,
                       oldValue As TProperty,
                       newValue As TProperty)

            MyBase.New(column)

            Me.NewValue = newValue
            Me.OldValue = oldValue

        End Sub

#End Region

#Region "Properties"

        Public ReadOnly Property NewValue As TProperty
        Public ReadOnly Property OldValue As TProperty
#End Region

#Region "Base Overrides"

        Protected Overrides Property NewValueCore As Object
            Get

                Return NewValue

            End Get
            Set(value As Object)
                ' The values are read-only once the event is built.
                Throw New NotSupportedException()
            End Set
        End Property

        Protected Overrides ReadOnly Property OldValueCore As Object
            Get

                Return OldValue

            End Get
        End Property

        Public Overrides Function Copy(innerSender As Object) As ObroFen.ComponentModel.PropertyChangedEventArgs

            ' The copy keeps this event's column and values and changes only the inner sender.
            Return New PropertyChangedEventArgs(Of TProperty)(Column, OldValue, NewValue) With {._innerSender = innerSender}

        End Function

#End Region

    End Class

End Namespace
