' Holds whom a comment is addressed to, as a string sub-value mapped to table KOMMBEAFUEBER. It
' converts to and from String, and Copy keeps its Id, value and reference id.
Imports System.Data.Linq.Mapping
Imports System.Runtime.CompilerServices
Imports MELVANIA.Data.Digitize
Imports MELVANIA.Data.Mapping
Imports MELVANIA.Data.Swift

Namespace P6.DOVE.Comments
<Table(Name:="KOMMBEAFUEBER")>
Public Class RecipientValue
    Inherits SubValue
    Implements ICopyable(Of RecipientValue)

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(value As String)
        MyBase.New(value)
    End Sub

    ''' <summary>
    ''' Private; Copy uses it so the copy keeps the original Id.
    ''' </summary>
    Private Sub New(id As String, value As String)
        MyBase.New(id, value)
    End Sub

    Public Shared Narrowing Operator CType(value As String) As RecipientValue
        Return New RecipientValue(value)
    End Operator

    Public Shared Widening Operator CType(item As RecipientValue) As String
        Return item.ToString()
    End Operator

    Public Function Copy() As RecipientValue Implements ICopyable(Of RecipientValue).Copy
        Dim result As RecipientValue
        ' An empty recipient is copied through the default constructor with only Id set, so no
        ' value is passed on.
        If HasValue Then
            result = New RecipientValue(Me.Id, Me.Value)
        Else
            result = New RecipientValue With {.Id = Me.Id}
        End If

        result.ReferenceId = Me.ReferenceId

        Return result
    End Function

End Class
End Namespace
