' Turns a JSONProvider table, and the tables nested under it through child relations, into a
' Data.ModelTable tree with columns, relations, rows and row and column constraints. A Convert
' overload creates a root builder, whose BuildTable first walks the nested relations recursively
' to create child model tables, their columns and, through a relation builder collection shared by
' the whole tree, their ModelRelations. It then fills the root table on the calling thread and
' hands the child builders to a Parallel, each child filled before its own children are scheduled.
' The shared Fill loads rows and reads constraint flags from columns prefixed with ¶, and
' UpdateColumns copies column attributes, multi-language column links and value lists.
' RelationBuilder collects the parent and child model columns of one relation and adds the
' ModelRelation once both are known.
Option Explicit On
Option Strict On

Imports ObroFen.Data.DataSource
Imports ObroFen.Collections.Generic
Imports ObroFen.Common
Imports ObroFen.Data.Collections
Imports ObroFen.Threading
Imports PatConstants


Namespace Data.Runtime
    Partial Public Class JsonTableBuilder

        Private _dtSource As JSONProvider.Table
        ''' <summary>
        ''' The builder whose table this one is nested under; Nothing for the root builder.
        ''' </summary>
        Private _parent As JsonTableBuilder
        ''' <summary>
        ''' Created by the root builder over its result's Relations and handed on to every nested
        ''' builder, so all tables in the tree register relations and columns in one collection.
        ''' </summary>
        Private _relationBuilderCollection As JsonRelationBuilderCollection

        Private _startRowIndex As Integer

        ''' <summary>
        ''' Uses the default factories and lets a new result table be created.
        ''' </summary>
        Public Shared Function Convert(ByVal dtSource As JSONProvider.Table, ByVal useSingleThread As Boolean) As Data.ModelTable

            Return Convert(dtSource, useSingleThread, AddressOf CreateModelTable, AddressOf CreateModelColumn)

        End Function

        Public Shared Function Convert(ByVal dtSource As JSONProvider.Table, ByVal useSingleThread As Boolean, ByVal tableFactory As Func(Of JSONProvider.Table, Data.ModelTable, Data.ModelTable), ByVal columnFactory As Func(Of JSONProvider.Column, Boolean, ModelColumn)) As Data.ModelTable

            Return Convert(dtSource, Nothing, useSingleThread, tableFactory, columnFactory)

        End Function

        ''' <summary>
        ''' When result is given it is filled in place instead of a new table from the factory, and
        ''' BuildTableScheme reuses any of its columns whose names match source columns.
        ''' </summary>
        Public Shared Function Convert(ByVal dtSource As JSONProvider.Table, ByVal result As Data.ModelTable, ByVal useSingleThread As Boolean) As Data.ModelTable

            Return Convert(dtSource, result, useSingleThread, AddressOf CreateModelTable, AddressOf CreateModelColumn)

        End Function

        ''' <summary>
        ''' Every other Convert overload ends here.
        ''' </summary>
        Public Shared Function Convert(ByVal dtSource As JSONProvider.Table, ByVal result As Data.ModelTable, ByVal useSingleThread As Boolean, ByVal tableFactory As Func(Of JSONProvider.Table, Data.ModelTable, Data.ModelTable), ByVal columnFactory As Func(Of JSONProvider.Column, Boolean, ModelColumn)) As Data.ModelTable

            Dim builder As New JsonTableBuilder(dtSource, Nothing, result, tableFactory, columnFactory)

            builder.BuildTable(useSingleThread)
            Return builder._result

        End Function

        Private Sub New(ByVal dtSource As JSONProvider.Table, ByVal parent As JsonTableBuilder, ByVal result As Data.ModelTable, ByVal tableFactory As Func(Of JSONProvider.Table, Data.ModelTable, Data.ModelTable), ByVal columnFactory As Func(Of JSONProvider.Column, Boolean, ModelColumn))

            With dtSource
                _dtSource = dtSource
                ' A Nothing factory falls back to the default, so later calls to _tableFactory and
                ' _columnFactory never see Nothing.
                _tableFactory = If(tableFactory, AddressOf CreateModelTable)
                _columnFactory = If(columnFactory, AddressOf CreateModelColumn)
                _parent = parent
                ' The parent's model table is passed to the factory, so a nested table is created
                ' under the table it belongs to.
                _result = If(result, _tableFactory(dtSource, If(parent Is Nothing, Nothing, parent._result)))
                _relationBuilderCollection = If(parent Is Nothing, New JsonRelationBuilderCollection(_result.Relations), parent._relationBuilderCollection)
            End With

        End Sub

        Private Sub BuildTable(ByVal useSingleThread As Boolean)

            ' Each key of this tree is a nested child builder, and the branch under it holds the
            ' builders for tables nested inside that child.
            Dim builderList As New Tree(Of JsonTableBuilder, Object, Object)
            ' Builds an action that, for every builder in a branch, schedules one job that fills
            ' that builder's table and then schedules the same for its own branch, so a parent
            ' table is always filled before its children start.
            Dim parallelAction As Func(Of Tree(Of JsonTableBuilder, Object, Object), Parallel, Action) =
                Function(branch As Tree(Of JsonTableBuilder, Object, Object), branchParallel As Parallel)
                    Return Sub()
                               For Each builder As JsonTableBuilder In branch.Branches.Keys
                                   branchParallel.ExecuteParallel(Sub(innerParallel As Parallel)
                                                                      ' This Fill overload loads from a copy of the source
                                                                      ' table, not the shared instance.
                                                                      builder.Fill(branchParallel)
                                                                      parallelAction(branch(builder), branchParallel).Invoke()
                                                                  End Sub)
                               Next
                           End Sub
                End Function

            ' The whole schema, nested tables included, is created before any rows are loaded, so
            ' relations exist when child rows arrive.
            BuildTableScheme(_dtSource, _result, builderList)

            ' The root table is filled on the calling thread, before any parallel work begins.
            Me.Fill()

            ' With no nested tables, no Parallel is created at all.
            If builderList.Branches.Count > 0 Then

                Dim ParentParallel As Parallel

                ' useSingleThread selects the Parallel constructor that takes 1 instead of False.
                If useSingleThread Then
                    ParentParallel = New Parallel(1, True)
                Else
                    ParentParallel = New Parallel(False, True)
                End If
                ' Parallel_Done removes this handler again once the Parallel raises Done.
                AddHandler ParentParallel.Done, AddressOf Parallel_Done

                ParentParallel.AddOwner(_result)

                ParentParallel.ExecuteParallel(Sub(p As Parallel) parallelAction(builderList, p).Invoke())

            End If

        End Sub

        Private Sub BuildTableScheme(ByVal dt As JSONProvider.Table,
                                     ByVal mt As Data.ModelTable,
                                     ByVal builderList As Tree(Of JsonTableBuilder, Object, Object))

            Dim SortedRelations As JSONProvider.Relation()
            Dim PrimaryKeyColumn As JSONProvider.Column

            ' Leaf child tables (no child relations of their own) sort first, then by relation
            ' name; relations R1 (non-leaf), R2 and R3 (leaves) are processed as R2, R3, R1.
            SortedRelations =
                (From relation As JSONProvider.Relation In dt.ChildRelations
                 Select relation
                 Order By If(relation.ChildTable.ChildRelations.Count = 0, 0, 1),
                          relation.RelationName).ToArray

            For Each dr As JSONProvider.Relation In SortedRelations

                ' Only when the shared collection's Add returns True and the relation is nested is
                ' a child builder created and descended into.
                If _relationBuilderCollection.Add(dr) AndAlso dr.Nested Then

                    ' A child table that the result already holds under this relation name is
                    ' reused; otherwise the factory creates one under mt.
                    Dim childTable As Data.ModelTable = If(mt.Relations.ChildTable(dr.RelationName), _tableFactory(dr.ChildTable, mt))

                    Dim builder As New JsonTableBuilder(dr.ChildTable, Me, childTable, _tableFactory, _columnFactory)

                    ' builderList(builder) yields the subtree keyed by the new builder, so the
                    ' recursion records grandchildren beneath it.
                    BuildTableScheme(dr.ChildTable, childTable, builderList(builder))

                End If

            Next

            ' Primary key lookup order: the table's own PrimaryKey, then for tables whose name
            ' starts with LISTING (any case) CommonFunctions.GetPKeyColumn, then a column named
            ' PKEY.
            PrimaryKeyColumn = dt.PrimaryKey

            If PrimaryKeyColumn Is Nothing AndAlso If(dt.TableName, String.Empty).StartsWith("LISTING", StringComparison.OrdinalIgnoreCase) Then
                PrimaryKeyColumn = CommonFunctions.GetPKeyColumn(dt)
            End If

            If PrimaryKeyColumn Is Nothing AndAlso dt.ContainsColumn("PKEY") Then
                PrimaryKeyColumn = dt("PKEY")
            End If

            For Each dc As JSONProvider.Column In dt.Columns
                With dc
                    ' An existing model column of the same name is reused; only otherwise is the
                    ' factory asked, marked as key only if it is the column chosen above.
                    Dim mc As ModelColumn = If(mt.Columns(.ColumnName), _columnFactory(dc, dc Is PrimaryKeyColumn))

                    mt.Columns.Add(mc)

                    ' If this column takes part in a tracked relation, its model column is handed
                    ' over, which lets the relation be created once both of its ends are known.
                    If _relationBuilderCollection.Contains(dc) Then
                        _relationBuilderCollection.Column(dc) = mc
                    End If
                End With
            Next
            ' Raised only when mt really is a ModelTable; other Data.ModelTable types created by a
            ' custom factory skip it.
            TryCast(mt, ModelTable)?.OnColumnsCreated()

        End Sub

        Private Shared Function CreateModelColumn(ByVal dc As JSONProvider.Column,
                                                  ByVal isPKeyColumn As Boolean) As ModelColumn

            ' GenericFactory picks the column creator by the source column's DataType.
            Return GenericFactory.Factory(dc.DataType).CreateColumn(dc, Nothing, isPKeyColumn)

        End Function

        Private Shared Function CreateModelTable(ByVal dt As JSONProvider.Table, ByVal parentTable As Data.ModelTable) As Data.ModelTable

            Return New ModelTable(dt.TableName, parentTable)

        End Function

        Private Sub Fill()

            Fill(_dtSource, _result, _dtSource.Source)

        End Sub

        ''' <summary>
        ''' ownerParallel is not used; the copy keeps parallel fills off the shared source table.
        ''' </summary>
        Private Sub Fill(ByVal ownerParallel As Parallel)

            Fill(_dtSource.Copy, _result, _dtSource.Source)

        End Sub

        ''' <summary>
        ''' Loads every source row into mt while IsLoading is set and the table is inside
        ''' BeginInit/EndInit; the Finally blocks reset both even when loading throws.
        ''' </summary>
        Public Shared Sub Fill(ByVal dt As JSONProvider.Table, ByVal mt As Data.ModelTable, ByVal dsValueLists As JSONProvider.Source)

            Dim mr As ModelRelation
            Dim mc As ModelColumn
            Dim dc As JSONProvider.Column

            mt.IsLoading = True
            mr = mt.Relations.NestedInRelation(mt)

            If mr IsNot Nothing Then
                mc = mr.ChildColumn
            End If

            Dim cols As List(Of String) = New List(Of String)
            Dim constraintColumns As List(Of ModelColumn) = New List(Of ModelColumn)
            Dim hasTypeDescription As Boolean = False
            ' Holds the value that becomes each row's SecondaryRowIdentifier; when the column is
            ' absent, rows get Nothing.
            Dim RowIdentifier As JSONProvider.Column = dt("¤RowIdentifier")
            Dim TableLockEntered As Boolean = False
            ' The table's constraint key list is cleared and rebuilt from the ¶ columns of this
            ' source.
            Dim constraints = mt.Constraints.Keys
            constraints.Clear()

            For Each dc In dt.Columns
                ' A column named just ¶ carries row-level flags; a name such as ¶Price carries
                ' flags for column Price and goes to constraintColumns when mt has Price,
                ' otherwise its full name goes to cols.
                If dc.ColumnName = "¶" Then
                    hasTypeDescription = True
                ElseIf dc.ColumnName.StartsWith("¶") Then
                    Dim columnName = dc.ColumnName.Substring(1)
                    mc = mt.Columns(columnName)
                    constraints.Add(columnName)
                    If mc Is Nothing Then
                        cols.Add(dc.ColumnName)
                    Else
                        constraintColumns.Add(mc)
                    End If
                End If
            Next

            Try
                ' TableLockEntered reports whether the loading lock was taken, so ExitLoading
                ' below runs only in that case.
                mt.EnterLoading(TableLockEntered)
                mt.BeginInit()
                Try
                    With mt.ExtendedProperties
                        For Each item As DictionaryEntry In dt.ExtendedProperties
                            .Item(CStr(item.Key)) = item.Value
                        Next
                    End With

                    mt.ResetTableConstraints()

                    ' Runs before mapping is built, so attributes, multi-language links and value
                    ' lists are in place when rows load.
                    JsonTableBuilder.UpdateColumns(dt, mt, dsValueLists)

                    ' mapping is indexed like mt._columns: entry i is the source column with the
                    ' same name as model column i, or Nothing.
                    Dim mapping = (From column As ModelColumn In mt._columns
                                   Select dt(column.Name)).ToArray

                    mc = mt._columns.PKeyColumn

                    Try
                        ' A key column without a same-named source column is mapped to the source
                        ' PrimaryKey, else to a column named X; any exception here is ignored and
                        ' the mapping stays as it was.
                        If mc IsNot Nothing AndAlso mapping(mc.ColumnIndex) Is Nothing Then
                            If dt.PrimaryKey IsNot Nothing Then
                                mapping(mc.ColumnIndex) = dt.PrimaryKey
                            Else
                                mapping(mc.ColumnIndex) = dt("X")
                            End If
                        End If
                    Catch
                    End Try

                    ' With an IDX column, rows are read from a copy sorted by IDX; otherwise in
                    ' source order.
                    Dim RowSource As IEnumerable = If(dt("IDX") Is Nothing, dt.Rows, dt.CopyAndSort("IDX").Rows)

                    For Each dr As JSONProvider.Row In RowSource

                        ' Unused rows already held by the table are recycled before new ones are
                        ' created.
                        Dim newRow As Data.ModelRow = DirectCast(If(mt._rows.GetNextUnusedRow(), mt.NewRow()), Data.ModelRow)

                        ' Formal neue Row erzeugen

                        newRow.IsRowValid = False
                        newRow.CreatedBy = Enums.enumCreatedByMode.system

                        ' Daten übertragen (ohne den StoreType zu berücksichtigen)
                        newRow.LoadDataRow(dr, mapping)

                        ' Primär/Secondary Row Identifier aufbauen
                        newRow.SecondaryRowIdentifier = CStr(If(RowIdentifier Is Nothing, Nothing, NVL(dr, RowIdentifier, DataRowVersion.Default)))

                        ' Constraints auslesen

                        Dim startRowConstraints As enumConstraints = newRow.BeginSetConstraints
                        Dim rowConstraints As enumConstraints

                        ' Flags for columns not present in mt are still stored, under the name
                        ' without the ¶ prefix.
                        For Each columnName As String In cols
                            Dim mcConstraints As enumConstraints = NVL(Of enumConstraints)(dr, columnName, Nothing, DataRowVersion.Default)

                            ' A zero value means no flags, and nothing is set.
                            If mcConstraints <> Nothing Then
                                newRow.SetConstraintsCore(columnName.Substring(1), mcConstraints)
                            End If
                        Next

                        ' Starts from the table's base row flags and ORs in the row-level ¶ value
                        ' when that column exists.
                        rowConstraints = mt.GetBaseRowConstraints(newRow)

                        If hasTypeDescription Then
                            rowConstraints = rowConstraints Or NVL(Of enumConstraints)(dr, "¶", Nothing, DataRowVersion.Default)
                        End If

                        For Each constraintColumn As ModelColumn In constraintColumns
                            Dim mcConstraints As enumConstraints = NVL(Of enumConstraints)(dr, "¶" & constraintColumn.Name, Nothing, DataRowVersion.Default)

                            If mcConstraints <> Nothing Then
                                newRow.SetConstraintsCore(constraintColumn.Name, mcConstraints)
                                ' Example: flags CanWrite on ¶Price, a non-empty Price cell and no
                                ' HasValue on the row yet add HasValue to the row flags.
                                If (mcConstraints And enumConstraints.CanWrite) = enumConstraints.CanWrite AndAlso
                                   (rowConstraints And enumConstraints.HasValue) = Nothing AndAlso
                                   Not newRow.IsEmpty(constraintColumn) Then
                                    rowConstraints = rowConstraints Or enumConstraints.HasValue
                                End If
                            End If
                        Next

                        ' SetRowConstraints is called only when the flags differ from those
                        ' present at BeginSetConstraints.
                        If rowConstraints <> startRowConstraints Then
                            newRow.SetRowConstraints(startRowConstraints, rowConstraints)
                        End If

                        newRow.EndSetConstraints()

                        ' The row is marked valid only after its data and constraints are
                        ' complete.
                        newRow.IsRowValid = True

                    Next
                Finally
                    mt.EndInit()
                End Try
            Finally
                If TableLockEntered Then
                    mt.ExitLoading()
                End If
                mt.IsLoading = False
            End Try

        End Sub

        ''' <summary>
        ''' Detaching the handler means the finished Parallel no longer references this builder
        ''' through its Done event.
        ''' </summary>
        Private Sub Parallel_Done(ByVal sender As Object, ByVal e As System.EventArgs)

            RemoveHandler DirectCast(sender, Parallel).Done, AddressOf Parallel_Done

        End Sub

        Public Shared Sub UpdateColumns(ByVal dt As JSONProvider.Table, ByVal mt As Data.ModelTable, ByVal dsValueLists As JSONProvider.Source)

            ' Collects the value list definitions that mt.ValueLists.Update receives at the end.
            Dim valueLists As New CounterList(Of String)

            ' Multi-language links are set before the loop, which copies the remaining column
            ' attributes.
            UpdateMULColumns(dt, mt)

            For Each mc As ModelColumn In mt.Columns
                Dim dc As JSONProvider.Column = dt(mc.Name)

                ' The definition as it stands before the attribute copy is removed here, and the
                ' one after the copy is added below.
                If ContainsValueListDefinition(mc) Then valueLists.Remove(ValueListDefinition(mc))

                If dc IsNot Nothing Then
                    ' Attribute übertragen
                    With mc.ExtendedProperties
                        For Each item As DictionaryEntry In dc.ExtendedProperties
                            .Item(CStr(item.Key)) = item.Value
                        Next
                    End With
                End If

                ' Definitions are added only when a value list source is given.
                If dsValueLists IsNot Nothing AndAlso ContainsValueListDefinition(mc) Then
                    valueLists.Add(ValueListDefinition(mc))
                End If
            Next

            mt.ValueLists.Update(dsValueLists, valueLists)

        End Sub

        Private Shared Sub UpdateMULColumns(ByVal dt As JSONProvider.Table, ByVal mt As Data.ModelTable)

            For Each dc As JSONProvider.Column In dt.Columns
                ' Columns without a MULId extended property are skipped.
                Dim mulID As String = CStr(dc.ExtendedProperties("MULId"))

                If String.IsNullOrEmpty(mulID) Then Continue For

                Dim baseColumn As String = CStr(dc.ExtendedProperties("BaseColumn"))
                ' With BaseColumn set, the link goes on the named base column; without it, on the
                ' column itself. Example: Name_EN with MULId EN and BaseColumn Name sets Name's
                ' MULColumnName(EN) to Name_EN.
                Dim jsonBaseColumn As JSONProvider.Column = If(String.IsNullOrEmpty(baseColumn), dc, dt(baseColumn))
                Dim mc As ModelColumn = If(jsonBaseColumn Is Nothing, Nothing, mt.Columns(jsonBaseColumn.ColumnName))

                If mc IsNot Nothing Then
                    mc.MULColumnName(mulID) = dc.ColumnName
                End If

                ' The id is registered even when no matching model column is found.
                mt.SupportedMULIds.Add(mulID)
            Next

        End Sub

    End Class

    Partial Public Class RelationBuilder

        Private _relation As DataRelation

        ''' <summary>
        ''' Only the first child column and the first parent column of the relation are tracked,
        ''' both starting without a model column.
        ''' </summary>
        Friend Sub New(ByVal relations As ModelRelationCollection, ByVal relation As DataRelation)

            _columns = New Dictionary(Of DataColumn, ModelColumn)
            _relations = relations
            _relation = relation

            _columns.Add(CType(relation.ChildColumns.GetValue(0), DataColumn), Nothing)
            _columns.Add(CType(relation.ParentColumns.GetValue(0), DataColumn), Nothing)

        End Sub

        Default Public Property [Column](ByVal key As DataColumn) As ModelColumn
            Get
                ' A Nothing key or a column outside this relation yields Nothing instead of
                ' throwing.
                If key Is Nothing OrElse Not _columns.ContainsKey(key) Then Return Nothing

                Return _columns(key)
            End Get
            Set(ByVal value As ModelColumn)
                ' Values for columns outside this relation are ignored.
                If _columns.ContainsKey(key) Then
                    _columns(key) = value

                    Dim cc As ModelColumn = _columns(CType(_relation.ChildColumns.GetValue(0), DataColumn))
                    Dim pc As ModelColumn = _columns(CType(_relation.ParentColumns.GetValue(0), DataColumn))

                    ' The ModelRelation is created only once both the parent and the child model
                    ' column have been set.
                    If cc IsNot Nothing AndAlso pc IsNot Nothing Then
                        Dim newRelation As New ModelRelation(_relation.RelationName, pc, cc, _relation.Nested)

                        ' Only string keys are copied, and any exception while copying is
                        ' swallowed so the relation is still added.
                        Try
                            For Each Item As DictionaryEntry In _relation.ExtendedProperties
                                If TypeOf Item.Key Is String Then
                                    newRelation.ExtendedProperties(CStr(Item.Key)) = Item.Value
                                End If
                            Next
                        Catch
                        End Try

                        _relations.Add(newRelation)
                    End If

                End If
            End Set
        End Property

    End Class

End Namespace
