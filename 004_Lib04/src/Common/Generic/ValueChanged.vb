Namespace Common.Generic
    ''' <summary>
    ''' Holds a value from before and after a change; both fields are ReadOnly, so neither can be
    ''' reassigned after construction.
    ''' </summary>
    Public Class ValueChanged(Of TData)

#Region "private variables"
        Private ReadOnly _newValue As TData
        Private ReadOnly _oldValue As TData
#End Region

#Region "constructor"
        ''' <summary>
        ''' The new value comes first and the old value second.
        ''' </summary>
        Public Sub New(newValue As TData, oldValue As TData)
            ' Both parameters share type TData, so passing them in swapped order compiles and
            ' silently reverses NewValue and OldValue.
            Me._newValue = newValue
            Me._oldValue = oldValue
        End Sub
#End Region

#Region "public properties"
        Public ReadOnly Property NewValue() As TData
            Get
                Return Me._newValue
            End Get
        End Property

        Public ReadOnly Property OldValue() As TData
            Get
                Return Me._oldValue
            End Get
        End Property
#End Region
    End Class
End Namespace
