' Keeps a current-row position over a model row collection and exposes it both as an IEnumerator
' and as a change-notifying Current property. All position state lives in a CurrencyTrie. Each
' call passes the manager itself, so the trie can locate that manager's slot. A public constructor
' builds a new trie rooted at the table the rows' container is based on, and registers the new
' manager at an index. GetCurrencyManager returns managers for other row collections from that
' same trie, so related managers share one position structure.
Imports System.ComponentModel

Namespace Data

  Partial Public Class CurrencyManager
    Implements INotifyPropertyChanged, System.Collections.IEnumerator

    ''' <summary>
    ''' This manager's slot in the shared trie, fixed at construction.
    ''' </summary>
    Private ReadOnly _trieIndex As Integer
    ''' <summary>
    ''' A single args instance is reused for every notification, since it only carries the property
    ''' name "Current".
    ''' </summary>
    Private Shared ReadOnly _e As New PropertyChangedEventArgs("Current")

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Private Sub OnPropertyChanged()
      RaiseEvent PropertyChanged(Me, _e)
    End Sub

    ''' <summary>
    ''' Implements IEnumerator.Current privately, so it is reachable only through the interface; it
    ''' returns the same row as the public Current.
    ''' </summary>
    Private ReadOnly Property Current2 As Object Implements System.Collections.IEnumerator.Current
      Get
        Return Me._currencyTrie.GetCurrentRow(Me)
      End Get
    End Property

    Public Property Current As ModelRowBase
      Get
        Return Me._currencyTrie.GetCurrentRow(Me)
      End Get
      Set(value As ModelRowBase)
        Me._currencyTrie.SetCurrentRow(Me, value)
      End Set
    End Property

    Public Function GetCurrencyManager(container As ModelRowContainer) As CurrencyManager
      Return GetCurrencyManager(container._rows)
    End Function

    ''' <summary>
    ''' Returns Me for its own rows; any other collection gets its manager from the shared trie, so
    ''' its state stays linked to this one.
    ''' </summary>
    Public Function GetCurrencyManager(rows As Collections.ModelRowCollection) As CurrencyManager
      If rows Is _rows Then Return Me
      Return _currencyTrie.GetOrCreateManager(rows)
    End Function

    Public Function MoveNext() As Boolean Implements System.Collections.IEnumerator.MoveNext
      Return Me._currencyTrie.MoveNext(Me)
    End Function

    ''' <summary>
    ''' Joins an existing trie at a known index instead of creating a new trie.
    ''' </summary>
    Private Sub New(rows As Collections.ModelRowCollection, currencyTrie As CurrencyTrie, trieIndex As Integer)
      Me._rows = rows
      Me._currencyTrie = currencyTrie
      Me._trieIndex = trieIndex
    End Sub

    Public Sub New(container As ModelRowContainer)
      Me.New(container._rows)
    End Sub

    Public Sub New(rows As Collections.ModelRowCollection)
      ' rows.Container must be set, because the new trie is rooted at the table the container is
      ' based on.
      Dim pModelTable As ModelTable = rows.Container.BasedOn
      Me._rows = rows
      Me._currencyTrie = New CurrencyTrie(pModelTable)
      _trieIndex = Me._currencyTrie.IndexOf(Me, pModelTable)
    End Sub

    ''' <summary>
    ''' Reset clears the current row to Nothing.
    ''' </summary>
    Public Sub Reset() Implements System.Collections.IEnumerator.Reset
      Me._currencyTrie.SetCurrentRow(Me, Nothing)
    End Sub

    Public Function NewRow() As ModelRowBase
      Return _currencyTrie.NewRow(Me)
    End Function

    '''<summary>
    ''' contains the index for the current row for
    ''' any given detail/parenttable that holds a
    ''' relation to the given containertable
    ''' </summary>
    Private Structure CurrencyInfo
      ''' <summary>
      ''' For the fields below, -1 means none: no current container row and an empty manager list.
      ''' </summary>
      Public CurrentContainerRowIndex As Integer
      Public FirstManagerIndex As Integer
      Public LastManagerIndex As Integer
      Public ReadOnly RelationIndex As Integer
      ''' <summary>
      ''' Shared value that has no relation (index -1) and no position.
      ''' </summary>
      Public Shared ReadOnly Empty As New CurrencyInfo(-1)
      Public Sub New(relationIndex As Integer)
        Me.RelationIndex = relationIndex
        Me.CurrentContainerRowIndex = -1
        Me.FirstManagerIndex = -1
        Me.LastManagerIndex = -1
      End Sub
    End Structure

    ''' <summary>
    ''' contains the next indexes for the one linked list
    ''' </summary>
    Private Structure CurrencyManagerEntry
      Public ReadOnly Manager As CurrencyManager
      ''' <summary>
      ''' Index of the next entry in the manager list; -1 marks the end of the list.
      ''' </summary>
      Public NextEntryIndex As Integer
      Public Sub New(manager As CurrencyManager)
        Me.Manager = manager
        Me.NextEntryIndex = -1
      End Sub
    End Structure

  End Class

End Namespace
