' A Collection(Of T) that owns its items: while DisposeOnRemove is True, which both constructors
' set, removing or clearing an item disposes it. Every mutating override first checks the disposed
' flag and throws once the collection has been disposed. Disposing clears the collection, which
' disposes the remaining items if DisposeOnRemove is still on, and then turns DisposeOnRemove off.
Imports System.Collections.ObjectModel

Namespace Core.Collections

    Public Class DisposableCollection(Of T As IDisposable)
        Inherits Collection(Of T)
        Implements IDisposable

        Private disposedValue As Boolean

        ' IDisposable
        Protected Overridable Sub Dispose(ByVal disposing As Boolean)
            If Not Me.disposedValue Then
                If disposing Then
                    ' Clear must run before disposedValue is set below. ClearItems calls
                    ' ThrowIfObjectDisposed and would otherwise throw during the collection's own
                    ' disposal.
                    Me.Clear()
                    Me.DisposeOnRemove = False
                End If
            End If
            ' The flag is set even when disposing is False. After that, a second Dispose does
            ' nothing, and every insert, replace, remove or clear throws.
            Me.disposedValue = True
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Me.Dispose(True)
        End Sub

        Public Sub New()
            MyBase.New()
            Me.DisposeOnRemove = True
        End Sub

        Public Sub New(ByVal items As IList(Of T))
            MyBase.New(items)
            Me.DisposeOnRemove = True
        End Sub

        Private _DisposeOnRemove As Boolean
        Public Overridable Property DisposeOnRemove() As Boolean
            Get
                Return Me._DisposeOnRemove
            End Get
            Set(ByVal Value As Boolean)
                Me._DisposeOnRemove = Value
            End Set
        End Property

        Protected Sub ThrowIfObjectDisposed()
            If disposedValue Then
                Disposable.ThrowObjectDisposedException(Of DisposableCollection(Of T))(Me)
            End If
        End Sub

#Region "Collection(Of T) base class overrides"

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As T)
            ThrowIfObjectDisposed()
            MyBase.InsertItem(index, item)
        End Sub

        ''' <summary>
        ''' Replacement neither checks DisposeOnRemove nor disposes the item it overwrites. Only
        ''' RemoveItem and ClearItems release items.
        ''' </summary>
        Protected Overrides Sub SetItem(ByVal index As Integer, ByVal item As T)
            ThrowIfObjectDisposed()
            MyBase.SetItem(index, item)
        End Sub

        Protected Overrides Sub RemoveItem(ByVal index As Integer)
            ThrowIfObjectDisposed()
            ' The item is disposed before it leaves the list. If Dispose throws anything other
            ' than ObjectDisposedException, the base removal never runs and the item stays in the
            ' collection.
            Dim item As T = Me.Items(index)
            If item IsNot Nothing Then
                Me.DisposeItem(item)
            End If
            MyBase.RemoveItem(index)
        End Sub

        Protected Overridable Sub DisposeItem(ByVal item As T)
            If Me.DisposeOnRemove Then
                Try
                    ' An item already disposed elsewhere may throw ObjectDisposedException here.
                    ' That exception is swallowed so that the removal or clear carries on.
                    item.Dispose()
                Catch ex As ObjectDisposedException
                    ' ignore
                End Try
            End If
        End Sub

        Protected Overrides Sub ClearItems()
            ThrowIfObjectDisposed()
            If Me.Count > 0 Then
                If Me.DisposeOnRemove Then
                    For Each i In Me
                        If i IsNot Nothing Then
                            Me.DisposeItem(i)
                        End If
                    Next
                End If
            End If
            ' The base clear runs only after every non-null item has been disposed. If one Dispose
            ' throws, all items stay in the list, including those already disposed.
            MyBase.ClearItems()
        End Sub

#End Region

    End Class

End Namespace
