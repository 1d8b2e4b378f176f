Namespace Data

  Partial Public Class CurrencyManager

    Private ReadOnly _rows As Collections.ModelRowCollection
    Private ReadOnly _currencyTrie As CurrencyTrie

    ''' <summary>
    ''' The current rows of a family of tables, one slot per table, shared by all managers made
    ''' from one root manager: a manager shows the slot's row where its rows hold it.
    ''' </summary>
    Private Class CurrencyTrie

      Private ReadOnly _slots As New Dictionary(Of ModelTable, Integer)
      Private ReadOnly _currentRows As New List(Of ModelRowBase)
      Private ReadOnly _managers As New List(Of CurrencyManagerEntry)
      Private ReadOnly _firstManager As New List(Of Integer)

      Public Sub New(root As ModelTable)
        SlotOf(root)
      End Sub

      Private Function SlotOf(table As ModelTable) As Integer
        SyncLock _slots
          Dim slot As Integer
          If Not _slots.TryGetValue(table, slot) Then
            slot = _currentRows.Count
            _slots.Add(table, slot)
            _currentRows.Add(Nothing)
            _firstManager.Add(-1)
          End If
          Return slot
        End SyncLock
      End Function

      ''' <summary>
      ''' Enters manager under the slot of table; gives the slot.
      ''' </summary>
      Public Function IndexOf(manager As CurrencyManager, table As ModelTable) As Integer
        Dim slot = SlotOf(table)
        SyncLock _slots
          Dim entry As New CurrencyManagerEntry(manager) With {.NextEntryIndex = _firstManager(slot)}
          _managers.Add(entry)
          _firstManager(slot) = _managers.Count - 1
        End SyncLock
        Return slot
      End Function

      Public Function GetOrCreateManager(rows As Collections.ModelRowCollection) As CurrencyManager
        Dim table As ModelTable = rows.Container.BasedOn
        Dim slot = SlotOf(table)
        SyncLock _slots
          Dim i = _firstManager(slot)
          While i <> -1
            If _managers(i).Manager._rows Is rows Then Return _managers(i).Manager
            i = _managers(i).NextEntryIndex
          End While
        End SyncLock
        Dim result As New CurrencyManager(rows, Me, slot)
        IndexOf(result, table)
        Return result
      End Function

      ''' <summary>
      ''' The slot's row as manager shows it: the view row over it where the manager lists view
      ''' rows, Nothing where its rows do not hold it.
      ''' </summary>
      Public Function GetCurrentRow(manager As CurrencyManager) As ModelRowBase
        Dim current = _currentRows(manager._trieIndex)
        If current Is Nothing Then Return Nothing
        For Each row As ModelRowBase In manager._rows
          If row Is current OrElse row.BasedOn() Is current Then Return row
        Next
        Return Nothing
      End Function

      Public Sub SetCurrentRow(manager As CurrencyManager, row As ModelRowBase)
        Dim slot = manager._trieIndex
        Dim current As ModelRowBase = If(row Is Nothing, Nothing, row.BasedOn())
        If _currentRows(slot) Is current Then Return
        _currentRows(slot) = current
        Dim managers As New List(Of CurrencyManager)
        SyncLock _slots
          Dim i = _firstManager(slot)
          While i <> -1
            managers.Add(_managers(i).Manager)
            i = _managers(i).NextEntryIndex
          End While
        End SyncLock
        For Each m In managers
          m.OnPropertyChanged()
        Next
      End Sub

      ''' <summary>
      ''' Moves to the row after the current one in manager's rows (the first where none is current).
      ''' </summary>
      Public Function MoveNext(manager As CurrencyManager) As Boolean
        Dim rows = manager._rows
        Dim current = GetCurrentRow(manager)
        Dim index = If(current Is Nothing, -1, rows.IndexOf(current))
        If index + 1 >= rows.Count Then Return False
        SetCurrentRow(manager, rows(index + 1))
        Return True
      End Function

      Public Function NewRow(manager As CurrencyManager) As ModelRowBase
        Return manager._rows.Container.NewRow()
      End Function

    End Class

  End Class

End Namespace
