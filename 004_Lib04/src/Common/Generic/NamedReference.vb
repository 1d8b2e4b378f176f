' Pairs a read-only reference of type T with a name kept by the base class, and converts
' implicitly back to the reference.
Namespace Common.Generic
    Public Class NamedReference(Of T)
        Inherits Lib04.Common.NamedReference

#Region "private variables"
        Private ReadOnly _reference As T
#End Region

#Region "constructor"
        Public Sub New(reference As T, name As String)
            MyBase.New(name)
            Me._reference = reference
        End Sub
#End Region

#Region "public Properties"
        Public ReadOnly Property Reference() As T
            Get
                Return Me._reference
            End Get
        End Property

        Public Shared Widening Operator CType(value As NamedReference(Of T)) As T
            ' A Nothing wrapper converts to the default of T instead of throwing.
            Return If(value Is Nothing, Nothing, value._reference)
        End Operator
#End Region
    End Class
End Namespace
