' A shared, stateless enumerator over no elements: MoveNext always returns False and Current
' returns Nothing, so one Instance serves every caller for a given T.
Imports System.Collections
Imports System.Collections.Generic

Namespace Common.Generic
Public Class EmptyEnumerator(Of T)
    Implements IEnumerator(Of T)

    Public Shared ReadOnly Instance As New EmptyEnumerator(Of T)

    Public ReadOnly Property Current() As T Implements IEnumerator(Of T).Current
        Get
            Return Nothing
        End Get
    End Property

    Private ReadOnly Property Current1() As Object Implements IEnumerator.Current
        Get
            Return Nothing
        End Get
    End Property

    Public Sub Reset() Implements IEnumerator.Reset
    End Sub

    Public Function MoveNext() As Boolean Implements IEnumerator.MoveNext
        Return False
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
    End Sub

    ''' <summary>
    ''' Private, so Instance is the only object of each closed type.
    ''' </summary>
    Private Sub New()
    End Sub

End Class
End Namespace
