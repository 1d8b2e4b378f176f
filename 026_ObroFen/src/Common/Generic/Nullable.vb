' A value wrapper that separates an unset state from a set value, including a set value of
' Nothing. The default structure and a DBNull conversion are unset, and converting back to T
' throws InvalidOperationException when unset.
Imports System

Namespace Common.Generic
''' <summary>
''' Provides a facility for null values support for types which cannot be null.
''' </summary>
Public Structure Nullable(Of T)

    Public ReadOnly HasValue As Boolean
    Public ReadOnly Value As T

    Public Sub New(value As T)
        Me.Value = value
        Me.HasValue = True
    End Sub

    Public Shared Widening Operator CType(value As T) As Nullable(Of T)
        Return New Nullable(Of T)(value)
    End Operator

    Public Shared Widening Operator CType(value As System.DBNull) As Nullable(Of T)
        Return Nothing
    End Operator

    Public Shared Widening Operator CType(value As Nullable(Of T)) As T
        If value.HasValue Then Return value.Value Else Throw New InvalidOperationException("Instance has no value")
    End Operator

    ''' <summary>
    ''' Returns "UnSet" when no value was set, and "Nothing" when the set value or its ToString is
    ''' Nothing.
    ''' </summary>
    Public Overrides Function ToString() As String
        If Me.HasValue Then
            Dim val As T = Me.Value
            Dim str As String = If(val Is Nothing, Nothing, val.ToString)
            If str Is Nothing Then Return "Nothing" Else Return str
        Else
            Return "UnSet"
        End If
    End Function

End Structure
End Namespace
