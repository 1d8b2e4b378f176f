' A string-keyed dictionary of arbitrary values whose overridable reset hooks let derived classes
' clear entries outside a kept set.
Namespace Core
    Public Class ExtendedPropertyCollection
        Inherits Collections.Dictionary(Of String, Object)

        Public Sub New()
        End Sub

        Public Sub New(items As ExtendedPropertyCollection)
            MyBase.New(items)
        End Sub

        Public Overridable Sub Reset()
        End Sub

        ''' <summary>
        ''' Walks positions from last to first. Each key not found ordinally in holdKeys goes to
        ''' ResetValue with its current value and is then removed.
        ''' </summary>
        Protected Overridable Sub Reset(holdKeys As IEnumerable(Of String))
            For i = Keys.Count - 1 To 0 Step -1
                Dim key = Keys(i)
                If holdKeys.Contains(key, StringComparer.Ordinal) = False Then
                    ResetValue(key, Item(key))
                    Remove(key)
                End If
            Next
        End Sub

        Protected Overridable Sub ResetValue(key As String, value As Object)
        End Sub

    End Class
End Namespace
