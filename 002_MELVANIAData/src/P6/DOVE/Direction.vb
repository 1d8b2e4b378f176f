' Defines a closed set of three message directions, Inbox, Outbox and Internal, with one-letter
' codes I, O and N. A code string converts to a Direction through an exact, case-sensitive scan of
' all instances. The TypeConverter attribute makes TypeDescriptor-based conversion use
' DirectionTypeConverter.
Imports System.ComponentModel

Namespace P6.DOVE
<TypeConverter(GetType(DirectionTypeConverter))>
Public NotInheritable Class Direction
    Inherits Enumeration

    Public Shared ReadOnly Inbox As Direction
    Public Shared ReadOnly Outbox As Direction
    Public Shared ReadOnly Internal As Direction

    Shared Sub New()
        Dim count As Integer
        Inbox = New Direction(count, NameOf(Inbox), "I")
        ' Interlocked.Increment returns the new count, so the ids run 0, 1, 2 in declaration
        ' order.
        Outbox = New Direction(Global.System.Threading.Interlocked.Increment(count), NameOf(Outbox), "O")
        Internal = New Direction(Global.System.Threading.Interlocked.Increment(count), NameOf(Internal), "N")
    End Sub

    Private Sub New(id As Integer, name As String, value As String)
        MyBase.New(id, name)

        _Value = value
    End Sub

    Public Shared Narrowing Operator CType(telteRiaValue As String) As Direction
        Return GetDirection(telteRiaValue)
    End Operator

    Public Shared Widening Operator CType(direction As Direction) As String
        Return direction?.Value
    End Operator

    Private ReadOnly _Value As String
    ReadOnly Property Value As String
        Get
            Return _Value
        End Get
    End Property

    Public Shared Function GetDirection(telteRiaValue As String) As Direction
        For Each item In Enumeration.GetAll(Of Direction)()
            If String.Equals(item.Value, telteRiaValue, StringComparison.Ordinal) Then
                Return item
            End If
        Next

        ' Unknown or Nothing codes, such as lower-case "i", give Nothing, and the narrowing CType
        ' passes that on.
        Return Nothing
    End Function
    Public Shared Function TryGetDirection(telteRiaValue As String, ByRef result As Direction) As Boolean
        Dim direction = GetDirection(telteRiaValue)

        ' result is left unchanged when no direction matches.
        If direction Is Nothing Then
            Return False
        Else
            result = direction
            Return True
        End If
    End Function

End Class
End Namespace
