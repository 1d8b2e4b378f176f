' Abstract base that ties a change event to a ModelColumn and uses the column's name as the
' property name. The two-argument Copy ignores the name it is given and defers to the one-argument
' Copy of each subclass.
Imports ObroFen.ComponentModel

Namespace Data.ComponentModel

    Public MustInherit Class PropertyChangedEventArgs

        Inherits ObroFen.ComponentModel.PropertyChangedEventArgs

#Region "Ctors"

        ''' <summary>
        ''' The column whose value changed.
        ''' </summary>
        Public ReadOnly Property Column As ModelColumn

        Public Sub New(column As ModelColumn)

            ' A Nothing column fails here with a NullReferenceException, before Column is set.
            MyBase.New(column.Name)

            Me.Column = column

        End Sub

#End Region

#Region "Public"

        ''' <summary>
        ''' Sealed and ignores propertyName, so a copy always keeps the column's own name.
        ''' </summary>
        Public NotOverridable Overrides Function Copy(propertyName As String, innerSender As Object) As ObroFen.ComponentModel.PropertyChangedEventArgs

            Return Copy(innerSender)

        End Function

#End Region

    End Class

End Namespace
