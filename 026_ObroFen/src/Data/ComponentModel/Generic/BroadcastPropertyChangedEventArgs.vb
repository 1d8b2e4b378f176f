' Describes a column change whose old and new values are not stored but read from the event's Row
' each time they are requested. The new value comes from Column and the old value from a second
' column, tempColumn. Each of the two columns must be either a ModelColumn(Of TProperty) or a
' ModelExpression(Of TProperty). Copy clones the event through the template constructor and
' attaches a new inner sender.
Imports ObroFen.Data.Generic

Namespace Data.ComponentModel.Generic

    Public Class BroadcastPropertyChangedEventArgs(Of TProperty)
        Inherits ObroFen.Data.ComponentModel.PropertyChangedEventArgs
#Region "Ctors"

        Public Sub New(column As ModelColumn, tempColumn As ModelColumn)

            ' CheckCtorParameters runs as part of the base constructor's argument, so a column of
            ' the wrong type throws ArgumentException before the base is built.
            MyBase.New(CheckCtorParameters(column, tempColumn))

            _tempColumn = tempColumn

        End Sub

        Public Sub New(template As BroadcastPropertyChangedEventArgs(Of TProperty))

            ' Skips validation, because the template was already checked when it was built and its
            ' columns are reused as they stand.
            MyBase.New(template.Column)

            _tempColumn = template._tempColumn

        End Sub

#End Region

#Region "Base Overrides"

        Protected Overrides Property NewValueCore As Object
            Get

                ' The value is read from the row at access time, so it reflects the row's current
                ' contents rather than a snapshot.
                If TypeOf Column Is ModelColumn(Of TProperty) Then

                    Return Row.Get(Of TProperty)(DirectCast(Column, ModelColumn(Of TProperty)))

                Else

                    ' Construction guarantees that any non-column here is a ModelExpression(Of
                    ' TProperty), which is read through the ModelRow overload of Get.
                    Return DirectCast(Row, ModelRow).Get(Of TProperty)(DirectCast(Column, ModelExpression(Of TProperty)))

                End If

            End Get
            Set(value As Object)

                ' Values come from the row, so they cannot be set through the event.
                Throw New NotSupportedException()

            End Set
        End Property

        Protected Overrides ReadOnly Property OldValueCore As Object
            Get

                If TypeOf _tempColumn Is ModelColumn(Of TProperty) Then

                    Return Row.Get(Of TProperty)(DirectCast(_tempColumn, ModelColumn(Of TProperty)))

                Else

                    Return DirectCast(Row, ModelRow).Get(Of TProperty)(DirectCast(_tempColumn, ModelExpression(Of TProperty)))

                End If

            End Get
        End Property

        Public Overrides Function Copy(innerSender As Object) As ObroFen.ComponentModel.PropertyChangedEventArgs

            Return New BroadcastPropertyChangedEventArgs(Of TProperty)(Me) With {._innerSender = innerSender}

        End Function

#End Region

#Region "Private"

        Private ReadOnly _tempColumn As ModelColumn

        Private Shared Function CheckCtorParameters(column As ModelColumn, tempColumn As ModelColumn) As ModelColumn

            CheckCtorParameter(column, NameOf(column))
            CheckCtorParameter(tempColumn, NameOf(tempColumn))

            Return column

        End Function

        Private Shared Sub CheckCtorParameter(column As ModelColumn, argumentName As String)

            If Not TypeOf column Is ModelColumn(Of TProperty) AndAlso Not TypeOf column Is ModelExpression(Of TProperty) Then

                Throw New ArgumentException("Invalid type for " + argumentName)

            End If

        End Sub

#End Region

    End Class

End Namespace
