' Holds an optional result and a flag telling whether one was supplied. The parameterless
' constructor leaves Valid False and Result at its default, while any value passed in, Nothing
' included, makes Valid True.
Namespace Common.Generic
    Public Class Result(Of TResult)

#Region "private variables"
        Private ReadOnly _result As TResult
        Private ReadOnly _valid As Boolean = False
#End Region

#Region "constructor"
        Public Sub New()
        End Sub

        Public Sub New(result As TResult)
            Me._result = result
            Me._valid = True
        End Sub
#End Region

#Region "public properties"
        Public ReadOnly Property Result() As TResult
            Get
                Return Me._result
            End Get
        End Property

        Public ReadOnly Property this() As Result(Of TResult)
            Get
                Return Me
            End Get
        End Property

        Public Overridable ReadOnly Property Valid() As Boolean
            Get
                Return Me._valid
            End Get
        End Property
#End Region
    End Class
End Namespace
