' Converts a DataTable, together with the child tables reached through nested DataRelations, into
' a tree of ModelTables. BuildTableScheme walks the relations first: it creates one TableBuilder
' per nested child table in a Tree, creates the model columns, and hands them to the shared
' RelationBuilderCollection. The root table is then filled on the calling thread. After that, each
' child builder fills a copy of its source table in a Parallel task and only afterwards schedules
' its own children. The shared Fill copies rows, constraint flags, extended properties, value
' lists and MUL column mappings into an existing ModelTable.
Imports ObroFen.Data
Imports ObroFen.Common
Imports ObroFen.Common.Enums
Imports PatConstants
Imports ObroFen.Threading
Imports ObroFen.Collections
Imports ObroFen.Collections.Generic
Imports Lib04.Extensions

Namespace Data.Runtime
Partial Public Class TableBuilder


	Private _dtSource As DataTable
	Private _parent As TableBuilder
	Private _relationBuilderCollection As RelationBuilderCollection
	Private _startRowIndex As Integer


	Public Shared Function Convert(dtSource As DataTable, useSingleThread As Boolean) As Data.ModelTable
		Return Convert(dtSource, useSingleThread, AddressOf CreateModelTable, AddressOf CreateModelColumn)
	End Function

	''' <summary>
	''' Uses a Nothing result, so the table factory creates the root ModelTable.
	''' </summary>
	Public Shared Function Convert(dtSource As DataTable, useSingleThread As Boolean, tableFactory As Func(Of DataTable, Data.ModelTable, Data.ModelTable), columnFactory As Func(Of DataColumn, Boolean, ModelColumn)) As Data.ModelTable
		Return Convert(dtSource, Nothing, useSingleThread, tableFactory, columnFactory)
	End Function

	Public Shared Function Convert(dtSource As DataTable, result As Data.ModelTable, useSingleThread As Boolean) As Data.ModelTable
		Return Convert(dtSource, result, useSingleThread, AddressOf CreateModelTable, AddressOf CreateModelColumn)
	End Function

	Public Shared Function Convert(dtSource As DataTable, result As Data.ModelTable, useSingleThread As Boolean, tableFactory As Func(Of DataTable, Data.ModelTable, Data.ModelTable), columnFactory As Func(Of DataColumn, Boolean, ModelColumn)) As Data.ModelTable
		Dim tb As New TableBuilder(dtSource, Nothing, result, tableFactory, columnFactory)
		tb.BuildTable(useSingleThread)
		Return tb._result
	End Function

	''' <summary>
	''' A child builder shares its parent's RelationBuilderCollection, so columns of every table in
	''' the tree resolve relations from one index. The collection is built over the root result's
	''' Relations.
	''' </summary>
	Private Sub New(dtSource As DataTable, parent As TableBuilder, result As Data.ModelTable, tableFactory As Func(Of DataTable, Data.ModelTable, Data.ModelTable), columnFactory As Func(Of DataColumn, Boolean, ModelColumn))
		_dtSource = dtSource
		_tableFactory = If(tableFactory, AddressOf CreateModelTable)
		_columnFactory = If(columnFactory, AddressOf CreateModelColumn)
		_parent = parent
		_result = If(result, _tableFactory(dtSource, If(parent Is Nothing, Nothing, parent._result)))

		_relationBuilderCollection = If(parent Is Nothing, New RelationBuilderCollection(_result.Relations), parent._relationBuilderCollection)
	End Sub

	Private Sub BuildTable(useSingleThread As Boolean)
		Dim builderList As New Tree(Of TableBuilder, Object, Object)
		' Returns an action that, for each child builder in a branch, schedules a task that first
		' fills that builder and then recurses into its own branch. A grandchild table is
		' therefore never filled before its parent table.
		Dim parallelForeach As Func(Of Tree(Of TableBuilder, Object, Object), Parallel, Action) =
			Function(branch As Tree(Of TableBuilder, Object, Object), branchParallel As Parallel)
				Return Sub()
						   For Each builder As TableBuilder In branch.Branches.Keys
							   branchParallel.ExecuteParallel(Sub(innerParallel As Parallel)
																  builder.Fill(branchParallel)
																  parallelForeach(branch.Node(builder), branchParallel).Invoke()
															  End Sub)
						   Next
					   End Sub
			End Function
		BuildTableScheme(_dtSource, _result, builderList)

		Fill() ' Copy to parallel results in first level parallelisation failure.

		' The Parallel is created only when nested child tables exist; a flat table is done after
		' the synchronous Fill.
		If builderList.Branches.Count > 0 Then
			Dim parallel As Parallel
			If useSingleThread Then
				parallel = New Parallel(1, True)
			Else
				parallel = New Parallel(False, True)
			End If
			AddHandler parallel.Done, AddressOf Parallel_Done
			parallel.AddOwner(_result)

			parallel.ExecuteParallel(Sub(innerParallel As Parallel) parallelForeach(builderList, innerParallel).Invoke())
		End If
	End Sub

	Private Sub BuildTableScheme(dt As DataTable, mt As Data.ModelTable, builderList As Tree(Of TableBuilder, Object, Object))
		' Relations whose child table has no relations of its own come first, then the rest, each
		' group ordered by relation name. Only relations accepted by Add are processed, and only
		' nested ones get a child builder and a recursive scheme pass.
		For Each relation As DataRelation In (From rel As DataRelation In (From item In CType(dt.ChildRelations, IEnumerable)).Select(Function(item) CType(item, DataRelation)) Order By If(rel.ChildTable.ChildRelations.Count = 0, 0, 1), rel.RelationName).ToArray
			If _relationBuilderCollection.Add(relation) Then
				If relation.Nested Then
					' Reuses a child model table already registered under the relation name,
					' otherwise creates one under mt.
					Dim childTable As Data.ModelTable = If(mt.Relations.ChildTable(relation.RelationName), _tableFactory(relation.ChildTable, mt))

					Dim builder As New TableBuilder(relation.ChildTable, Me, childTable, _tableFactory, _columnFactory)
					BuildTableScheme(relation.ChildTable, childTable, builderList.Node(builder))

				End If
			End If
		Next

		' The primary key column is chosen in order: a single-column PrimaryKey, then
		' GetPKeyColumn for tables whose name starts with LISTING (case-insensitive), then a
		' column named PKEY.
		Dim pkCol As DataColumn = If(dt.PrimaryKey IsNot Nothing AndAlso dt.PrimaryKey.Length = 1, CType(dt.PrimaryKey.GetValue(0), DataColumn), Nothing)
		If pkCol Is Nothing Then
			If (If(dt.TableName, String.Empty)).StartsWith("LISTING", StringComparison.OrdinalIgnoreCase) Then
				pkCol = dt.GetPKeyColumn
			End If
		End If

		If pkCol Is Nothing AndAlso dt.Columns.Contains("PKEY") Then pkCol = dt.Columns("PKEY")

		For Each col As DataColumn In dt.Columns
			' An existing model column of the same name is kept. Otherwise the factory creates
			' one, flagged as primary key when it is pkCol.
			Dim modelColumn As ModelColumn = If(mt.Columns(col.ColumnName), _columnFactory(col, col Is pkCol))

			mt.Columns.Add(modelColumn)
			' Gives the new model column to every relation builder registered for this source
			' column.
			If _relationBuilderCollection.Contains(col) Then _relationBuilderCollection.Column(col) = modelColumn
		Next
		TryCast(mt, ModelTable)?.OnColumnsCreated()
	End Sub

	Private Shared Function CreateModelColumn(dc As DataColumn, isPKeyColumn As Boolean) As ModelColumn
		Return GenericFactory.Factory(dc.DataType).CreateColumn(dc, Nothing, isPKeyColumn)
	End Function

	Private Shared Function CreateModelTable(dt As DataTable, parentTable As Data.ModelTable) As Data.ModelTable
		Return New ModelTable(dt.TableName, parentTable)
	End Function

	Private Sub Fill()
		Fill(_dtSource, _result, _dtSource.DataSet)
	End Sub

	''' <summary>
	''' Works on a copy of the source table, so that concurrent fills never read a DataTable that
	''' another thread uses.
	''' </summary>
	Private Sub Fill(parallel As Parallel)
		Fill(_dtSource.Copy, _result, _dtSource.DataSet)
	End Sub

	Public Shared Sub Fill(dt As DataTable, mt As Data.ModelTable, dsValueLists As DataSet)
		mt.IsLoading = True

		Dim parentRelations As ModelRelation = mt.Relations.NestedInRelation(mt)
		Dim sParentColumn As String

		If Not parentRelations Is Nothing Then sParentColumn = parentRelations.ChildColumn.Name

		Dim notExistingSourcColumns As New List(Of String)
		Dim existingMTColumns As New List(Of ModelColumn)
		Dim containsConstraints As Boolean = False
		Dim rowIdentifierColumn As DataColumn = dt.Columns("¤RowIdentifier")
		Dim inLoading As Boolean = False

		' The table's constraint column set is rebuilt from scratch, holding the name after the ¶
		' prefix of each ¶name source column.
		Dim cstColCollection As HashSet(Of String) = mt.Constraints.Keys
		cstColCollection.Clear()


		For Each col As DataColumn In dt.Columns
			' A column named exactly ¶ carries row-level constraint flags. A ¶name column carries
			' flags for the column name: they go to existingMTColumns when the model has that
			' column, and otherwise the source column name is kept in notExistingSourcColumns.
			If col.ColumnName = "¶" Then
				containsConstraints = True
			ElseIf col.ColumnName.StartsWith("¶") Then
				Dim columnName As String = col.ColumnName.Substring(1)
				Dim modelColumn As ModelColumn = mt.Columns(columnName)

				cstColCollection.Add(columnName)

				If modelColumn Is Nothing Then
					notExistingSourcColumns.Add(col.ColumnName)
				Else
					existingMTColumns.Add(modelColumn)
				End If
			End If
		Next

		Try
			mt.EnterLoading(inLoading)
			mt.BeginInit()
			Try
				With mt.ExtendedProperties
					For Each entry As DictionaryEntry In dt.ExtendedProperties
						' Only string keys are copied; other key types are skipped.
						If TypeOf entry.Key Is String Then .Item(CStr(entry.Key)) = entry.Value
					Next
				End With

				mt.ResetTableConstraints()

				UpdateColumns(dt, mt, dsValueLists)


				' Maps each model column, by position, to the source column of the same name, or
				' Nothing when the source lacks it.
				Dim relevantColumns As DataColumn() = mt._columns.Select(Function(column As ModelColumn) dt.Columns.Item(column.Name)).ToArray
				Dim pkColumn As ModelColumn = mt._columns.PKeyColumn

				Try
					' A primary key column missing from the source falls back to the table's
					' single PrimaryKey column, then to a column named X, then to GetPKeyColumn.
					' Any exception during the lookup is ignored.
					If (Not pkColumn Is Nothing AndAlso relevantColumns(pkColumn.ColumnIndex) Is Nothing) Then
						If dt.PrimaryKey IsNot Nothing AndAlso dt.PrimaryKey.Length = 1 Then
							relevantColumns(pkColumn.ColumnIndex) = dt.PrimaryKey(0)
						Else
							relevantColumns(pkColumn.ColumnIndex) = dt.Columns("X")
							If relevantColumns(pkColumn.ColumnIndex) Is Nothing Then relevantColumns(pkColumn.ColumnIndex) = dt.GetPKeyColumn
						End If
					End If
				Catch
				End Try

				Dim rowForeach As IEnumerable

				If Not dt.Columns("IDX") Is Nothing Then
					' With an IDX column, rows are read through a DataView sorted by IDX that
					' includes unchanged, added, deleted and modified-current rows. Otherwise they
					' are read in Rows order.
					rowForeach = (From drv As DataRowView In CType(New DataView(dt, Nothing, "IDX", DataViewRowState.Unchanged Or DataViewRowState.Added Or DataViewRowState.Deleted Or DataViewRowState.ModifiedCurrent), IEnumerable)).Select(Function(drv As DataRowView) drv.Row)
				Else
					rowForeach = dt.Rows
				End If

				For Each dr As DataRow In rowForeach
					' Reuses an unused row of the model table when one exists, and only otherwise
					' creates a new row.
					Dim modelRow As Data.ModelRow = If(mt._rows.GetNextUnusedRow, mt.NewRow)
					Dim baseConstraints, constraints, secondaryConstraints As PatConstants.enumConstraints
					' The row stays marked invalid until all values and constraints are set.
					modelRow.IsRowValid = False
					modelRow.CreatedBy = enumCreatedByMode.system
					modelRow.LoadDataRow(dr, relevantColumns)
					modelRow.SecondaryRowIdentifier = CStr(If(rowIdentifierColumn Is Nothing, Nothing, CommonFunctions.NVL(dr, rowIdentifierColumn, DataRowVersion.Default)))
					baseConstraints = modelRow.BeginSetConstraints

					For Each colName As String In notExistingSourcColumns
						secondaryConstraints = CommonFunctions.NVL(dr, colName, CType(0, enumConstraints), DataRowVersion.Default)
						' Flags for columns the model lacks are still stored under the name
						' without the ¶ prefix. A zero value means no flags.
						If secondaryConstraints <> 0 Then modelRow.SetConstraintsCore(colName.Substring(1), secondaryConstraints)
					Next

					constraints = mt.GetBaseRowConstraints(modelRow)

					If containsConstraints Then constraints = constraints Or CommonFunctions.NVL(dr, "¶", CType(0, enumConstraints), DataRowVersion.Default)

					For Each modelColumn As ModelColumn In existingMTColumns
						secondaryConstraints = CommonFunctions.NVL(dr, "¶" & modelColumn.Name, CType(0, enumConstraints), DataRowVersion.Default)
						If secondaryConstraints <> 0 Then
							modelRow.SetConstraintsCore(modelColumn.Name, secondaryConstraints)
							' A Mandatory column that already holds a value adds MandatoryFilled
							' to the row constraints, once per row.
							If (secondaryConstraints And PatConstants.enumConstraints.Mandatory) = PatConstants.enumConstraints.Mandatory AndAlso (constraints And PatConstants.enumConstraints.MandatoryFilled) = 0 AndAlso Not modelRow.IsEmpty(modelColumn) Then constraints = constraints Or PatConstants.enumConstraints.MandatoryFilled
						End If
					Next
					' Row constraints are written only if they differ from those captured by
					' BeginSetConstraints.
					If constraints <> baseConstraints Then modelRow.SetRowConstraints(baseConstraints, constraints)

					modelRow.EndSetConstraints()
					modelRow.IsRowValid = True
				Next
			Finally
				mt.EndInit()
			End Try
		Finally
			' ExitLoading runs only when inLoading is True at this point. IsLoading is reset
			' whatever happened.
			If inLoading Then mt.ExitLoading()
			mt.IsLoading = False
		End Try
	End Sub

	Private Sub Parallel_Done(sender As Object, e As EventArgs)
		' Unsubscribes once the run has finished, so the Parallel does not keep holding this
		' builder through the handler.
		RemoveHandler CType(sender, Parallel).Done, AddressOf Parallel_Done
	End Sub

	Public Shared Sub UpdateColumns(dt As DataTable, mt As Data.ModelTable, dsValueLists As DataSet)
		Dim definitionCounter As New CounterList(Of String)
		UpdateMULColumns(dt, mt)
		For Each modelColumn As ModelColumn In mt.Columns
			Dim dataColumn As DataColumn = dt.Columns(modelColumn.Name)

			' A column with a value-list definition is first removed from the counter, and added
			' again below only when a value-list DataSet is given.
			If ContainsValueListDefinition(modelColumn) Then definitionCounter.Remove(ValueListDefinition(modelColumn))

			If Not dataColumn Is Nothing Then
				' Übertragen der extended propertiers
				Dim mtp As ExtendedPropertiesCollection = modelColumn.ExtendedProperties
				' Copies the source column's string-keyed extended properties onto the model
				' column with the same name.
				For Each entry As DictionaryEntry In dataColumn.ExtendedProperties
					If TypeOf entry.Key Is String Then mtp.Item(CStr(entry.Key)) = entry.Value
				Next
			End If
			' Übertragen der Wertelisten
			If Not dsValueLists Is Nothing AndAlso ContainsValueListDefinition(modelColumn) Then definitionCounter.Add(ValueListDefinition(modelColumn))
		Next
		mt.ValueLists.Update(dsValueLists, definitionCounter)
	End Sub


	Private Shared Sub UpdateMULColumns(dt As DataTable, mt As Data.ModelTable)
		For Each col As DataColumn In dt.Columns
			Dim MULId As String = CType(col.ExtendedProperties("MULId"), String)
			' A column carrying a MULId maps that id onto its base model column, which is named by
			' BaseColumn or is the column itself. The id is listed as supported even when no
			' matching model column exists.
			If Not String.IsNullOrEmpty(MULId) Then
				Dim baseDc As String = CType(col.ExtendedProperties("BaseColumn"), String)
				Dim baseColumn As DataColumn = If(String.IsNullOrEmpty(baseDc), col, dt.Columns(baseDc))

				Dim mc As ModelColumn = If(baseColumn Is Nothing, Nothing, mt.Columns(baseColumn.ColumnName))
				If mc IsNot Nothing Then mc.MULColumnName(MULId) = col.ColumnName
				mt.SupportedMULIds.Add(MULId)
			End If
		Next
	End Sub

End Class
End Namespace
