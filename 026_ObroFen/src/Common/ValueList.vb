' Wraps a ModelRowCollection in a reference-counted holder whose last ReleaseRef disposes the
' collection's container. The count starts at one in the constructor, and AddRef and ReleaseRef
' change it under a lock. The conversion operators move between the wrapper and the rows.
Imports ObroFen.Data.Collections
Imports ObroFen.Interfaces

Namespace Common
    Partial Public Class ValueList
        Implements IDisposable, IUnknown

        Private _isDisposed As Boolean
        Private _name As String
        Private _refCounter As Integer
        Private _syncObject As New Object
        Private _rows As ModelRowCollection

        ''' <summary>
        ''' Reached through the widening conversion from ModelRowCollection; each conversion makes a
        ''' new wrapper with its own count of one.
        ''' </summary>
        Private Sub New(rows As ModelRowCollection)
            _rows = rows
            ' Name is copied now so it stays readable after Dispose clears _rows.
            _name = _rows.Container.Name
            AddRef()
        End Sub

        Public Sub AddRef() Implements IUnknown.AddRef
            SyncLock _syncObject
                _refCounter += 1
            End SyncLock
        End Sub

        Public Sub ReleaseRef() Implements IUnknown.ReleaseRef
            Dim action As Action = Nothing
            SyncLock _syncObject
                ' Extra releases at zero are ignored. Dispose runs outside the lock, so Disposed
                ' handlers do not run while the lock is held.
                If _refCounter > 0 Then
                    _refCounter -= 1
                    If _refCounter = 0 Then
                        action = AddressOf Dispose
                    End If
                End If
            End SyncLock
            If action IsNot Nothing Then
                action()
            End If
        End Sub

        Public Event Disposed As EventHandler Implements IDisposable.Disposed

        Public ReadOnly Property IsDisposed As Boolean Implements IDisposable.IsDisposed
            Get
                Return _isDisposed
            End Get
        End Property

        Protected Overridable Sub Dispose(disposing As Boolean)
            If Not _isDisposed Then
                ' Disposed is raised before the container is disposed, so handlers still see the
                ' rows.
                If disposing Then
                    RaiseEvent Disposed(Me, DefaultEventArgs)
                    _rows.Container.Dispose()
                    _rows = Nothing
                End If
            End If
            _isDisposed = True
        End Sub


        ' This code added by Visual Basic to correctly implement the disposable pattern.
        Public Sub Dispose() Implements IDisposable.Dispose
            ' Do not change this code.  Put cleanup code in Dispose(disposing As Boolean) above.
            Dispose(True)
            GC.SuppressFinalize(Me)
        End Sub

        Public Shared Widening Operator CType(value As ModelRowCollection) As ValueList
            If value IsNot Nothing Then Return New ValueList(value)
            Return Nothing
        End Operator

        Public Shared Widening Operator CType(value As ValueList) As ModelRowCollection
            ' Yields Nothing once the list has been disposed.
            If value IsNot Nothing Then Return value._rows
            Return Nothing
        End Operator

        Public ReadOnly Property Name As String
            Get
                Return _name
            End Get
        End Property
    End Class
End Namespace
