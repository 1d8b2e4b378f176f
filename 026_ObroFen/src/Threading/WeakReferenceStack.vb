Imports System.Threading
Imports ObroFen.Collections.Generic.Specialized

Namespace Threading
  ''' <summary>
  ''' Provides a stack that trackes young generations values per thread.
  ''' </summary>
  ''' <typeparam name="T">Type of the values to store</typeparam>
  ''' <remarks></remarks>
  Public Class WeakReferenceStack(Of T As Class)
    Inherits Trie(Of WeakReference)
    Implements IWeakReferenceStack

    ''' <summary>
    ''' Private, so CreateInstance is the only way to build one.
    ''' </summary>
    Private Sub New()
      MyBase.New()
    End Sub

    ''' <summary>
    ''' Returns the current value stored in the stack associated with the current thread that points to an alive T object.
    ''' </summary>
    Public ReadOnly Property Current As T
      Get
        '** Find thread index
        Dim index = MyBase.TryIndexOf(Thread.CurrentThread.ManagedThreadId)
        ' -1 means the current thread has nothing pushed.
        If index > -1 Then
          ' When the thread entry has a child, the last child is the top of the stack; otherwise
          ' the thread entry itself is.
          Dim childIndex = Me._entries(index).LastChildEntryIndex
          '** Use child if available
          If childIndex > -1 Then
            index = childIndex
          End If

          '** Return value
          Return TryCast(Me._entries(index).Value?.Target, T)
        End If
        ' Threads with no entry get Nothing. So does an entry whose WeakReference target has been
        ' collected.
        Return Nothing
      End Get
    End Property

    ''' <summary>
    ''' Removes the WeakReference at the top of the stack associated with the current thread and returns its associated T object.
    ''' </summary>
    ''' <returns>WeakReference at the top of the stack associated with the current thread.</returns>
    Public Function Pop() As T Implements IWeakReferenceStack.Pop
      '** Find thread index
      Dim index = MyBase.TryIndexOf(Thread.CurrentThread.ManagedThreadId)
      ' The value is read before its entry is removed.
      If index > -1 Then
        '** Use child if available
        Dim childIndex = Me._entries(index).LastChildEntryIndex
        ' Pop uses the same top-of-stack rule as Current.
        If childIndex > -1 Then
          index = childIndex
        End If

        '** Return value
        Pop = TryCast(Me._entries(index).Value?.Target, T)

        '** Only one thread at a time.
        '** Is also save if same thread acces over VM's
        SyncLock Me
          '** Remove value
          MyBase.RemoveAt(index)
        End SyncLock
      Else
        Pop = Nothing
      End If
    End Function

    ''' <summary>
    ''' Inserts a WeakReference to a T object at the top of the stack associated with the current thread.
    ''' </summary>
    ''' <param name="item">T object for which to insert a WeakReference at the top of the stack</param>
    Public Sub Push(ByVal item As T) Implements IWeakReferenceStack.Push
      ' The lookup-or-insert runs under the same lock as the removal in Pop.
      Dim index As Integer
      '** Only one thread at a time.
      '** Is also save if same thread acces over VM's
      SyncLock Me
        '** Find thread index
        index = MyBase.IndexOfCore(-1, Thread.CurrentThread.ManagedThreadId)
        ' The first push for a thread stores on the thread entry itself. Later pushes go into a
        ' child entry, which Current and Pop read first.
        If Me._entries(index).Value IsNot Nothing Then
          Dim childIndex = Me._entries(index).LastChildEntryIndex
          '** Get or create childIndex for last child of current thread
          index = Me.IndexOf(index, childIndex)
        End If
      End SyncLock
      '** Add item
      Me._entries(index).Value = New WeakReference(item)
    End Sub

    ''' <summary>
    ''' Creates a new instance of a WeakReferenceStack
    ''' </summary>
    ''' <returns>A new WeakReferenceStack implementation by returning an IWeakReferenceStack interface that allows to push and/or pop WeakReferences.</returns>
    ''' <remarks>
    ''' This is only way to created a WeakReferenceStack but, for compatibility, and also prevent some wierd casts,
    ''' it still more rally LESS strongly typed.
    ''' </remarks>
    Public Shared Function CreateInstance() As IWeakReferenceStack
      ' Callers only see the interface, which exposes Push and Pop but not Current.
      Return New WeakReferenceStack(Of T)()
    End Function

    ''' <summary>
    ''' Provides a interface for stack creation at runtime.
    ''' </summary>
    Public Interface IWeakReferenceStack
      ''' <summary>
      ''' Inserts a WeakReference to a T object at the top of the stack associated with the current thread.
      ''' </summary>
      ''' <param name="item">T object for which to insert a WeakReference at the top of the stack</param>
      Sub Push(ByVal item As T)
      ''' <summary>
      ''' Removes the WeakReference at the top of the stack associated with the current thread and returns its associated T object.
      ''' </summary>
      ''' <returns>WeakReference at the top of the stack associated with the current thread.</returns>
      Function Pop() As T
    End Interface
  End Class
End Namespace
