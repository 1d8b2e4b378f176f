' Holds who wrote a comment, as a string sub-value mapped to table KOMMBEAVONBER. It converts to
' and from String, and Copy keeps its Id, value and reference id.
Imports System.Data.Linq.Mapping
Imports System.Runtime.CompilerServices
Imports MELVANIA.Data.Digitize
Imports MELVANIA.Data.Mapping
Imports MELVANIA.Data.Swift

Namespace P6.DOVE.Comments
<Table(Name:="KOMMBEAVONBER")>
Public Class SenderValue
    Inherits SubValue
    Implements ICopyable(Of SenderValue)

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

    Public Shared Narrowing Operator CType(value As String) As SenderValue
        Return New SenderValue(value)
    End Operator

    Public Shared Widening Operator CType(item As SenderValue) As String
        Return item.ToString()
    End Operator

    Public Function Copy() As SenderValue Implements ICopyable(Of SenderValue).Copy
        Dim result As SenderValue
        If HasValue Then
            result = New SenderValue(Me.Id, Me.Value)
        Else
            result = New SenderValue With {.Id = Me.Id}
        End If

        ' Set after construction because neither constructor takes a reference id.
        result.ReferenceId = Me.ReferenceId

        Return result
    End Function

End Class
End Namespace
