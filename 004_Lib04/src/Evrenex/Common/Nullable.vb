Namespace Global.Evrenex.Common.Generic

    ''' <summary>
    ''' Value or database null, as Lib04.Common.Generic.Nullable(Of T): IsNull only for a value
    ''' converted from DBNull.
    ''' </summary>
    Public Class Nullable(Of T)
        Inherits Lib04.Common.Nullable

        Private _isNull As Boolean
        Private _target As T

        Private Sub New()
            _isNull = True
        End Sub

        Private Sub New(target As T)
            _target = target
        End Sub

        Public Overrides Function GetTarget() As Object
            Return _target
        End Function

        Public Overrides ReadOnly Property IsNull() As Boolean
            Get
                Return _isNull
            End Get
        End Property

        Public ReadOnly Property Target() As T
            Get
                Return _target
            End Get
        End Property

        Public Shared Widening Operator CType(value As T) As Nullable(Of T)
            Return New Nullable(Of T)(value)
        End Operator

        Public Shared Widening Operator CType(value As DBNull) As Nullable(Of T)
            Return New Nullable(Of T)()
        End Operator

    End Class

End Namespace

Namespace Global.Evrenex.Common.CommonFunctions

    ''' <summary>
    ''' The Evrenex name of Lib04's NVL.
    ''' </summary>
    <HideModuleName()>
    Public Module CommonFunctions

        Public Function NVL(ByVal row As DataRow, ByVal columnName As String, ByVal insteadOfDbNull As Object) As Object
            Return Lib04.Common.CommonFunctions.CommonFunctions.NVL(row, columnName, insteadOfDbNull)
        End Function

    End Module

End Namespace
