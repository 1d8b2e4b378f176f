' Provides the base for read-only computed columns bound to a table, whose lifetime follows a
' reference count. The constructor binds the expression to its table and optionally takes the
' first reference. AddRef and ReleaseRef adjust the count under a lock shared by all expressions,
' and the release that brings the count to zero removes the expression from the table's
' Expressions and disposes it. Value conversion is identity and value writes through InitRow are
' ignored. GetChildRows gives subclasses a depth-first walk from a row down a relation path using
' single-column indexes.
Imports ObroFen.Common

Namespace Data
    Public MustInherit Class ModelExpression
        Inherits ModelColumn
        Implements Interfaces.IModelExpression

        Protected Sub New(table As ModelTable, name As String, addRef As Boolean)
            MyBase.New(name, New ModelColumnFilter() {})
            _container = table
            _table = table
            ' With addRef False the count starts at 0, so an AddRef and ReleaseRef pair is needed
            ' before removal; ReleaseRef at 0 does nothing.
            _refCounter = If(addRef, 1, 0)
            InitStorage()
        End Sub

        Public Overridable Sub AddRef() Implements Interfaces.IModelExpression.AddRef
            SyncLock _syncObject
                _refCounter += 1
            End SyncLock
        End Sub

        Public Overridable Sub ReleaseRef() Implements Interfaces.IModelExpression.ReleaseRef
            Dim doRemove As Action = Nothing
            ' The lock is Shared, so reference counting is serialized across all expressions, not
            ' just this one.
            SyncLock _syncObject
                If _refCounter > 0 Then
                    _refCounter -= 1
                    If _refCounter = 0 Then
                        doRemove = Sub()
                                       _table.Expressions.Remove(Me)
                                       Dispose()
                                   End Sub
                    End If
                End If
            End SyncLock
            ' Removal and Dispose run after the shared lock is released; e.g. counts going 2, 1, 0
            ' remove the expression only on the last call.
            If doRemove IsNot Nothing Then
                doRemove()
            End If
        End Sub

        Public NotOverridable Overrides Function Copy() As ModelColumn
            ' Sealed, so every parameterless copy goes through the Copy(Boolean) overload with
            ' True.
            Return Copy(True)
        End Function

        ''' <summary>
        ''' Values pass through unchanged in both directions, and Converter returns Nothing.
        ''' </summary>
        Public Overrides Function Convert(serviceProvider As Interfaces.IServiceProvider, value As Object) As Object
            Return value
        End Function

        Public Overrides Function ConvertBack(serviceProvider As Interfaces.IServiceProvider, value As Object, currentValue As Object) As Object
            Return value
        End Function

        Public Overrides ReadOnly Property Converter As Interfaces.IValueConverter
            Get
                Return Nothing
            End Get
        End Property

        Public Function EvaluateAsObject(row As ModelRow, storeResult As Boolean) As Object
            Return EvaluateAsObjectCore(row, storeResult)
        End Function

        ''' <summary>
        ''' Yields only rows at the last level of relationPath. Each level's rows come from a
        ''' single-column index on the relation's ChildColumn, keyed by the parent row's
        ''' ParentColumn value.
        ''' </summary>
        Protected Shared Iterator Function GetChildRows(ancestorRow As ModelRow, relationPath As ModelRelation()) As IEnumerable(Of ModelRow)
            Dim lastLevel = relationPath.Length - 1
            Dim enumerators As New Stack(Of IEnumerator(Of ModelRowBase))
            Dim table = CType(ancestorRow.Container, ModelTable)
            Dim indexContainer = table.IndexContainer
            Dim level As Integer
            Dim relation As ModelRelation
            ' Levels whose parent container is not the ancestor's table get the empty enumerator,
            ' so stack depth tracks level. If no level matches, every pushed enumerator is empty
            ' and nothing is yielded.
            For level = 0 To lastLevel
                relation = relationPath(level)
                If relation.ParentContainer Is table Then
                    enumerators.Push(indexContainer.GetIndex(New ModelColumn() {relation.ChildColumn})(New Object() {ancestorRow(relation.ParentColumn)}).GetEnumerator())
                    Exit For
                End If
                enumerators.Push(_emptyEnumerator)
            Next
            ' A row at an inner level pushes its children and descends, and an exhausted
            ' enumerator is popped as level goes up. For a path [R0, R1], all R1 children of one
            ' R0 child are yielded before the next R0 child is read.
            Do While enumerators.Count <> 0
                Dim enumerator = enumerators.Peek()
                If enumerator.MoveNext() Then
                    If level = lastLevel Then
                        ' At the last level the remaining rows are drained in one pass, then the
                        ' enumerator is popped.
                        Do
                            Yield CType(enumerator.Current, ModelRow)
                        Loop While enumerator.MoveNext()
                        level -= 1
                        enumerators.Pop()
                    Else
                        level += 1
                        relation = relationPath(level)
                        enumerators.Push(indexContainer.GetIndex(New ModelColumn() {relation.ChildColumn})(New Object() {enumerator.Current(relation.ParentColumn)}).GetEnumerator())
                    End If
                Else
                    level -= 1
                    enumerators.Pop()
                End If
            Loop
        End Function

        ''' <summary>
        ''' Per-row initialisation hook for subclasses; it does nothing here.
        ''' </summary>
        Public Overridable Overloads Sub InitRow(row As ModelRow)

        End Sub

        ''' <summary>
        ''' Ignores the supplied value, so nothing is written for the row.
        ''' </summary>
        <Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)>
        <CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1801:ReviewUnusedParameters", MessageId:="value")>
        Public Overrides Sub InitRow(row As ModelRowBase, value As Object)
        End Sub

        ''' <summary>
        ''' Always read-only; assignments are ignored.
        ''' </summary>
        Public Overrides Property IsReadOnly As Boolean
            Get
                Return True
            End Get
            Set(value As Boolean)
            End Set
        End Property

        Public Overridable ReadOnly Property Table As ModelTable Implements Interfaces.IModelExpression.Table
            Get
                Return _table
            End Get
        End Property

        Friend ReadOnly _table As ModelTable
        Private _refCounter As Integer

        Private Shared ReadOnly _syncObject As New Object
        ''' <summary>
        ''' A single instance shared by every walk; it never yields a row.
        ''' </summary>
        Private Shared ReadOnly _emptyEnumerator As IEnumerator(Of ModelRowBase) = Common.Generic.EmptyEnumerator(Of ModelRowBase).Instance
    End Class
End Namespace
