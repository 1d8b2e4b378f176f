' Enumerates the integers of an inclusive range, counting up by one. Each GetEnumerator call
' returns a fresh enumerator, so several loops can run over one instance.
Imports System.Collections.Generic

Namespace Common
    Public Class IndexEnumerator
        Implements IEnumerable(Of Integer)

        Private _startIndex, _endIndex As Integer

        ''' <summary>
        ''' Covers 0 to count - 1, so New(3) yields 0, 1, 2, and a count of zero or less yields
        ''' nothing.
        ''' </summary>
        Public Sub New(count As Integer)
            Me.New(0, count - 1)
        End Sub

        ''' <summary>
        ''' Both ends are inclusive; if endIndex is below startIndex the sequence is empty.
        ''' </summary>
        Public Sub New(startIndex As Integer, endIndex As Integer)
            _startIndex = startIndex
            _endIndex = endIndex
        End Sub

        Public Function GetEnumerator() As IEnumerator(Of Integer) Implements IEnumerable(Of Integer).GetEnumerator
            Return New Enumerator(_startIndex, _endIndex)
        End Function

        Private Function IEnumerable_GetEnumerator() As System.Collections.IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function

        Private Class Enumerator
            Implements IEnumerator(Of Integer)

            Private _current As Integer
            Private _startIndex, _endIndex As Integer

            Public Sub New(startIndex As Integer, endIndex As Integer)
                ' Starts one before the range so the first MoveNext lands on startIndex; reading
                ' Current before any MoveNext returns startIndex - 1.
                _startIndex = startIndex - 1
                _current = _startIndex
                _endIndex = endIndex
            End Sub

            Public ReadOnly Property Current As Integer Implements IEnumerator(Of Integer).Current
                Get
                    Return _current
                End Get
            End Property

            Private ReadOnly Property IEnumerator_Current As Object Implements System.Collections.IEnumerator.Current
                Get
                    Return _current
                End Get
            End Property

            Public Function MoveNext() As Boolean Implements System.Collections.IEnumerator.MoveNext
                _current += 1
                ' Increments on every call, so after the end it moves further past endIndex and
                ' keeps returning False.
                Return _current <= _endIndex
            End Function

            ''' <summary>
            ''' Returns to the before-start position, so the next MoveNext yields startIndex again.
            ''' </summary>
            Public Sub Reset() Implements System.Collections.IEnumerator.Reset
                _current = _startIndex
            End Sub

#Region "IDisposable Support"
            Private disposedValue As Boolean

            ''' <summary>
            ''' Holds no resources; disposing only sets the flag.
            ''' </summary>
            Protected Overridable Sub Dispose(disposing As Boolean)
                If Not Me.disposedValue Then
                End If
                Me.disposedValue = True
            End Sub


            ' This code added by Visual Basic to correctly implement the disposable pattern.
            Public Sub Dispose() Implements IDisposable.Dispose
                ' Do not change this code.  Put cleanup code in Dispose(disposing As Boolean) above.
                Dispose(True)
                GC.SuppressFinalize(Me)
            End Sub
#End Region

        End Class
    End Class
End Namespace
