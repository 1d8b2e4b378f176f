Imports System.ComponentModel
Imports Lib04.Collections
Imports Lib04.Interfaces
Imports Xunit

Public Class CollectionTests

    <Fact>
    Public Sub List_RaisesListChangingThenListChanged_AndHandledVetoes()
        Dim list As New Lib04.Collections.Generic.List(Of String)
        Dim log As New List(Of String)
        AddHandler list.ListChanging, Sub(s, e)
                                          log.Add("changing " & e.ListChangedType.ToString() & " " & e.NewIndex)
                                          If CType(e, Lib04.Collections.Generic.ListChangedEventArgs(Of String)).Item = "veto" Then CType(e, IEventArgs).Handled = True
                                      End Sub
        AddHandler list.ListChanged, Sub(s, e) log.Add("changed " & e.ListChangedType.ToString() & " " & e.NewIndex)
        Assert.Equal(0, list.Add("a"))
        Assert.Equal(-1, list.Add("veto"))
        list.RemoveAt(0)
        Assert.Equal({"changing ItemAdded 0", "changed ItemAdded 0", "changing ItemAdded 1", "changing ItemDeleted 0", "changed ItemDeleted 0"}, log)
        Assert.Equal(0, list.Count)
        ' The untyped IList rejects an item of another type with the library's message.
        Dim ex = Assert.ThrowsAny(Of Exception)(Sub() CType(list, IList).Add(5))
        Assert.Contains("System.String", ex.Message)
    End Sub

    <Fact>
    Public Sub List_BinarySearchInARange_ReturnsTheIndex()
        Dim list As New Lib04.Collections.Generic.List(Of Integer)({1, 3, 5})
        Assert.Equal(1, list.BinarySearch(0, 3, 3, Comparer(Of Integer).Default))
        ' Not found: the complement of the index of the next larger element.
        Assert.Equal(Not 2, list.BinarySearch(0, 3, 4, Nothing))
    End Sub

    Public Class Person
        Public Property Name As String
        Public Property Age As Integer
    End Class

    <Fact>
    Public Sub BindingList_SortsAndSearches()
        Dim list As New Lib04.Collections.Generic.BindingList(Of Person)(Function(l) New Person, True, True)
        list.Add(New Person With {.Name = "b", .Age = 2})
        list.Add(New Person With {.Name = "c", .Age = 3})
        list.Add(New Person With {.Name = "a", .Age = 1})
        Dim bl As IBindingList = list
        Dim pdName = TypeDescriptor.GetProperties(GetType(Person))("Name")
        bl.ApplySort(pdName, ListSortDirection.Descending)
        Assert.True(bl.IsSorted)
        Assert.Equal(1, bl.Find(pdName, "b"))
        Dim pdAge = TypeDescriptor.GetProperties(GetType(Person))("Age")
        bl.AddIndex(pdAge)
        Assert.Equal("a", list(bl.Find(pdAge, 1)).Name)
        Assert.Equal(-1, bl.Find(pdAge, 9))
    End Sub

    <Fact>
    Public Sub BindingList_RemoveAtWhileSortedRemovesTheSortedItem()
        Dim list As New Lib04.Collections.Generic.BindingList(Of Person)(Function(l) New Person, True, True)
        list.Add(New Person With {.Name = "b"})
        list.Add(New Person With {.Name = "c"})
        list.Add(New Person With {.Name = "a"})
        Dim bl As IBindingList = list
        bl.ApplySort(TypeDescriptor.GetProperties(GetType(Person))("Name"), ListSortDirection.Ascending)
        list.RemoveAt(0)
        bl.RemoveSort()
        Assert.Equal({"b", "c"}, list.Select(Function(p) p.Name).ToArray())
    End Sub

    Private Class UndoStep
        Implements IUndoProvider
        Private ReadOnly _log As List(Of String)
        Private ReadOnly _name As String
        Public Sub New(name As String, log As List(Of String))
            _name = name
            _log = log
        End Sub
        Public ReadOnly Property Identifier As String Implements IUndoProvider.Identifier
            Get
                Return _name
            End Get
        End Property
        Public Sub Redo() Implements IUndoProvider.Redo
            _log.Add("redo " & _name)
        End Sub
        Public Sub Undo() Implements IUndoProvider.Undo
            _log.Add("undo " & _name)
        End Sub
        Public Event Disposed As EventHandler(Of IUndoProvider.DisposedEventArgs) Implements IUndoProvider.Disposed
        Public Sub Dispose() Implements IDisposable.Dispose
            RaiseEvent Disposed(Me, New IUndoProvider.DisposedEventArgs(_name))
        End Sub
    End Class

    <Fact>
    Public Sub UndoBuffer_UndoesAndRedoesInOrder()
        Dim log As New List(Of String)
        Dim buffer As New UndoBuffer(10)
        buffer.Add(New UndoStep("1", log))
        buffer.Add(New UndoStep("2", log))
        Assert.True(buffer.CanUndo)
        Assert.False(buffer.CanRedo)
        buffer.Undo()
        buffer.Undo()
        Assert.False(buffer.CanUndo)
        buffer.Redo()
        Assert.Equal({"undo 2", "undo 1", "redo 1"}, log)
        ' A new step drops what could still be redone.
        buffer.Add(New UndoStep("3", log))
        Assert.False(buffer.CanRedo)
    End Sub

    <Fact>
    Public Sub UndoBuffer_CapacityDropsTheOldest()
        Dim log As New List(Of String)
        Dim buffer As New UndoBuffer(2)
        For Each name In {"1", "2", "3"}
            buffer.Add(New UndoStep(name, log))
        Next
        While buffer.CanUndo
            buffer.Undo()
        End While
        Assert.Equal({"undo 3", "undo 2"}, log)
    End Sub

    <Fact>
    Public Sub UndoBuffer_LoweringCapacityKeepsTheNewestUndoable()
        Dim log As New List(Of String)
        Dim buffer As New UndoBuffer(5)
        For Each name In {"1", "2", "3"}
            buffer.Add(New UndoStep(name, log))
        Next
        buffer.Capacity = 2
        While buffer.CanUndo
            buffer.Undo()
        End While
        Assert.Equal({"undo 3", "undo 2"}, log)
    End Sub

End Class
