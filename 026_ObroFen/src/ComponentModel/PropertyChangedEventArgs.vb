Namespace ComponentModel
    ''' <summary>
    ''' Adds untyped old and new values and a link to a wrapped event to the standard
    ''' property-change arguments.
    ''' </summary>
    Public MustInherit Class PropertyChangedEventArgs
        Inherits System.ComponentModel.PropertyChangedEventArgs

        ''' <summary>
        ''' TProperty is inferred from the value arguments.
        ''' </summary>
        Public Shared Function Create(Of TProperty)(propertyName As String, oldValue As TProperty, newValue As TProperty) As PropertyChangedEventArgs(Of TProperty)
            Return New PropertyChangedEventArgs(Of TProperty)(propertyName, oldValue, newValue)
        End Function

        ''' <summary>
        ''' Copies keep both values and link back to this instance and the given sender.
        ''' </summary>
        Public MustOverride Function Copy(innerSender As Object) As PropertyChangedEventArgs

        Public MustOverride Function Copy(propertyName As String, innerSender As Object) As PropertyChangedEventArgs

        Protected Sub New(propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Protected _innerEventArgs As PropertyChangedEventArgs
        Public ReadOnly Property InnerEventArgs As PropertyChangedEventArgs
            Get
                Return _innerEventArgs
            End Get
        End Property

        Protected _innerSender As Object
        Public ReadOnly Property InnerSender As Object
            Get
                Return _innerSender
            End Get
        End Property

        ''' <summary>
        ''' Settable while OldValue is not, so code holding the event can replace the new value that
        ''' later readers see.
        ''' </summary>
        Public Property NewValue As Object
            Get
                Return NewValueCore
            End Get
            Set(value As Object)
                NewValueCore = value
            End Set
        End Property
        Protected MustOverride Property NewValueCore As Object

        Public ReadOnly Property OldValue As Object
            Get
                Return OldValueCore
            End Get
        End Property
        Protected MustOverride ReadOnly Property OldValueCore As Object

    End Class

    ''' <summary>
    ''' Typed variant. The base properties read and write the same typed fields through the Core
    ''' members.
    ''' </summary>
    Public Class PropertyChangedEventArgs(Of TProperty)
        Inherits PropertyChangedEventArgs

        Public Sub New(propertyName As String, oldValue As TProperty, newValue As TProperty)
            MyBase.New(propertyName)
            ' These assign the typed fields declared below, because Shadows makes Me.OldValue and
            ' Me.NewValue refer to them in this class.
            Me.OldValue = oldValue
            Me.NewValue = newValue
        End Sub

        ''' <summary>
        ''' Code holding a base-typed reference sees these fields as Object through NewValueCore and
        ''' OldValueCore.
        ''' </summary>
        Public Shadows NewValue As TProperty
        Public Shadows OldValue As TProperty

        Public Overrides Function Copy(innerSender As Object) As PropertyChangedEventArgs
            Dim pcea As New PropertyChangedEventArgs(Of TProperty)(MyBase.PropertyName, Me.OldValue, Me.NewValue)
            pcea._innerEventArgs = Me
            pcea._innerSender = innerSender
            Return pcea
        End Function

        Public Overrides Function Copy(propertyName As String, innerSender As Object) As PropertyChangedEventArgs
            ' Same as the other Copy, but reports the change under the given property name.
            Dim pcea As New PropertyChangedEventArgs(Of TProperty)(propertyName, Me.OldValue, Me.NewValue)
            pcea._innerEventArgs = Me
            pcea._innerSender = innerSender
            Return pcea
        End Function

        Protected Overrides Property NewValueCore As Object
            Get
                Return NewValue
            End Get
            Set(value As Object)
                ' CType throws when the value cannot convert to TProperty. Nothing becomes
                ' TProperty's default.
                NewValue = CType(value, TProperty)
            End Set
        End Property

        Protected Overrides ReadOnly Property OldValueCore As Object
            Get
                Return OldValue
            End Get
        End Property

    End Class

End Namespace
