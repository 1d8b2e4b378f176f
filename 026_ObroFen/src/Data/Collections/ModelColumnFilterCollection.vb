' Collects column filters grouped by the model table that holds each filter's column, and once
' sealed turns them into boolean row-filter expressions registered on those tables. Add and Clear
' take effect only until Seal runs, and GetExpression, GetRowFilterExpression and Rows all call
' Seal first, so the first read freezes the set. Seal builds one expression per filtered table and
' wraps those of non-root tables in exists tests over the root container table. It then combines
' them into a single expression and classifies the collection through SetTableKind. Rows uses that
' combined expression, plus the parent key of a given row, as a lookup key into an index on the
' column's container.
Imports ObroFen.Collections.Generic

Namespace Data.Collections
    Partial Public Class ModelColumnFilterCollection
        ''' <summary>
        ''' Starts Undefined and is changed only by SetTableKind while Seal runs; once it reaches
        ''' Root no later call changes it.
        ''' </summary>
        Private _tableKind As PatConstants.enumTableKind = PatConstants.enumTableKind.Undefined

        Public Sub New(ByVal column As ModelColumn)
            _column = column
        End Sub

        ''' <summary>
        ''' A filter whose column is not held in a ModelTable is dropped without error, and so is
        ''' any filter added after sealing; the first accepted filter creates the table-to-filters
        ''' map.
        ''' </summary>
        Public Sub Add(ByVal filter As ModelColumnFilter)
            If filter.Column.Container Is Nothing _
                OrElse TypeOf filter.Column.Container IsNot ModelTable Then
                Return
            End If
            If _filters Is Nothing Then
                _filters = New OneToManyDictionary(Of ModelTable, ModelColumnFilter)
                _filters.Add(CType(filter.Column.Container, ModelTable), filter)
            ElseIf Not _filters.IsSealed Then
                _filters.Add(CType(filter.Column.Container, ModelTable), filter)
            End If
        End Sub

        ''' <summary>
        ''' Drops all filters by discarding the map, but only before sealing; a sealed collection
        ''' keeps its filters.
        ''' </summary>
        Public Sub Clear()
            If _filters IsNot Nothing _
                AndAlso Not _filters.IsSealed Then
                _filters = Nothing
            End If
        End Sub
        Public ReadOnly Property ContainsFilter As Boolean
            Get
                Return _filters IsNot Nothing _
                    AndAlso _filters.KeyCount > 0
            End Get
        End Property

        ''' <summary>
        ''' True only when at least one filter was added for the given table.
        ''' </summary>
        Public Default ReadOnly Property ContainsTable(table As ModelTable) As Boolean
            Get
                Return _filters IsNot Nothing AndAlso _filters.ContainsKey(table)
            End Get
        End Property

        ''' <summary>
        ''' Seal builds the combined expression on first use; it is Nothing when no filters exist or
        ''' none of them produced an expression.
        ''' </summary>
        Public Function GetExpression() As Data.Generic.ModelExpression(Of Boolean)
            Seal()
            Return _expression
        End Function

        ''' <summary>
        ''' The root container table gets the combined expression, and any other table gets its own
        ''' expression stored by Seal, or Nothing when it has none.
        ''' </summary>
        Public Function GetRowFilterExpression(ByVal table As ModelTable) As Data.Expressions.RowFilterExpression
            Seal()
            If _filters Is Nothing Then
                Return Nothing
            ElseIf table Is _column.Root.Container Then
                Return _expression
            ElseIf _rowFilterExpressions IsNot Nothing _
                AndAlso _rowFilterExpressions.TryGetValue(table, Nothing) Then
                Return _rowFilterExpressions(table)
            Else
                Return Nothing
            End If
        End Function

        Public ReadOnly Property Keys As ModelTable()
            Get
                If _filters IsNot Nothing Then
                    Return _filters.Keys
                Else
                    Return {}
                End If
            End Get
        End Property

        ''' <summary>
        ''' Returns rows of the root's base table that pass the combined filter and, when baseRow's
        ''' table is reached through nested relations, belong to baseRow. For example, with a filter
        ''' and a matching relation, the index is built over {combined expression, parent-column
        ''' expression} and looked up with {True, baseRow's parent-column value}; with neither, all
        ''' rows of the base table come back.
        ''' </summary>
        Public ReadOnly Property Rows(ByVal baseRow As ModelRow) As ModelRowCollection
            Get
                Dim baseTable As ModelTable
                Dim relation As ModelRelation
                Dim keyValues As List(Of Object)
                Dim valueExpressions As List(Of ModelExpression)
                Dim instanceExpression As ModelExpression

                If _column.Container Is Nothing Then
                    Return Nothing
                End If

                baseTable = _column.Root.Container.BasedOn
                relation = baseTable.NestedInRelation

                keyValues = New List(Of Object)
                valueExpressions = New List(Of ModelExpression)

                Seal()
                If _expression IsNot Nothing Then
                    keyValues.Add(True)
                    valueExpressions.Add(_expression)
                End If

                ' Climbs nested relations until reaching the one whose parent is baseRow's table;
                ' if there is none, relation ends as Nothing and no parent key is used.
                Do While relation IsNot Nothing AndAlso relation.ParentTable IsNot baseRow.Table
                    relation = relation.ParentTable.NestedInRelation
                Loop
                If relation IsNot Nothing Then
                    instanceExpression = Common.GenericFactory.Factory(relation.ParentColumn.PropertyType) _
                                                        .CreateParentColumnExpression(baseTable, relation.ParentColumn, True)
                    ' AddExpression may return Nothing, and then the parent key is left out too,
                    ' so keys and expressions stay the same length and in matching order.
                    instanceExpression = baseTable.AddExpression(instanceExpression)
                    If instanceExpression IsNot Nothing Then
                        keyValues.Add(baseRow(relation.ParentColumn))
                        valueExpressions.Add(instanceExpression)
                    End If
                End If

                If valueExpressions.Count = 0 Then
                    Return baseTable._rows
                Else
                    Return _column.Container.IndexContainer.GetIndex(valueExpressions.ToArray).Item(keyValues.ToArray)
                End If

            End Get
        End Property

        ''' <summary>
        ''' Runs its body once, because sealing the map first turns later Add, Clear and Seal calls
        ''' into no-ops.
        ''' </summary>
        Public Sub Seal()
            If _filters IsNot Nothing _
                AndAlso Not _filters.IsSealed Then

                Dim basedOn As ModelTable = _column.Container.BasedOn
                Dim current As ModelTable = CType(_column.Root.Container, ModelTable)
                Dim expressions As New List(Of ModelColumnFilter)
                Dim expression As Data.Expressions.RowFilterExpression
                Dim existsExpression As Data.Generic.ModelExpression(Of Boolean)

                _filters.Seal()
                SetTableKind(basedOn, current)

                For Each table As ModelTable In _filters.Keys

                    ' Builds one row filter from this table's filters and registers it on the
                    ' table; a Nothing result means the table contributes nothing.
                    expression = CType(table.AddExpression(Data.Expressions.RowFilterExpression.CreateRowFilterExpression( _
                                                                table _
                                                                , True _
                                                                , _filters.Values(table) _
                                                                               )), Data.Expressions.RowFilterExpression)

                    If expression IsNot Nothing Then
                        ' Filters on the root container table are used directly; other tables keep
                        ' their expression per table and enter the root filter as an exists test
                        ' over the root table's current rows.
                        If table Is current Then
                            ' Adding True yields a ModelColumnFilter that requires the expression
                            ' to be True.
                            expressions.Add(expression + True)
                        Else
                            If _rowFilterExpressions Is Nothing Then
                                _rowFilterExpressions = New Dictionary(Of ModelTable, Data.Expressions.RowFilterExpression)
                            End If
                            _rowFilterExpressions(table) = expression
                            existsExpression = current.AddExpression(Data.Expressions.ExistsExpression.CreateExpression(current _
                                                                                                                        , expression _
                                                                                                                        , DataViewRowState.CurrentRows _
                                                                                                                        , True))
                            If existsExpression IsNot Nothing Then
                                expressions.Add(existsExpression + True)
                            End If
                        End If

                    End If

                    ' Every filtered table updates the classification after the call made for the
                    ' root table.
                    SetTableKind(basedOn, table)

                Next

                ' With no usable expressions _expression stays unset, a single one is used
                ' directly, and several are combined into one row filter on the root table.
                Select Case expressions.Count
                    Case 0
                    Case 1
                        _expression = expressions(0).Column
                    Case Else
                        _expression = CType(current.AddExpression( _
                                            Data.Expressions.RowFilterExpression.CreateRowFilterExpression( _
                                                 current _
                                                , True _
                                                , expressions.ToArray _
                                                                         )), Data.Expressions.RowFilterExpression)
                End Select
            End If
        End Sub

        Public ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return _tableKind
            End Get
        End Property

        ''' <summary>
        ''' Classifies the filtered tables relative to basedOn: basedOn itself turns an already set
        ''' kind into Root, a table with no parent forces Root, one remembered direct child of
        ''' basedOn gives Mixed, and a second distinct child, or any deeper table that is not an
        ''' obsolete-kind grandchild, forces Root.
        ''' </summary>
        Private Sub SetTableKind(ByVal basedOn As ModelTable, ByVal current As ModelTable)
            ' As a Static local in an instance method it persists across calls on the same
            ' instance and remembers the first child of basedOn that was seen.
            Static obsoleteTableKindTable As ModelTable = Nothing
            If _tableKind = PatConstants.enumTableKind.Root Then
                Return
            ElseIf basedOn Is current Then
                If _tableKind <> PatConstants.enumTableKind.Undefined Then
                    _tableKind = PatConstants.enumTableKind.Root
                Else
                    Return
                End If

            Else
                Dim parentTable As ModelTable = current.ParentTable
                If parentTable Is Nothing _
                    Then

                    _tableKind = PatConstants.enumTableKind.Root
                    Return

                ElseIf parentTable Is basedOn Then
                    ' A direct child of obsolete kind settles the result: Obsolete only when no
                    ' filters are held, otherwise Root.
                    If TypeOf current Is Specialized.ModelTable AndAlso CType(current, Specialized.ModelTable).TableKind = PatConstants.enumTableKind.Obsolete Then
                        _tableKind = If(_filters.KeyCount = 0, PatConstants.enumTableKind.Obsolete, PatConstants.enumTableKind.Root)
                        Return

                    ElseIf obsoleteTableKindTable Is Nothing Then
                        obsoleteTableKindTable = current
                        _tableKind = PatConstants.enumTableKind.Mixed
                    ElseIf obsoleteTableKindTable Is current Then

                    Else
                        _tableKind = PatConstants.enumTableKind.Root
                        Return
                    End If

                ElseIf TypeOf current Is Specialized.ModelTable AndAlso CType(current, Specialized.ModelTable).TableKind = PatConstants.enumTableKind.Obsolete _
                    AndAlso parentTable.ParentTable Is basedOn Then

                    ' An obsolete-kind grandchild counts as its parent, a child of basedOn, under
                    ' the same remembered-child rule.
                    If obsoleteTableKindTable Is Nothing Then
                        obsoleteTableKindTable = parentTable
                        _tableKind = PatConstants.enumTableKind.Mixed
                    ElseIf obsoleteTableKindTable Is parentTable Then

                    Else
                        _tableKind = PatConstants.enumTableKind.Root
                        Return
                    End If

                Else
                    ' Any table deeper than that, or outside basedOn, forces Root.
                    _tableKind = PatConstants.enumTableKind.Root
                    Return

                End If

            End If

        End Sub


        Public ReadOnly Property Values As ModelColumnFilter()
            Get
                If _filters IsNot Nothing Then
                    Return _filters.Values
                Else
                    Return {}
                End If
            End Get
        End Property

        ''' <summary>
        ''' Filters for one table; an empty array comes back when no filters have been added at all.
        ''' </summary>
        Public ReadOnly Property Values(ByVal key As ModelTable) As ModelColumnFilter()
            Get
                If _filters IsNot Nothing Then
                    Return _filters.Values(key)
                Else
                    Return {}
                End If

            End Get
        End Property
    End Class

End Namespace
