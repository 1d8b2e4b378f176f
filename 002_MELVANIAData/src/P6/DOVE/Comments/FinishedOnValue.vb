' Holds the date a comment was finished, as a nullable date sub-value mapped to table
' KOMMDATERLBER. It converts from Date and to String, and Copy keeps its Id and reference id.
Imports System.Data.Linq.Mapping
Imports System.Runtime.CompilerServices
Imports MELVANIA.Data.Digitize
Imports MELVANIA.Data.Mapping
Imports MELVANIA.Data.Swift

Namespace P6.DOVE.Comments
<Table(Name:="KOMMDATERLBER")>
Public Class FinishedOnValue
    Inherits NullableSubValue(Of Date)
    Implements ICopyable(Of FinishedOnValue)

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(value As Date)
        MyBase.New(value)
    End Sub

    ''' <summary>
    ''' Takes a Date directly, unlike DueDateValue's private constructor, which converts a string.
    ''' </summary>
    Private Sub New(id As String, value As Date)
        MyBase.New(id, value)
    End Sub

    Public Shared Narrowing Operator CType(value As Date) As FinishedOnValue
        Return New FinishedOnValue(value)
    End Operator

    Public Shared Widening Operator CType(item As FinishedOnValue) As String
        Return item.ToString()
    End Operator

    ''' <summary>
    ''' Overridden only to attach the DataFormat attribute; get and set defer to the base.
    ''' </summary>
    <DataFormat("yyyMMdd")>
    Public Overrides Property Value As Date?
        Get
            Return MyBase.Value
        End Get
        Set(value As Date?)
            MyBase.Value = value
        End Set
    End Property

    Public Function Copy() As FinishedOnValue Implements ICopyable(Of FinishedOnValue).Copy
        Dim result As FinishedOnValue
        ' Value.Value unwraps the Date? and is reached only when HasValue is True.
        If HasValue Then
            result = New FinishedOnValue(Me.Id, Me.Value.Value)
        Else
            result = New FinishedOnValue With {.Id = Me.Id}
        End If

        result.ReferenceId = Me.ReferenceId

        Return result
    End Function

End Class
End Namespace
