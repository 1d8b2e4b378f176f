Namespace Collections

  ''' <summary>
  ''' Circular buffer over _capacity + 1 slots. Entries run from _lowIndex up to, but not including,
  ''' _highIndex, and _lowIndex = _highIndex means empty. One slot therefore always stays free, so
  ''' at most _capacity entries are kept. Entries before _currentIndex can be undone; those from
  ''' _currentIndex up to _highIndex can be redone.
  ''' </summary>
  Public Class UndoBuffer
    Implements Interfaces.IUndoProviderListEx
#Region "Fields and constructors"
    ''' <summary>
    ''' Once a dummy to save null checks all over the code
    ''' </summary>
    Private Shared _dummy As New UndoProviderDummy
    ''' <summary>
    ''' Current position in the _list collection, where every undo operation
    ''' causes the previous _list entry to be undone; redo vice versa
    ''' </summary>
    Private _currentIndex As Integer

    ''' <summary>
    ''' The oldest entry stored in _list
    ''' </summary>
    Private _lowIndex As Integer

    ''' <summary>
    ''' The newest entry stored in _list
    ''' </summary>
    Private _highIndex As Integer

    ''' <summary>
    ''' Array to store IUndoProvider instances that can be undone/redone
    ''' </summary>
    Private _list As List(Of ListEntry)

    ''' <summary>
    ''' Creates a new UndoBuffer instance
    ''' </summary>
    ''' <param name="capacity">The maximum number of _list elements to be stored</param>
    Public Sub New(capacity As Integer)
      Me._capacity = capacity
      ' Slots run from 0 through capacity, because Increment and Decrement wrap at _capacity; e.g.
      ' capacity 3 gives four slots.
      _list = New List(Of ListEntry)(capacity + 1)
    End Sub
#End Region

#Region "Class"
    ''' <summary>
    ''' An instance of ListEntry is stored in the UndoBuffer._list array for each
    ''' previously added IUndoProvider
    ''' </summary>
    Private Class ListEntry

      ''' <summary>
      ''' The owner who created the object and added it to it's _list array
      ''' </summary>
      Private _owner As UndoBuffer

      ''' <summary>
      ''' The stored identifier of the added IUndoProvider
      ''' </summary>
      Private _identifier As String

      ''' <summary>
      ''' Creates a new ListEntry instance assigned to the owner
      ''' </summary>
      Public Sub New(owner As UndoBuffer, provider As Interfaces.IUndoProvider)
        ' The identifier is read once here; later changes to the provider's identifier are not
        ' seen by this entry.
        Me.New(owner, provider, If(provider Is Nothing, Nothing, provider.Identifier))
      End Sub

      ''' <summary>
      ''' Creates a new ListEntry instance assigned to the owner
      ''' </summary>
      ''' <param name="entryIdentifier">The identifier to store; can be <c>Nothing</c></param>
      Public Sub New(owner As UndoBuffer, provider As Interfaces.IUndoProvider,
                     entryIdentifier As String)
        _owner = owner
        _instance = provider
        _identifier = entryIdentifier
      End Sub

      ''' <summary>
      ''' Releases the assigned instance and the owner; unless the mode is none,
      ''' a nested IUndoProviderList accepts its changes
      ''' </summary>
      Public Sub Dispose(mode As Common.Enums.Enums.enumAcceptChangesMode)
        ' Clearing the WithEvents field first unhooks _instance_Disposed, so Disposed events
        ' raised while the nested list accepts its changes do not call back into the owner.
        Dim instance As Interfaces.IUndoProvider = _instance
        _instance = Nothing
        _owner = Nothing
        If mode <> Common.Enums.Enums.enumAcceptChangesMode.none AndAlso TypeOf instance Is Interfaces.IUndoProviderList Then
          DirectCast(instance, Interfaces.IUndoProviderList).AcceptChanges(mode)
        End If
      End Sub
      ''' <summary>
      ''' Gets the stored identifier
      ''' </summary>
      Public ReadOnly Property Identifier As String
        Get
          Return _identifier
        End Get
      End Property

      ''' <summary>
      ''' Handles the disposal of the assigned instance.
      ''' </summary>
      Private Sub _instance_Disposed(sender As Object, e As Interfaces.IUndoProvider.DisposedEventArgs) Handles _instance.Disposed
        ' An empty or Nothing identifier means the whole provider was disposed. A nested buffer
        ' also reports single removed entries by their identifier, and these remove this entry
        ' only when they match the stored one.
        If e.Identifier = "" OrElse (e.Identifier = Identifier) Then
          _instance = Nothing
          ' _instance is cleared before the owner shifts its slots, so this handler is detached
          ' and cannot run again for this entry.
          _owner.Remove(Me)
        End If

      End Sub

      Private WithEvents _instance As Interfaces.IUndoProvider

      Public ReadOnly Property Instance As Interfaces.IUndoProvider
        Get
          Return _instance
        End Get
      End Property
    End Class

    ''' <summary>
    ''' Placeholder provider that does nothing on undo and redo
    ''' </summary>
    Private Class UndoProviderDummy
      Implements Interfaces.IUndoProvider

      Private _identifier As String

      Public Sub New()
        ' A fresh random identifier keeps the dummy's Disposed event from matching any stored
        ' entry.
        _identifier = Guid.NewGuid().ToString("N")
      End Sub

      Public Sub Dispose() Implements IDisposable.Dispose
        RaiseEvent Disposed(Me, New Interfaces.IUndoProvider.DisposedEventArgs(_identifier))
      End Sub

      Public Event Disposed As EventHandler(Of Interfaces.IUndoProvider.DisposedEventArgs) Implements Interfaces.IUndoProvider.Disposed

      Public ReadOnly Property Identifier As String Implements Interfaces.IUndoProvider.Identifier
        Get
          Return _identifier
        End Get
      End Property

      Public Sub Redo() Implements Interfaces.IUndoProvider.Redo
      End Sub

      Public Sub Undo() Implements Interfaces.IUndoProvider.Undo
      End Sub
    End Class
#End Region

#Region "Implementation of IUndoProvider"

#Region "Properties"
    ''' <summary>
    ''' Gets the name of the item that will be undone next.
    ''' </summary>
    ''' <returns>The name of the item that will be undone next. </returns>
    Public ReadOnly Property Identifier As String Implements Interfaces.IUndoProvider.Identifier
      Get
        ' CanUndo may prune entries, so reading this property can change the buffer.
        If CanUndo Then
          Return _list(Decrement(_currentIndex)).Identifier
        End If
        Return Nothing
      End Get
    End Property

    ''' <summary>
    ''' Causes the IUndoProvider object to perform a redo step.
    ''' </summary>
    Public Sub Redo() Implements Interfaces.IUndoProvider.Redo
      If Not CanRedo Then Exit Sub
      ' Redo runs the entry at _currentIndex and then moves forward; Undo first moves back and
      ' then undoes that entry. The entry just before _currentIndex is therefore the next to undo.
      Me.Current.Redo()
      _currentIndex = Increment(_currentIndex)
    End Sub

    ''' <summary>
    ''' Causes the IUndoProvider object to perform an undo step.
    ''' </summary>
    Public Sub Undo() Implements Interfaces.IUndoProvider.Undo
      If Not CanUndo Then Exit Sub
      _currentIndex = Decrement(_currentIndex)
      Me.Current.Undo()
    End Sub

    ''' <summary>
    ''' Raised when this instance is disposed or a stored entry is removed.
    ''' </summary>
    Public Event Disposed(sender As Object, e As Interfaces.IUndoProvider.DisposedEventArgs) Implements Interfaces.IUndoProvider.Disposed

#End Region

#End Region

#Region "Implementation of IUndoProviderList"

#Region "Properties"
    ''' <summary>
    ''' Gets a value indicating whether this UndoBuffer can perform a
    ''' redo step with one of it's assigned IUndoProvider instances
    ''' </summary>
    Public ReadOnly Property CanRedo As Boolean Implements Interfaces.IUndoProviderList.CanRedo
      Get
        ' Nested lists with nothing left to redo are removed. RemoveAt shifts the following
        ' entries down into _currentIndex, so the same slot is checked again; reading this
        ' property can change the buffer.
        While _currentIndex <> _highIndex AndAlso
          TypeOf Me.Current Is Interfaces.IUndoProviderList AndAlso
          Not DirectCast(Me.Current, Interfaces.IUndoProviderList).CanRedo()
          RemoveAt(_currentIndex)
        End While
        Return _currentIndex <> _highIndex
      End Get
    End Property

    ''' <summary>
    ''' Gets a value indicating whether this UndoBuffer can perform an
    ''' undo step with one of it's assigned IUndoProvider instances
    ''' </summary>
    Public ReadOnly Property CanUndo As Boolean Implements Interfaces.IUndoProviderList.CanUndo
      Get
        Dim index As Integer = Decrement(_currentIndex)
        While _currentIndex <> _lowIndex AndAlso
          TypeOf _list(index).Instance Is Interfaces.IUndoProviderList AndAlso
          Not DirectCast(_list(index).Instance, Interfaces.IUndoProviderList).CanUndo()
          ' Removing shifts the later entries down and moves _currentIndex back by one, so the
          ' previous slot becomes the next candidate.
          RemoveAt(index)
          index = Decrement(index)
        End While

        Return _currentIndex <> _lowIndex
      End Get
    End Property

    ''' <summary>
    ''' Gets or sets the count of IUndoProvider instances the UndoBuffer can store
    ''' </summary>
    ''' <returns>The maximum number of IUndoProvider instances stored</returns>
    ''' <exception cref="ArgumentOutOfRangeException"></exception>
    Public Property Capacity As Integer Implements Interfaces.IUndoProviderList.Capacity
      Get
        Return _capacity
      End Get
      Set(value As Integer)
        If value = _capacity Then Exit Property
        Dim newList As New List(Of ListEntry)(value + 1)
        Dim index As Integer = 0
        ' Count, Increment and Decrement below still use the old size, matching the old layout.
        ' When Count is above value, this runs Count - value times, e.g. twice for 5
        ' entries and value 3; each call drops one entry.
        For n As Integer = Me.Count To value + 1 Step -1
          AcceptChanges(Common.Enums.Enums.enumAcceptChangesMode.oldestChange)
        Next

        ' Entries are copied oldest first into a new list starting at slot 0, so afterwards
        ' _lowIndex is 0 and _highIndex is the number of entries.
        While _lowIndex <> _highIndex
          With _list(_lowIndex)
            If _lowIndex = _currentIndex Then
              index = newList.Count
            End If
            newList.Add(New ListEntry(Me, .Instance, .Identifier))
            ' Mode none keeps the history of nested lists. The new entry holds the same instance,
            ' and disposing the old entry unhooks its Disposed handler, so only the new entry
            ' responds.
            .Dispose(Common.Enums.Enums.enumAcceptChangesMode.none)
          End With
          _lowIndex = Increment(_lowIndex)
        End While
        If _currentIndex = _highIndex Then
          index = newList.Count
        End If
        _capacity = value
        _currentIndex = index
        _lowIndex = 0
        _highIndex = newList.Count()
        _list = newList
      End Set
    End Property

    ''' <summary>
    ''' Gets the indexed IUndoProvider item to be redone or undone, depending on
    ''' the mode.
    ''' </summary>
    ''' <param name="direction">A value of enumUndoDirection: For enumUndoDirection.Undo,
    ''' the "next" IUndoProvider will be returned that causes an undo step. It is the
    ''' one that was added last AND NOT UNDONE YET. For enumUndoDirection.Redo,
    ''' the "next" IUndoProvider will be returned that causes the redo step. It is the
    ''' one that was added to the IUndoProvider from which undo steps have been
    ''' performed.</param>
    Default Public ReadOnly Property Item(direction As Common.Enums.Enums.enumUndoDirection) As Interfaces.IUndoProvider
      Get
        Select Case direction
          Case Common.Enums.Enums.enumUndoDirection.Redo
            If Me.CanRedo Then
              Return Me.Current
            End If
          Case Common.Enums.Enums.enumUndoDirection.Undo
            If Me.CanUndo Then
              Return _list(Decrement(_currentIndex)).Instance
            End If
        End Select
        Return Nothing
      End Get
    End Property

    Private _capacity As Integer

#End Region

#Region "Methods"

    ''' <summary>
    ''' Adds an IUndoProvider to the undo stack. 
    ''' </summary>
    ''' <param name="item">The item to add.</param>
    Public Sub Add(item As Interfaces.IUndoProvider) Implements Interfaces.IUndoProviderListEx.Add
      ' Adding a change discards everything that could still be redone.
      AcceptChanges(Common.Enums.Enums.enumAcceptChangesMode.redoStack)
      _highIndex = Increment(_highIndex)
      ' Reaching _lowIndex means every slot but the free one is in use, so the oldest entry is
      ' dropped to keep that slot free.
      If _highIndex = _lowIndex Then
        AcceptChanges(Common.Enums.Enums.enumAcceptChangesMode.oldestChange)
      End If
      ' The slot at _currentIndex is overwritten if the list already has it, or appended if it is
      ' the next one.
      If _list.Count > _currentIndex Then
        _list(_currentIndex) = New ListEntry(Me, item)
      ElseIf _list.Count = _currentIndex Then
        _list.Add(New ListEntry(Me, item))
      Else
        ' _currentIndex lies past the end of the list; the entry goes to the end instead, and
        ' _lowIndex is kept no higher than that position.
        _currentIndex = _list.Count
        _lowIndex = Math.Min(_lowIndex, _currentIndex)
        _highIndex = _currentIndex
        _highIndex = Increment(_highIndex)

        _list.Add(New ListEntry(Me, item))
      End If
      ' A new entry leaves nothing to redo.
      _currentIndex = _highIndex
    End Sub

    ''' <summary>
    '''  Causes the IUndoProvider to lose all monitored change history. This action 
    '''  of accepting changes can't be undone. Any invocation of Redo or Undo after 
    '''  call of AcceptChanges will raise an Exception.
    ''' </summary>
    Public Sub AcceptChanges(Optional mode As Common.Enums.Enums.enumAcceptChangesMode = Common.Enums.Enums.enumAcceptChangesMode.complete) Implements Interfaces.IUndoProviderList.AcceptChanges
      Select Case mode
        Case Common.Enums.Enums.enumAcceptChangesMode.complete
          ' Complete mode is passed on, so nested lists also drop all their history.
          For Each item As ListEntry In _list
            If item IsNot Nothing Then
              item.Dispose(Common.Enums.Enums.enumAcceptChangesMode.complete)
            End If
          Next
          _list.Clear()
          _currentIndex = 0
          _lowIndex = 0
          _highIndex = 0
        Case Common.Enums.Enums.enumAcceptChangesMode.oldestChange
          ' The oldest undoable entry is dropped first; when nothing can be undone, the newest
          ' redo entry goes instead.
          If _lowIndex <> _currentIndex Then
            RemoveAt(_lowIndex, Common.Enums.Enums.enumAcceptChangesMode.oldestChange)
            _lowIndex = Increment(_lowIndex)
          ElseIf _highIndex <> _currentIndex Then
            _highIndex = Decrement(_highIndex)
            RemoveAt(_highIndex, Common.Enums.Enums.enumAcceptChangesMode.oldestChange)
          End If
        Case Common.Enums.Enums.enumAcceptChangesMode.redoStack
          ' Removes every entry from _currentIndex up to _highIndex, newest first.
          While _highIndex <> _currentIndex
            _highIndex = Decrement(_highIndex)
            RemoveAt(_highIndex, Common.Enums.Enums.enumAcceptChangesMode.redoStack)
          End While
      End Select
    End Sub
#End Region

#End Region

#Region "Implementation of IDisposable"
    ''' <summary>
    ''' Cleaning up
    ''' </summary>
    Public Sub Dispose() Implements System.IDisposable.Dispose
      Me.AcceptChanges()
      ' A Nothing identifier makes an owning ListEntry remove this buffer whatever identifier it
      ' stored.
      RaiseEvent Disposed(Me, New Interfaces.IUndoProvider.DisposedEventArgs(Nothing))
    End Sub
#End Region

#Region "Helpers"
    ''' <summary>
    ''' Removes the entry from the buffer
    ''' </summary>
    Private Sub Remove(item As ListEntry)
      RemoveAt(_list.IndexOf(item))
    End Sub

    ''' <summary>
    ''' Removes the entry at the index and moves the following entries down
    ''' </summary>
    Private Sub RemoveAt(index As Integer)
      ' IndexOf returns -1 for an unknown entry, and _highIndex is the free slot past the newest
      ' entry; either leaves the buffer unchanged.
      If index >= 0 AndAlso index <> _highIndex Then
        Dim nextIndex As Integer = Increment(index)
        RemoveAt(index, Common.Enums.Enums.enumAcceptChangesMode.none)
        While nextIndex <> _highIndex
          ' Shifting wraps via Increment, and _currentIndex follows its entry down by one slot.
          _list(index) = _list(nextIndex)
          If _currentIndex = nextIndex Then _currentIndex = index
          index = nextIndex
          nextIndex = Increment(nextIndex)
        End While
        _list(index) = Nothing
        ' If _currentIndex pointed past the newest entry, it stays past it, now one slot lower.
        If _currentIndex = _highIndex Then _currentIndex = index
        _highIndex = index
      End If
    End Sub

    ''' <summary>
    ''' Disposes the entry at the index and clears its slot
    ''' </summary>
    Private Sub RemoveAt(index As Integer, mode As Common.Enums.Enums.enumAcceptChangesMode)
      ' Does not move _lowIndex, _highIndex or _currentIndex; callers adjust them.
      If _list.Count > index AndAlso index >= 0 AndAlso _list(index) IsNot Nothing Then
        ' The identifier is read before Dispose clears the entry's instance. Entries with an empty
        ' or Nothing identifier raise no Disposed event.
        Dim args As New Interfaces.IUndoProvider.DisposedEventArgs(_list(index).Identifier)
        _list(index).Dispose(mode)
        _list(index) = Nothing
        If args.Identifier <> "" Then
          RaiseEvent Disposed(Me, args)
        End If
      End If
    End Sub

    ''' <summary>
    ''' Gets the number of stored entries
    ''' </summary>
    Private ReadOnly Property Count As Integer
      Get
        ' Example with capacity 3 (slots 0 to 3): _lowIndex 2 and _highIndex 1 give 1 + 3 + 1 - 2
        ' = 3 entries, in slots 2, 3 and 0.
        If Not _lowIndex > _highIndex Then
          Return _highIndex - _lowIndex
        End If
        Return _highIndex + _capacity + 1 - _lowIndex
      End Get
    End Property

    ''' <summary>
    ''' Gets the instance at the current position, or the dummy if there is none
    ''' </summary>
    Private ReadOnly Property Current As Interfaces.IUndoProvider
      Get
        ' The shared dummy stands in for an empty or out-of-range slot, so Redo and Undo never
        ' call a member on Nothing.
        If _currentIndex >= _list.Count OrElse _currentIndex < 0 OrElse
          _list(_currentIndex) Is Nothing OrElse _list(_currentIndex).Instance Is Nothing Then
          Return _dummy
        End If
        Return _list(_currentIndex).Instance
      End Get
    End Property

    Private Function Decrement(index As Integer) As Integer
      ' Wraps over the _capacity + 1 slots: with capacity 3, Decrement(0) is 3 and Increment(3) is
      ' 0.
      Return If(index = 0, _capacity, index - 1)
    End Function

    Private Function Increment(index As Integer) As Integer
      Return If(index = _capacity, 0, index + 1)
    End Function
#End Region

  End Class
End Namespace
