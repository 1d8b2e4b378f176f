' Copies the child rows of one child table during a parent-row deep copy. The table's DeepCopy
' makes one controller per child table, passes it every source/target parent pair through
' CompileChildRows, and then calls Copy once. CompileChildRows only decides which target row each
' source child row becomes, sets its link column and records the pair in _map. Copy then adds the
' new rows and hands all pairs to the child table's DeepCopy, which copies their values and
' repeats the process one level down.
Option Explicit On

Imports System.Data
Imports ObroFen.Collections.Generic

Namespace Data
Partial Public Class ModelTable

    Private Class DeepCopyController

        Private _childTable As ModelTable
        Private _parentTable As ModelTable
        Private _relations As New List(Of ModelRelation)
        ''' <summary>
        ''' Maps each source child row to its target row; a row that is already a value here is
        ''' never reused for another source row.
        ''' </summary>
        Private _map As New PeerToPeerDictionary(Of ModelRow, ModelRow)

        Public Sub New(relation As ModelRelation)
            _childTable = relation.ChildTable
            _parentTable = relation.ParentTable
            _relations.Add(relation)
        End Sub

        Public Sub AddRelation(relation As ModelRelation)
            _relations.Add(relation)
        End Sub

        ''' <summary>
        ''' Only nested relations and relations whose parent is the child table itself are followed.
        ''' Existing unmapped children of the target parent are reused in order before new rows are
        ''' made: three source children and one existing target child give one reused row and two
        ''' new detached rows.
        ''' </summary>
        Public Sub CompileChildRows(parentSourceRow As ModelRow, parentTargetRow As ModelRow)
            For Each relation As ModelRelation In _relations
                Dim nested As Boolean = relation.Nested
                If nested OrElse relation.ParentTable Is _childTable Then
                    Dim sourceRows As Queue(Of ModelRow) = GetChildRows(parentSourceRow, relation, Function(currentRow As ModelRow) nested OrElse currentRow.IsWellFormed(relation))
                    Dim targetRows As Queue(Of ModelRow) = GetChildRows(parentTargetRow, relation, Function(currentRow As ModelRow) Not _map.ContainsValue(currentRow) AndAlso (nested OrElse currentRow.IsWellFormed(relation)))
                    Dim targetRow As ModelRow
                    Dim relatedRelation As ModelRelation

                    While sourceRows.Count > 0
                        Dim sourceRow As ModelRow = sourceRows.Dequeue
                        ' A source row reached again through another relation or parent keeps its
                        ' target and only has its link column repointed.
                        If _map.ContainsKey(sourceRow) Then
                            _map.Item(sourceRow).Value(relation.ChildColumn) = parentTargetRow.Value(relation.ParentColumn)
                        Else
                            targetRow = If(targetRows.Count > 0, targetRows.Dequeue, CType(_childTable.NewRow, ModelRow))
                            targetRow.Value(relation.ChildColumn) = parentTargetRow.Value(relation.ParentColumn)
                            ' For a non-nested relation the target also takes the source's value
                            ' for the child table's nesting relation.
                            If Not relation.Nested Then
                                relatedRelation = _childTable.NestedInRelation
                                If relatedRelation IsNot Nothing Then
                                    targetRow.Value(relatedRelation.ChildColumn) = sourceRow.Value(relatedRelation.ChildColumn)
                                End If
                            End If

                            _map.Add(sourceRow, targetRow)
                        End If
                    End While
                End If
            Next
        End Sub

        Public Sub Copy()
            If _map.Count > 0 Then
                Dim _children As ModelRow() = CType(Array.CreateInstance(GetType(ModelRow), _map.Count), ModelRow())
                Dim _rows As ModelRow() = CType(Array.CreateInstance(GetType(ModelRow), _map.Count), ModelRow())
                Dim index As Integer = 0

                For Each de As KeyValuePair(Of ModelRow, ModelRow) In _map
                    _children(index) = de.Key
                    _rows(index) = de.Value

                    ' Rows made by NewRow are still detached, so they are added here before the
                    ' recursive copy.
                    If de.Value.State = DataRowState.Detached Then
                        _childTable.AddRow(de.Value)
                    End If
                    index += 1
                Next

                ' True stops the link columns set in CompileChildRows from being overwritten with
                ' the source's values.
                _childTable.DeepCopy(_children, _rows, True)
            End If
        End Sub

        Private Function GetChildRows(parentRow As ModelRow, childRelation As ModelRelation, fnAcceptRow As Func(Of ModelRow, Boolean)) As Queue(Of ModelRow)
            Dim result As New Queue(Of ModelRow)

            ' A view of Nothing yields an empty queue; each view row is taken through BasedOn.
            Using view As ModelView = _parentTable.CreateDeepCopyChildView(childRelation, parentRow)
                If view IsNot Nothing Then
                    For i = 0 To view._rows.Count - 1
                        Dim row As ModelRow = view._rows(i).BasedOn
                        If fnAcceptRow(row) Then
                            result.Enqueue(row)
                        End If
                    Next
                End If
            End Using

            Return result
        End Function

    End Class

End Class
End Namespace
