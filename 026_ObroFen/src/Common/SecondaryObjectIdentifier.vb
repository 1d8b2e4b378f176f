' Gives an owning object an extra identifier registered in Collections.Instances, while sharing
' the owner's WeakReferenceKey. It listens for the owner's Disposed event and then disposes
' itself, unregistering and raising its own Disposed.
Imports ObroFen.Collections
Imports ObroFen.Interfaces

Namespace Common
  Public Class SecondaryObjectIdentifier
    Implements IObjectIdentifierSupport

    ''' <summary>
    ''' Assigning through the property means a non-empty initial identifier is registered at once.
    ''' </summary>
    Public Sub New(owner As IObjectIdentifierSupport, Optional secondaryObjectIdentifier As String = Nothing)
      _owner = owner
      Me.ObjectIdentifier = secondaryObjectIdentifier
    End Sub

    Private WithEvents _owner As IObjectIdentifierSupport

    Private _secondaryObjectIdentifier As String

    Public Event Disposed As EventHandler Implements IObjectIdentifierSupport.Disposed

    Private Shared _disposedEventArgs As New EventArgs()

    Private ReadOnly Property IObjectIdentifierSupport_ObjectIdentifier As String Implements IObjectIdentifierSupport.ObjectIdentifier
      Get
        Return _secondaryObjectIdentifier
      End Get
    End Property

    Public Property ObjectIdentifier As String
      Get
        Return _secondaryObjectIdentifier
      End Get
      Set(value As String)
        ' The old identifier is unregistered before the field changes; an empty or Nothing value
        ' leaves the object unregistered.
        If Not String.IsNullOrEmpty(_secondaryObjectIdentifier) Then
          Collections.Instances.UnRegister(Me)
        End If
        _secondaryObjectIdentifier = value
        If Not String.IsNullOrEmpty(value) Then
          Collections.Instances.Register(Me)
        End If
      End Set
    End Property

    Public ReadOnly Property WeakReferenceKey As ObroFen.Common.Generic.WeakReference(Of IObjectIdentifierSupport) Implements IObjectIdentifierSupport.WeakReferenceKey
      Get
        Return _owner.WeakReferenceKey
      End Get
    End Property

    Protected _isDisposed As Boolean = False

    Private Sub _owner_Disposed(sender As Object, e As EventArgs) Handles _owner.Disposed
      Me.Dispose()
    End Sub

    Protected Overridable Sub Dispose(disposing As Boolean)
      If Not _isDisposed Then
        If Not String.IsNullOrEmpty(_secondaryObjectIdentifier) Then
          Collections.Instances.UnRegister(Me)
        End If
        ' The flag is set before the event is raised, so a handler that calls Dispose again does
        ' nothing; the owner handler is detached so the owner no longer refers to this object.
        _isDisposed = True
        If _owner IsNot Nothing Then RemoveHandler _owner.Disposed, AddressOf _owner_Disposed
        RaiseEvent Disposed(Me, _disposedEventArgs)
      End If
    End Sub

    Public ReadOnly Property IsDisposed As Boolean Implements IObjectIdentifierSupport.IsDisposed
      Get
        Return _isDisposed
      End Get
    End Property

    Public Sub Dispose() Implements System.IDisposable.Dispose
      Dispose(True)
      GC.SuppressFinalize(Me)
    End Sub
  End Class
End Namespace
