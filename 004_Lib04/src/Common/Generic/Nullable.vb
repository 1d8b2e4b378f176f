' Wraps a value of T so that a database null can be told apart from a stored value. A conversion
' from DBNull gives IsNull True and no target. CreateInstance and the conversion from T store the
' value with IsNull False. Both constructors are private, so these are the only ways to create an
' instance.
Namespace Common.Generic
    Public Class Nullable(Of T)
        Inherits Lib04.Common.Nullable
#Region "Private Variables"
        Private _isNull As Boolean
        Private _target As T
#End Region

#Region "Private Methods"
        Private Sub New()
            Me._isNull = True
        End Sub

        Private Sub New(target As T)
            Me._target = target
        End Sub
#End Region

#Region "Public Methods"
        ''' <summary>
        ''' Passing Nothing still gives IsNull False; only the DBNull conversion marks an instance
        ''' as null.
        ''' </summary>
        Public Shared Function CreateInstance(value As T) As Nullable(Of T)
            Return New Nullable(Of T)(value)
        End Function

        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Overrides Function GetTarget() As Object
            Return Me.Target
        End Function
#End Region

#Region "Public properties"
        Public Overrides ReadOnly Property IsNull() As Boolean
            Get
                Return Me._isNull
            End Get
        End Property

        Public ReadOnly Property Target() As T
            Get
                Return Me._target
            End Get
        End Property

        Public ReadOnly Property this() As Nullable(Of T)
            Get
                Return Me
            End Get
        End Property

        Public Shared Widening Operator CType(value As T) As Nullable(Of T)
            Return New Nullable(Of T)(value)
        End Operator

        Public Shared Widening Operator CType(value As DBNull) As Nullable(Of T)
            Return New Nullable(Of T)()
        End Operator
#End Region

    End Class
End Namespace
