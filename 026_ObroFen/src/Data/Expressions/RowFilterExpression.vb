' Parses a RowFilter text, or a list of column filters, into a tree of Logical and Binary operator
' objects, and wraps that tree in a Boolean model expression whose value is stored on each row.
' The nested Factory splits the text into tokens with one regular expression. It keeps a stack of
' open Operation nodes and a stack of row containers, and folds each finished node into its parent
' through Merge and Seal. Sealing turns operands into operator objects, or into helper
' Exists/Count expressions when a column lives in an unrelated table. While parsing, the factory
' records which columns each table contributes and which "column = value" pairs can serve as
' assignments. RowFilterExpression subscribes to changes of those columns and to row state
' changes, re-evaluates affected rows and stores the result, and InitRow writes the recorded
' assignments into new rows.
Option Explicit On

Imports System.ComponentModel
Imports System.Data
Imports System.Reflection
Imports System.Text.RegularExpressions
Imports ObroFen.Collections.Generic
Imports ObroFen.Common
Imports ObroFen.Interfaces
Imports ObroFen.Operators

Namespace Data.Expressions
	''' <summary>
	''' Represents an arbitrary RowFilter expression which could be rewritten to evaluate boolean values.
	''' </summary>
	''' <seealso cref="ObroFen.Data.Expressions.ExistsExpression"></seealso>
	Public Class RowFilterExpression
		Inherits Global.ObroFen.Data.Generic.ModelExpression(Of Boolean)
		Implements IRowFilterSupport

		''' <summary>
		''' Builds the operator tree for one parse; the create methods read Result, RowFilter,
		''' Assignments and Columns afterwards. A non-null LastException means parsing stopped
		''' early, and then the create methods return Nothing.
		''' </summary>
		Private Class Factory
			''' <summary>
			''' A leaf of the parse: a literal, a column or a row-type property; Operation derives
			''' from it for inner nodes. Expression keeps the text used to rebuild the filter, and
			''' Result holds either a constant or a Func(Of Object, Object) that reads the value
			''' from a row. The Is* flags type the operand, which decides numeric versus logical
			''' And/Or and the type of derived results.
			''' </summary>
			Private Class Operand
				Public ReadOnly CurrentContainer As ModelRowContainer
				Public ReadOnly CurrentTable As ModelTable
				Protected ReadOnly _factory As Factory
				Public Expression As String
				Public Result As Object
				Public Column As ModelColumn
				Public IsColumn As Boolean
				Public IsString As Boolean
				Public IsDate As Boolean
				Public IsNumeric As Boolean
				Public IsDouble As Boolean
				Public IsBoolean As Boolean
				Public Prefix As String
				Public Suffix As String

				''' <summary>
				''' Binds to the container on top of the factory stack when the operand is created,
				''' so operands built inside Exists[...]( ) use the pushed table; CurrentTable is
				''' the table that container is based on.
				''' </summary>
				Protected Sub New(ByVal factory As Factory)
					CurrentContainer = factory._container.Peek()
					CurrentTable = CurrentContainer.BasedOn()
					_factory = factory
				End Sub

				''' <summary>
				''' Builds an operand from a .NET value, as the column-filter constructor does.
				''' Columns become row readers through SetColumn; other values keep themselves as
				''' Result and get literal text: strings in quotes, dates between #, numbers with
				''' the culture decimal separator turned into ".", so 1,5 in a comma culture becomes
				''' "1.5".
				''' </summary>
				Public Sub New(ByVal factory As Factory, ByVal value As Object)
					Me.New(factory)
					If TypeOf value Is ModelColumn Then
						SetColumn(DirectCast(value, ModelColumn))
					Else
						If value Is Nothing Then
							Expression = "Nothing"
						ElseIf TypeOf value Is String Then
							Expression = "'" & value & "'"
						ElseIf TypeOf value Is Date Then
							Expression = "#" & CDate(value).ToString() & "#"
						ElseIf TypeOf value Is Boolean Then
							Expression = CBool(value).ToString()
						ElseIf Information.IsNumeric(value) Then
							Expression = value.ToString().Replace(System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator, ".")
						Else
							Expression = value.ToString()
						End If

						Result = value
					End If
				End Sub

				''' <summary>
				''' Builds an operand from a regex match by testing named groups in a fixed order:
				''' string, date, number, Boolean, then column or property name. The first group
				''' that succeeded decides the kind of operand.
				''' </summary>
				Public Sub New(ByVal factory As Factory, ByVal match As Match)
					Me.New(factory)
					Dim group As Group = match.Groups("StringValue")

					IsString = group IsNot Nothing AndAlso group.Success
					If IsString Then
						Expression = group.Value
						' Removes the enclosing quotes and undoes doubled quotes: "'O''Neil'" yields "O'Neil".
						Result = Expression.Substring(1, group.Value.Length - 2).Replace("''", "'")
					Else
						group = match.Groups("DateValue")
						IsDate = group IsNot Nothing AndAlso group.Success

						If IsDate Then
							Expression = group.Value
							Result = CommonFunctions.ConvertToDate(group.Value)
						Else
							group = match.Groups("DoubleValue")
							IsNumeric = group IsNot Nothing AndAlso group.Success

							If IsNumeric Then
								Dim sepGroup = match.Groups("Separator")

								Expression = group.Value
								' Only a literal with a "." fraction is a Double. "3" becomes the
								' Integer 3, while "3.5" is first rewritten with the culture
								' separator so CDbl reads 3.5 in any culture.
								IsDouble = sepGroup IsNot Nothing AndAlso sepGroup.Success

								If IsDouble Then
									Result = CDbl(group.Value.Replace(".", System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator))
								Else
									Result = CInt(group.Value)
								End If
							Else
								group = match.Groups("BooleanValue")
								IsBoolean = group IsNot Nothing AndAlso group.Success

								If IsBoolean Then
									Result = Boolean.Parse(group.Value)
									Expression = CBool(Result).ToString()
								Else
									Dim columnGroup As Group = match.Groups("ColumnName")
									Dim columnName = If(columnGroup IsNot Nothing AndAlso columnGroup.Success, columnGroup.Value, Nothing)
									Dim foundColumn As ModelColumn

									' With a "Table." prefix the column is looked up in that named
									' table of the current container; without one, the container's
									' own columns are tried first, then those of the table it is
									' based on.
									group = match.Groups("TableName")
									If group IsNot Nothing AndAlso group.Success Then
										Dim containerName = group.Value
										Dim container = CurrentContainer.Tables(containerName)

										foundColumn = If(container Is Nothing, Nothing, container.Columns(columnName))
									Else
										foundColumn = CurrentContainer.Columns(columnName)

										If foundColumn Is Nothing Then foundColumn = CurrentContainer.BasedOn.Columns(columnName)
									End If

									If foundColumn Is Nothing Then
										' Names that match no column and read Null or Nothing, in
										' any case, stand for the null literal.
										If String.Compare(columnName, "Null", True) = 0 OrElse String.Compare(columnName, "Nothing", True) = 0 Then
											Result = Nothing
											Expression = "Nothing"
										Else
											' Otherwise the first public, non-indexed instance
											' property of the row type with that name, compared
											' case-insensitively, is used. Its reader returns
											' Nothing for objects not of the declaring type. If no
											' property matches, Expression and Result stay
											' Nothing.
											Dim properties = CurrentContainer.RowType.GetProperties(BindingFlags.Public Or BindingFlags.Instance)
											Dim indexedProperties = From pi In properties
																	Select pi, parameters = pi.GetIndexParameters()
																	Where String.Compare(pi.Name, columnName, True) = 0 AndAlso (parameters Is Nothing OrElse parameters.Length = 0)

											Dim propertyInfos As PropertyInfo() = (From indexProperty In indexedProperties Select indexProperty.pi).ToArray()

											If propertyInfos.Length > 0 Then
												Dim propertyInfo As PropertyInfo = propertyInfos(0)

												EvaluateType(propertyInfo.PropertyType)
												Expression = propertyInfo.Name
												Result = New Func(Of Object, Object)(Function(state As Object) If(state IsNot Nothing AndAlso propertyInfo.DeclaringType.IsAssignableFrom(state.GetType()), propertyInfo.GetValue(state, New Object() {}), Nothing))
											End If
										End If
									Else
										SetColumn(foundColumn)
									End If
								End If
							End If
						End If
					End If

				End Sub

				''' <summary>
				''' Maps the CLR type to flags: Double, Single and Decimal set IsNumeric and
				''' IsDouble, Integer, Short and Long set only IsNumeric, and every type not listed
				''' counts as a string.
				''' </summary>
				Private Sub EvaluateType(ByVal propertyType As Type)
					If propertyType Is GetType(Double) OrElse propertyType Is GetType(Single) OrElse propertyType Is GetType(Decimal) Then
						IsNumeric = True
						IsDouble = True
					ElseIf propertyType Is GetType(Integer) OrElse propertyType Is GetType(Short) OrElse propertyType Is GetType(Long) Then
						IsNumeric = True
					ElseIf propertyType Is GetType(Date) Then
						IsDate = True
					ElseIf propertyType Is GetType(Boolean) Then
						IsBoolean = True
					Else
						IsString = True
					End If
				End Sub

				''' <summary>
				''' Registers the root column under its table in the factory's Columns so the
				''' finished expression can observe it, then sets Result to a row reader. The reader
				''' finds the row that holds sourceColumn through GetRow and reads the root column
				''' in a version chosen from the row state filter: Original when the filter includes
				''' Deleted or ModifiedOriginal, else Current. Anything that is not a row yields
				''' Nothing.
				''' </summary>
				Protected Sub SetColumn(ByVal sourceColumn As ModelColumn)
					Dim rowFilterColumn As ModelColumn = sourceColumn.Root
					Dim rowFilterVersion As DataRowVersion = If((_factory._rowStateFilter And (DataViewRowState.Deleted Or DataViewRowState.ModifiedOriginal)) <> 0, DataRowVersion.Original, DataRowVersion.Current)

					_factory.Columns(CType(rowFilterColumn.Container, ModelTable)).Add(rowFilterColumn)
					Expression = rowFilterColumn.FullName
					Column = rowFilterColumn
					IsColumn = True
					EvaluateType(sourceColumn.PropertyType)
					If sourceColumn.Converter Is Nothing Then
						Result = New Func(Of Object, Object)(
							Function(state As Object)
								If TypeOf state Is ModelRowBase Then
									Dim row As ModelRowBase = DirectCast(state, ModelRowBase).GetRow(sourceColumn)

									If row Is Nothing Then Return Nothing
									Return row(rowFilterColumn, rowFilterVersion)
								End If
								Return Nothing
							End Function)
					Else
						' With a converter, the raw value goes through Convert, with the row cast
						' to IServiceProvider as the provider.
						Result = New Func(Of Object, Object)(
							Function(state As Object)
								If TypeOf state Is ModelRowBase Then
									Dim row As ModelRowBase = DirectCast(state, ModelRowBase).GetRow(sourceColumn)

									If row Is Nothing Then Return Nothing
									Return sourceColumn.Convert(DirectCast(state, IServiceProvider), row(rowFilterColumn, rowFilterVersion))
								End If
								Return Nothing
							End Function)
					End If
				End Sub

				''' <summary>
				''' Operation joins operand texts through this when it rebuilds its own Expression.
				''' </summary>
				Public Overrides Function ToString() As String
					Return Expression
				End Function
			End Class

			''' <summary>
			''' An inner node of the parse tree: an operator, its operands, and "(" and ")" as
			''' Prefix and Suffix for bracket groups. The parser keeps open nodes on the factory
			''' stack and asks IsCompleted after each addition. It calls Seal to compute Result, the
			''' type flags and Expression once no more operands will come.
			''' </summary>
			Private Class Operation
				Inherits Operand

				''' <summary>
				''' Maps lower-case named operators to their canonical spelling, so "ANDALSO" is
				''' stored as "AndAlso"; operators not in the table keep the text as typed.
				''' </summary>
				Shared ReadOnly _knownNamedOperators As New Dictionary(Of String, String) From {
					{"and", "And"},
					{"andalso", "AndAlso"},
					{"any", "Any"},
					{"between", "Between"},
					{"count", "Count"},
					{"exists", "Exists"},
					{"in", "In"},
					{"is", "Is"},
					{"like", "Like"},
					{"not", "Not"},
					{"or", "Or"},
					{"orelse", "OrElse"},
					{",", ","}
				}

				Public ReadOnly Operands As New List(Of Operand)
				Private _operator As String

				Public Sub New(ByVal factory As Factory)
					MyBase.New(factory)
				End Sub

				''' <summary>
				''' Tells the parser that a node has all its operands and can be merged into its
				''' parent. A node with a non-empty Prefix never reports completion here and closes
				''' only on ")". And/Or completes after two operands with a numeric first operand,
				''' the bitwise case; with a non-numeric first operand it stays open and collects
				''' further operands.
				''' </summary>
				Public ReadOnly Property IsCompleted() As Boolean
					Get
						If Prefix <> "" Then
							Return False
						End If

						Select Case _operator
							Case "Not", "Exists", "Count"
								Return Operands.Count = 1
							Case "<", "<=", "<>", "!=", "=", ">", ">=", "Like", "Is", "+", "-", "*", "/", "%", "AndAlso", "OrElse"
								Return Operands.Count = 2
							Case "Or", "And"
								Return Operands.Count > 1 AndAlso Operands(0).IsNumeric
							Case "In", "Any" : Return Operands.Count = 2
							Case "Between" : Return Operands.Count = 3
							Case "," : Return Prefix = "(" AndAlso Operands.Count > 1 AndAlso Suffix = ")"
							Case Else : Return False
						End Select
					End Get
				End Property

				Public Property [Operator]() As String
					Get
						Return _operator
					End Get
					Set(ByVal value As String)
						Dim optr = value.ToLowerInvariant()

						_operator = If(_knownNamedOperators.ContainsKey(optr), _knownNamedOperators(optr), value)
					End Set
				End Property

				''' <summary>
				''' Unary case: builds the operator from the first operand's result. It is placed in
				''' the current table, unless that operand's column sits in a container that the
				''' current table is neither nested in nor equal to; then it goes to that container.
				''' </summary>
				Private Sub PreProcessResult(ByVal fnResultFactory As Func(Of Object, OperatorBase))
					Dim operand = Operands(0)

					ProcessResult(fnResultFactory(operand.Result),
						CType(If(operand.Column Is Nothing OrElse CurrentTable.IsNestedInOrSame(operand.Column.Container),
							CurrentTable,
							operand.Column.Container), ModelTable))
				End Sub

				''' <summary>
				''' Binary case. A column whose container the target table is nested in, or equals,
				''' is local. A column in a table nested in the target is local too and moves the
				''' target down to that table. Any other column is foreign. With no foreign column
				''' the operator goes to the target table. With one foreign column and no local one
				''' it goes to the foreign table. One foreign and one local column of the same type
				''' under "=" become a foreign-key/exists pair. Two foreign columns repeat the
				''' operation inside the first foreign container.
				''' </summary>
				Private Sub PreProcessResult(ByVal fnResultFactory As Func(Of Object, Object, OperatorBase))
					Dim targetTable = CurrentTable
					Dim tableColumns As New List(Of ModelColumn)
					Dim tableForeign As New List(Of ModelColumn)

					For index = 0 To 1
						Dim column = Operands(index).Column

						If column IsNot Nothing Then
							If targetTable.IsNestedInOrSame(column.Container) Then
								tableColumns.Add(column)
							ElseIf column.Container.IsNestedIn(targetTable) Then
								tableColumns.Add(column)
								targetTable = DirectCast(column.Container, ModelTable)
							Else
								tableForeign.Add(column)
							End If
						End If
					Next

					Select Case tableForeign.Count
						Case 0
							ProcessResult(fnResultFactory(Operands(0).Result, Operands(1).Result), targetTable)
						Case 1
							If tableColumns.Count = 0 Then
								ProcessResult(fnResultFactory(Operands(0).Result, Operands(1).Result), CType(tableForeign(0).Container, ModelTable))
							ElseIf _operator = "=" AndAlso tableForeign(0).PropertyType Is tableColumns(0).PropertyType Then
								' Builds a foreign-key expression on the foreign column's table
								' and an exists expression on the local column's table that
								' matches against it. If either returns Nothing, the node becomes
								' NotSupported. The exists column is registered so it is observed.
								Dim foreignFactory = GenericFactory.Factory(tableForeign(0).PropertyType)
								Dim foreignKey = DirectCast(tableForeign(0).Container, ModelTable).AddExpression(foreignFactory.CreateForeignKeyExpression(tableForeign(0), True))

								If foreignKey Is Nothing Then
									ProcessResult(NotSupported, CurrentTable)
								Else
									Dim thisTable = DirectCast(tableColumns(0).Container, ModelTable)
									Dim existsExpression = thisTable.AddExpression(foreignFactory.CreateExistsExpression(tableColumns(0), foreignKey, True))

									If existsExpression Is Nothing Then
										ProcessResult(NotSupported, CurrentTable)
									Else
										_factory.Columns(thisTable).Add(DirectCast(existsExpression, ModelColumn))
										ProcessResult(existsExpression, thisTable)
									End If
								End If
							Else
								ProcessResult(NotSupported, CurrentTable)
							End If
						Case Else
							' Pushing the foreign container makes the new Operation's CurrentTable
							' that table, so its Seal treats the columns as local. The pop
							' restores the outer context before the result is placed back in the
							' current table.
							_factory._container.Push(tableForeign(0).Container)

							Dim operation As New Operation(_factory)

							operation.Operands.AddRange(Operands)
							operation._operator = _operator

							operation.Seal()
							_factory._container.Pop()
							ProcessResult(operation.Result, operation.CurrentTable)
					End Select
				End Sub

				''' <summary>
				''' Places a computed value. If it belongs to the current table, or is NotSupported,
				''' it becomes this node's Result: a column turns the node into a column operand, a
				''' logical operator makes it Boolean, and any other value copies the first
				''' operand's type flag. If it belongs to another table, the node's text becomes a
				''' RowFilterExpression on that table, referenced from the current table by an
				''' Exists or Count expression, which then becomes this node's column.
				''' </summary>
				Private Sub ProcessResult(ByVal preProcessedValue As Object, ByVal resultTable As ModelTable)
					If CurrentTable Is resultTable OrElse preProcessedValue Is NotSupported Then
						If TypeOf preProcessedValue Is ModelColumn Then
							SetColumn(DirectCast(preProcessedValue, ModelColumn))
							Exit Sub
						End If

						If TypeOf preProcessedValue Is Logical.OperatorBase Then
							IsBoolean = True
						Else
							With Operands(0)
								If .IsDate Then
									IsDate = True
								ElseIf .IsDouble Then
									IsDouble = True
								ElseIf .IsNumeric Then
									IsNumeric = True
								ElseIf .IsString Then
									IsString = True
								End If
							End With
						End If

						Result = preProcessedValue
					Else
						Dim filterText = ToString()
						Dim rowFilterColumn As ModelExpression = resultTable.Expressions(filterText)

						If rowFilterColumn Is Nothing Then
							' The new expression receives ignoreRelationPath True and the
							' factory's Assignments and Columns; a value that is not a logical
							' operator is wrapped in CBoolOperator.
							rowFilterColumn = New RowFilterExpression(resultTable, filterText, _factory.OriginalRowFilter, CType(If(TypeOf preProcessedValue Is Logical.OperatorBase, preProcessedValue, New Logical.CBoolOperator(preProcessedValue)), Logical.OperatorBase), True, _factory.Assignments, _factory.Columns, True)
							resultTable.Expressions.Add(rowFilterColumn)
						ElseIf TypeOf rowFilterColumn Is IRowFilterSupport Then
							' A row filter expression with the same text already on that table is
							' shared, and its reference count is raised.
							rowFilterColumn.AddRef()
						Else
							IsBoolean = True
							Result = NotSupported
						End If

						' Count[...] over a nested child table counts; everything else tests for existence.
						Dim existsExpression As ModelExpression = If(_operator = "Count" AndAlso resultTable.IsNestedIn(CurrentTable), New CountExpression(CurrentTable, CType(rowFilterColumn, RowFilterExpression), _factory._rowStateFilter, True), CType(Global.ObroFen.Data.Expressions.ExistsExpression.CreateExpression(CurrentTable, CType(rowFilterColumn, RowFilterExpression), _factory._rowStateFilter, True), ModelExpression))

						' If no exists or count expression can be built, the reference taken or
						' created above is released and the node becomes NotSupported.
						If existsExpression Is Nothing Then
							rowFilterColumn.ReleaseRef()
							IsBoolean = True
							Result = NotSupported
							Exit Sub
						End If

						CurrentTable.Expressions.Add(existsExpression)
						SetColumn(existsExpression)
					End If
				End Sub

				''' <summary>
				''' Computes Result from the operands by operator. Comparisons and arithmetic go
				''' through PreProcessResult so that columns from other tables are handled. Logical
				''' And, AndAlso, Or and OrElse wrap all operands in one n-ary operator: the first
				''' operand plus the rest. And and Or with exactly two operands and a numeric first
				''' one become bitwise Binary operators. Each case acts only at its expected operand
				''' count, and Expression is rebuilt at the end.
				''' </summary>
				Public Sub Seal()
					Select Case _operator
						Case "Not" : If Operands.Count = 1 Then PreProcessResult(Function(value As Object) New Logical.NotOperator(value))
						Case "<" : If Operands.Count = 2 Then PreProcessResult(Function(operand1 As Object, operand2 As Object) New Logical.LessOperator(operand1, operand2))
						Case "<=" : If Operands.Count = 2 Then PreProcessResult(Function(operand1 As Object, operand2 As Object) New Logical.LessOrEqualOperator(operand1, operand2))
						Case "<>", "!=" : If Operands.Count = 2 Then PreProcessResult(Function(operand1 As Object, operand2 As Object) New Logical.NotEqualOperator(operand1, operand2))
						Case "="
							If Operands.Count = 2 Then
								If Operands(0).IsColumn AndAlso TypeOf Operands(0).Column IsNot ModelExpression Then
									' For "column = value" on a plain column, not an expression,
									' the column combined with the right operand's result is
									' recorded in Assignments; InitRow later writes it into new
									' rows.
									_factory.Assignments(Operands(0).Column) = Operands(0).Column + Operands(1).Result
								End If
								PreProcessResult(Function(operand1 As Object, operand2 As Object) New Logical.EqualOperator(operand1, operand2))
							End If
						Case "Is" : If Operands.Count = 2 Then PreProcessResult(Function(operand1 As Object, operand2 As Object) New Logical.IsOperator(operand1, operand2))
						Case ">" : If Operands.Count = 2 Then PreProcessResult(Function(value As Object, operand2 As Object) New Logical.GreaterOperator(value, operand2))
						Case ">=" : If Operands.Count = 2 Then PreProcessResult(Function(value As Object, operand2 As Object) New Logical.GreaterOrEqualOperator(value, operand2))
						Case "Like" : If Operands.Count = 2 Then PreProcessResult(Function(value As Object, operand2 As Object) New Logical.LikeOperator(value, operand2))
						Case "+" : If Operands.Count = 2 Then PreProcessResult(Function(operand1 As Object, operand2 As Object) New Binary.AddOperator(operand1, operand2))
						Case "-" : If Operands.Count = 2 Then PreProcessResult(Function(operand1 As Object, operand2 As Object) New Binary.SubtractOperator(operand1, operand2))
						Case "*" : If Operands.Count = 2 Then PreProcessResult(Function(operand1 As Object, operand2 As Object) New Binary.MultiplyOperator(operand1, operand2))
						Case "/" : If Operands.Count = 2 Then PreProcessResult(Function(operand1 As Object, operand2 As Object) New Binary.DevideOperator(operand1, operand2))
						Case "%" : If Operands.Count = 2 Then PreProcessResult(Function(operand1 As Object, operand2 As Object) New Binary.ModuloOperator(operand1, operand2))
						Case "And"
							If Operands.Count = 2 AndAlso Operands(0).IsNumeric Then
								PreProcessResult(Function(operand1 As Object, operand2 As Object) New Binary.AndOperator(operand1, operand2))
							ElseIf Operands.Count >= 2 Then
								IsBoolean = True
								Result = New Logical.AndOperator(Operands(0).Result, New IndexEnumerator(1, Operands.Count - 1).Select(Function(index) Operands(index).Result).ToArray())
							End If
						Case "AndAlso"
							If Operands.Count >= 2 Then
								IsBoolean = True
								Result = New Logical.AndOperator(Operands(0).Result, New IndexEnumerator(1, Operands.Count - 1).Select(Function(index) Operands(index).Result).ToArray())
							End If
						Case "Or"
							If Operands.Count = 2 AndAlso Operands(0).IsNumeric Then
								PreProcessResult(Function(operand1 As Object, operand2 As Object) New Binary.OrOperator(operand1, operand2))
							ElseIf Operands.Count >= 2 Then
								IsBoolean = True
								Result = New Logical.OrOperator(Operands(0).Result, New IndexEnumerator(1, Operands.Count - 1).Select(Function(index) Operands(index).Result).ToArray())
							End If
						Case "OrElse"
							If Operands.Count >= 2 Then
								IsBoolean = True
								Result = New Logical.OrOperator(Operands(0).Result, New IndexEnumerator(1, Operands.Count - 1).Select(Function(index) Operands(index).Result).ToArray())
							End If
						' "x Between a And b" becomes "a <= x And x <= b"; operands 5, 1, 10 give
						' 1 <= 5 And 5 <= 10. Each half is sealed as its own Operation, so columns
						' from other tables are handled in both.
						Case "Between"
							If Operands.Count = 3 Then
								Dim left As New Operation(_factory)

								left.Operands.Add(Operands(1))
								left.Operands.Add(Operands(0))
								left._operator = "<="
								left.Seal()

								Dim right As New Operation(_factory)

								right.Operands.Add(Operands(0))
								right.Operands.Add(Operands(2))
								right._operator = "<="
								right.Seal()
								IsBoolean = True
								Result = New Logical.AndOperator(left.Result, New Object() {right.Result})
							End If
						Case "Exists", "Count"
							' Pops the container pushed when "Exists[...]" or "Count[...]" was
							' read. ProcessResult then sees a result table that is not the current
							' one and builds the exists or count expression.
							If Operands.Count = 1 Then ProcessResult(Operands(0).Result, CType(_factory._container.Pop(), ModelTable))
						Case ","
							If Operands.Count > 1 Then
								' A HashSet drops repeated values: "(1, 1, 2)" holds 1 and 2. It is the
								' System set, the one In and Any test for.
								Dim list As New System.Collections.Generic.HashSet(Of Object)

								For index = 0 To Operands.Count - 1
									list.Add(Operands(index).Result)
								Next
								Result = list
							End If
						Case "Any"
							' Any and In take the second operand's result as their set, normally
							' the HashSet built by a "," group.
							If Operands.Count = 2 Then Result = New Logical.AnyOperator(Operands(0).Result, New Object() {Operands(1).Result})
						Case "In"
							If Operands.Count = 2 Then Result = New Logical.ContainsOperator(Operands(0).Result, New Object() {Operands(1).Result})
						Case Else
							' A node without an operator stays as it is when empty, passes a
							' single operand through, and implicitly ANDs several operands.
							Select Case Operands.Count
								Case 0
								Case 1
									' A bracketed value list or other non-Boolean value passes
									' through unchanged, so a surrounding In or Any still receives
									' the set and "(2 - 1)" stays the number 1.
									If TypeOf Operands(0).Result Is System.Collections.Generic.HashSet(Of Object) OrElse Not Operands(0).IsBoolean Then
										Result = Operands(0).Result
									Else
										IsBoolean = True
										If TypeOf Operands(0).Result Is Logical.OperatorBase Then
											Result = Operands(0).Result
										Else
											Result = New Logical.CBoolOperator(Operands(0).Result)
										End If
									End If
								Case Else
									IsBoolean = True
									Result = New Logical.AndOperator(Operands(0).Result, New IndexEnumerator(1, Operands.Count - 1).Select(Function(index) Operands(index).Result).ToArray())
							End Select
					End Select

					' Refreshes the text, so a parent node joins the sealed form of this node.
					Expression = ToString()
				End Sub

				''' <summary>
				''' Rebuilds the filter text. A single operand gives "prefix operator operand
				''' suffix", as in "Not [A]"; Between keeps its three-part form; anything else joins
				''' the operands with " op ". When row state info is not ignored and the filter is
				''' not CurrentRows, the text is wrapped as RowFilter[state](text), so the same
				''' filter under different row states gets a different name.
				''' </summary>
				Public Overrides Function ToString() As String
					Dim text As String

					If Operands.Count = 1 Then
						text = String.Concat(If(Prefix = "", "", Prefix & " "), If(String.IsNullOrEmpty(_operator), String.Empty, _operator & " "), Operands(0).Expression, If(Suffix = "", "", " " & Suffix))
					ElseIf _operator = "Between" Then
						text = Prefix & Operands(0).Expression & " Between " & Operands(1).Expression & " And " & Operands(2).Expression
					Else
						text = Prefix & String.Join(" " & _operator & " ", Operands.Select(Function(operand) operand.Expression).ToArray()) & Suffix
					End If

					If Not _factory._ignoreRowFilterInfo AndAlso _factory._rowStateFilter <> DataViewRowState.CurrentRows Then
						Return String.Concat("RowFilter[", _factory._rowStateFilter.ToString(), "](", text, ")")
					End If

					Return text
				End Function
			End Class

			''' <summary>
			''' A constant false result; ProcessResult recognises it by reference.
			''' </summary>
			Friend Shared ReadOnly NotSupported As New Logical.CBoolOperator(False)

			''' <summary>
			''' Maps each column to the filter value gathered from its "=" comparisons.
			''' </summary>
			Friend ReadOnly Assignments As AllowNullDictionary(Of ModelColumn, ModelColumnFilter)
			''' <summary>
			''' The columns the filter reads, grouped by table; a set is created when a table is
			''' first looked up, and insertion order is kept.
			''' </summary>
			Friend ReadOnly Columns As AllowNullDictionary(Of ModelTable, HashSet(Of ModelColumn))
			''' <summary>
			''' The top container is the context in which new operands and operations bind their
			''' columns.
			''' </summary>
			Private ReadOnly _container As Stack(Of ModelRowContainer)
			''' <summary>
			''' Kept True while parsing, so texts of nested expressions carry no RowFilter[...]
			''' wrapper; set False just before the final Seal.
			''' </summary>
			Private _ignoreRowFilterInfo As Boolean = True
			Private ReadOnly _operations As New Stack(Of Operation)
			''' <summary>
			''' Each match is one token: whitespace, a bracket, True/False, Exists[name] or
			''' Count[name] before "(", a + or - as operator (not after another operator, "(" or
			''' keyword, where it belongs to a number), symbolic operators, word operators bounded
			''' by whitespace or brackets, quoted strings with '' escapes, #date#, numbers with an
			''' optional "." fraction, and column names, bracketed with backslash escapes or plain
			''' identifiers, optionally prefixed by "Table.".
			''' </summary>
			Private ReadOnly _regEx As New Regex("((?<Space>\s+)|\(|(\)|(?<BooleanValue>(True|False))|(?<=([\s\(]|^))(?<Operator>(Exists|Count))\[(?<ContainerName>[^\]]+)\](?=\s*\()|(?<!([\+\-\/\*\(%&|<>=,]\s*|(\A|[\s\(\)])(Like|Between|Is|In|Any|Not|AndAlso|And|OrElse|Or)\s+))(?<Operator>[\+\-])|(?<Operator>(\*|\/|\|\||%|&|\<[\>=]?|\>=?|=|!=|,))|(?<=\s)(?<Operator>(Like|Between|Is|In|Any))(?=\s)|(?<=([\s\(]|\A))(?<Operator>Not)(?=[\s\(])|(?<=[\s\)])(?<Operator>(AndAlso|And|OrElse|Or))(?=[\s\(])|(?<StringValue>\'(\'\'|[^\'])*\')|#(?<DateValue>[^#]+)#|(?<DoubleValue>[\-\+]?\d+((?<Separator>\.)\d+)?)|((?<TableName>[^\.\s=<>&%!()']+)\.)?(\[(?<ColumnName>([^\]\\]|\\[\s\S])+)\]|(?<ColumnName>[A-ZÄÖÜß][A-ZÄÖÜß0-9_]*))))", RegexOptions.ExplicitCapture Or RegexOptions.IgnoreCase)
			''' <summary>
			''' Taken from the container when it is a ModelView, else CurrentRows; it selects the
			''' row version columns read and the text wrapper.
			''' </summary>
			Private _rowStateFilter As DataViewRowState
			Friend LastException As Exception
			Friend Result As Logical.OperatorBase
			Friend RowFilter As String

			''' <summary>
			''' Builds "col1 = v1 And col2 = v2 ..." straight from the filters without parsing text.
			''' A column already in Assignments is skipped, so only its first filter counts. With a
			''' single filter the root is a node without operator that passes the comparison
			''' through. With no filters Result and RowFilter stay Nothing.
			''' </summary>
			Public Sub New(ByVal table As ModelTable, ByVal ParamArray columnFilters As ModelColumnFilter())
				Assignments = New AllowNullDictionary(Of ModelColumn, ModelColumnFilter)() With {.MaintainAddOrder = True}
				Columns = New AllowNullDictionary(Of ModelTable, HashSet(Of ModelColumn))(
				Function(containerTable As ModelTable) New HashSet(Of ModelColumn)) With {.MaintainAddOrder = True}
				_container = New Stack(Of ModelRowContainer)

				Dim columnFiltersLength As Integer = If(columnFilters Is Nothing, 0, columnFilters.Length)

				If columnFiltersLength <> 0 Then
					_container.Push(CType(table, ModelRowContainer))
					If columnFiltersLength > 1 Then
						_operations.Push(New Operation(Me) With
						{
							.Operator = "And"
						})
					Else
						_operations.Push(New Operation(Me))
					End If
					For index = 0 To columnFiltersLength - 1
						Dim operation As New Operation(Me) With
						{
							.Operator = "="
						}

						Dim columnFilter = columnFilters(index)
						Dim column = columnFilter.Column

						If index = 0 OrElse Not Assignments.ContainsKey(column) Then

							Assignments(column) = columnFilter
							Columns(table).Add(column)

							operation.Operands.Add(New Operand(Me, column))
							operation.Operands.Add(New Operand(Me, columnFilter.GetValue))
							operation.Seal()
							' Replaces the sealed text with the filter's own string form.
							operation.Expression = columnFilters(index).ToString()
							_operations.Peek().Operands.Add(operation)
						End If
					Next

					_operations.Peek().Seal()

					Dim operationResult = _operations.Peek().Result

					' Wraps a result that is not a logical operator in CBoolOperator, so Result is
					' always a Logical.OperatorBase here.
					Result = If(TypeOf operationResult Is Logical.OperatorBase, CType(operationResult, Logical.OperatorBase), New Logical.CBoolOperator(operationResult))
					RowFilter = _operations.Peek().Expression
				End If
			End Sub

			''' <summary>
			''' Parses the text. Empty text yields a constant True. Otherwise the matches are walked
			''' left to right: "(" pushes a bracket node, ")" merges nodes up to and including that
			''' bracket node, Exists/Count push an operation and the named table, values go onto the
			''' top node, and operators either set the top node's operator or start a child node. An
			''' error is stored in LastException and stops the parse.
			''' </summary>
			Public Sub New(ByVal container As ModelRowContainer, ByVal rowFilterText As String)
				Assignments = New AllowNullDictionary(Of ModelColumn, ModelColumnFilter)() With {.MaintainAddOrder = True}
				Columns = New AllowNullDictionary(Of ModelTable, HashSet(Of ModelColumn))(
				Function(table As ModelTable) New HashSet(Of ModelColumn)) With {.MaintainAddOrder = True}
				_container = New Stack(Of ModelRowContainer)
				_originalRowFilter = rowFilterText
				If rowFilterText = "" Then
					Result = New Logical.CBoolOperator(True)
				Else
					Dim bracket As Integer = 0

					_container.Push(container)
					_rowStateFilter = If(TypeOf container Is ModelView, DirectCast(container, ModelView).RowStateFilter, DataViewRowState.CurrentRows)
					_operations.Push(New Operation(Me))
					For Each match As Match In _regEx.Matches(rowFilterText)
						Dim group As Group = match.Groups("Space")

						If match.Value = "(" Then
							bracket += 1
							_operations.Push(New Operation(Me) With
							{
								.Prefix = "(",
								.Suffix = ")"
							})
						ElseIf match.Value = ")" Then
							If bracket > 0 Then
								' Merges every node opened inside the bracket, then the bracket
								' node itself, sealing it into its parent.
								Do While _operations.Peek().Suffix <> ")"
									Merge(_operations.Pop())
								Loop
								Merge(_operations.Pop())
								bracket -= 1
							Else
								LastException = New Exception("Missing '(' before ')' Position: " & CStr(match.Index))
								Exit Sub
							End If
						ElseIf group Is Nothing OrElse Not group.Success Then
							group = match.Groups("ContainerName")
							If group IsNot Nothing AndAlso group.Success Then
								Dim containerName = group.Value
								Dim table As ModelTable = container.Tables(containerName)

								' An unknown table name falls back to the table the current
								' container is based on.
								If table Is Nothing Then
									table = _container.Peek().BasedOn()
								End If

								' The Exists/Count operation belongs to the outer table; what follows
								' in brackets is built against the pushed one.
								_operations.Push(New Operation(Me) With {.Operator = match.Groups("Operator").Value})
								_container.Push(table)
								Continue For
							End If

							group = match.Groups("Operator")
							Dim optr As String = If(group Is Nothing OrElse Not group.Success, Nothing, group.Value.ToLowerInvariant())

							' Nothing compares equal to "" in Visual Basic, so tokens without an
							' Operator group take this branch.
							If optr = "" Then
								_operations.Peek().Operands.Add(New Operand(Me, match))
								' A value may finish the top node, for example the right side of
								' "=", which is then merged at once.
								If _operations.Peek().IsCompleted Then Merge(_operations.Pop())
							ElseIf optr = "not" Then
								_operations.Push(New Operation(Me) With
								{
									.Operator = "Not"
								})
							Else
								' Decides placement from the top node's current operator. An empty
								' node takes the operator, except a bracket node, which starts a
								' child so it stays open. After Between only And is accepted, as
								' the separator. Repeated And or Or just keep collecting operands.
								' An operator while a comparison or arithmetic node still waits
								' for its right side is an error.
								Select Case _operations.Peek().Operator
									Case ""
										If _operations.Peek().Operands.Count = 0 Then
											LastException = New Exception("Operator '" & group.Value & "' demands left operand. Position: " & CStr(match.Index))
											Exit Sub
										End If
										If _operations.Peek().Prefix = "(" Then
											CreateNewOperation(group)
										Else
											_operations.Peek().Operator = group.Value
										End If
									Case ","
										If optr <> "," Then
											LastException = New Exception("Value lists must be encapsulated in parenthesis. Position: " & CStr(match.Index))
										End If
									Case "Between"
										If group.Value.ToLowerInvariant() <> "and" Then
											LastException = New Exception("Syntax Of Between-Statement: '[FieldExpression] Between [ValueExpression] And [ValueExpression]' Position: " & CStr(match.Index))
											Exit Sub
										End If
									Case "And", "AndAlso"
										If optr = "and" OrElse optr = "andalso" Then
										ElseIf optr = "or" OrElse optr = "orelse" Then
											' And binds tighter than Or: in "A And B Or C" the And
											' node holding A and B is popped, sealed and becomes
											' the first operand of a new Or node.
											Dim op2 = _operations.Pop()
											Dim op1 As New Operation(Me) With
											{
												.Operator = group.Value
											}

											_operations.Push(op1)
											op2.Seal()
											op1.Operands.Add(op2)
										Else
											' A comparison after And binds tighter: in "A And B =
											' C" the operand B moves into a new "=" node.
											CreateNewOperation(group)
										End If
									Case "Or", "OrElse"
										If optr = "or" OrElse optr = "orelse" Then
										Else
											CreateNewOperation(group)
										End If
									Case Else
										LastException = New Exception("2 operators must not follow each other. Position: " & CStr(match.Index))
										Exit Sub
								End Select
							End If
						End If
					Next

					' Any "(" left without its ")" ends the parse.
					If bracket > 0 Then
						LastException = New Exception("Missing ')'. Count: " & CStr(bracket))
						Exit Sub
					End If

					' Folds the remaining open nodes into the root; Merge pushes a fresh root when
					' the stack runs empty.
					Do While _operations.Count > 1
						Merge(_operations.Pop)
					Loop

					_ignoreRowFilterInfo = False
					_operations.Peek().Seal()

					Dim operationResult = _operations.Peek().Result

					Result = If(TypeOf operationResult Is Logical.OperatorBase, CType(operationResult, Logical.OperatorBase), New Logical.CBoolOperator(operationResult))
					RowFilter = _operations.Peek().Expression
				End If
			End Sub

			''' <summary>
			''' Moves the top node's last operand into a new node with this operator and pushes it.
			''' With [A] on top and "=", the new "=" node holds A and completes when B arrives.
			''' </summary>
			Private Sub CreateNewOperation(ByVal group As Group)
				Dim operation As New Operation(Me) With
				{
					.Operator = group.Value
				}
				Dim operandIndex As Integer = _operations.Peek().Operands.Count - 1

				operation.Operands.Add(_operations.Peek().Operands(operandIndex))
				_operations.Peek().Operands.RemoveAt(operandIndex)
				_operations.Push(operation)
			End Sub

			''' <summary>
			''' Seals a node, appends it to the node below and repeats upward while parents
			''' complete; a Not node completes after its single operand and is merged on in turn.
			''' </summary>
			Private Sub Merge(ByVal operation As Operation)
				operation.Seal()
				If _operations.Count = 0 Then
					_operations.Push(New Operation(Me))
				End If
				_operations.Peek().Operands.Add(operation)
				If _operations.Peek().IsCompleted Then
					Merge(_operations.Pop())
				End If
			End Sub

			Public ReadOnly Property OriginalRowFilter As String

		End Class

		''' <summary>
		''' Shared path for expressions that follow no relations.
		''' </summary>
		Private Shared ReadOnly _emptyRelationPath As ModelRelation() = New ModelRelation() {}

		''' <summary>
		''' Copy constructor: takes over the template's assignments, observed columns, operator tree
		''' and relation path, and subscribes its own handlers so the copy reacts to changes on its
		''' own.
		''' </summary>
		Private Sub New(ByVal template As RowFilterExpression, ByVal addRef As Boolean)
			MyBase.New(template._table, template.RowFilter, addRef)
			_assignments = template._assignments
			ObservableColumns = template.ObservableColumns
			_operation = template._operation
			OriginalRowFilter = template.OriginalRowFilter
			_relationPath = template._relationPath

			Dim e As New PropertyChangedEventHandler(AddressOf _row_PropertyChanged)

			For Each pair In ObservableColumns
				For Each column In pair.Value
					pair.Key.AddHandler(e, Nothing, column)
				Next
			Next
			AddHandler _table.PreviewRowStateChanged, AddressOf _row_RowStateChanged
		End Sub

		''' <summary>
		''' Parses the text against the container; a parse error yields Nothing. The expression is
		''' created on the table the container is based on, with relation paths enabled.
		''' </summary>
		Public Shared Function CreateRowFilterExpression(ByVal container As ModelRowContainer, ByVal rowFilter As String, ByVal addRef As Boolean) As RowFilterExpression
			Dim factory As New Factory(container, rowFilter)

			If factory.LastException IsNot Nothing Then Return Nothing
			Return New RowFilterExpression(container.BasedOn(), factory.RowFilter, rowFilter, factory.Result, False, factory.Assignments, factory.Columns, addRef)
		End Function

		''' <summary>
		''' Same from column filters; there is no original text.
		''' </summary>
		Public Shared Function CreateRowFilterExpression(ByVal table As ModelTable, ByVal addRef As Boolean, ByVal ParamArray columnFilters As ModelColumnFilter()) As RowFilterExpression
			Dim factory As New Factory(table, columnFilters)

			If factory.LastException IsNot Nothing Then Return Nothing
			Return New RowFilterExpression(table, factory.RowFilter, Nothing, factory.Result, False, factory.Assignments, factory.Columns, addRef)
		End Function

		''' <summary>
		''' Keeps only the assignments for columns the filter reads in its own table. With
		''' ignoreRelationPath only own-table columns are observed and the path is empty; otherwise
		''' InitClass also observes columns of ancestor tables and collects the relations leading to
		''' them. Both dictionaries are sealed before the handlers are added.
		''' </summary>
		Private Sub New(ByVal table As ModelTable, ByVal rowFilter As String, ByVal originalFilter As String, ByVal operation As Logical.OperatorBase, ByVal ignoreRelationPath As Boolean, ByVal assignments As AllowNullDictionary(Of ModelColumn, ModelColumnFilter), ByVal sourceColumns As AllowNullDictionary(Of ModelTable, HashSet(Of ModelColumn)), ByVal addRef As Boolean)
			MyBase.New(table, rowFilter, addRef)
			Dim filter As ModelColumnFilter = Nothing
			Dim columns As HashSet(Of ModelColumn) = Nothing

			_assignments = New AllowNullDictionary(Of ModelColumn, ModelColumnFilter)()
			ObservableColumns = New AllowNullDictionary(Of ModelTable, HashSet(Of ModelColumn))(Function(column As ModelTable) New HashSet(Of ModelColumn))
			' A missing operator tree falls back to NotSupported, which evaluates to false.
			_operation = If(operation, Factory.NotSupported)
			OriginalRowFilter = originalFilter
			If ignoreRelationPath Then
				If sourceColumns.TryGetValue(table, columns) Then
					Dim foundColumns = ObservableColumns(table)

					For Each column In columns
						If assignments.TryGetValue(column, filter) Then
							_assignments(column) = filter
						End If
						foundColumns.Add(column)
					Next
				End If
				_relationPath = _emptyRelationPath
			Else
				Dim relationPath As New List(Of ModelRelation)

				If sourceColumns.TryGetValue(table, columns) Then
					For Each column In columns
						If assignments.TryGetValue(column, filter) Then
							_assignments(column) = filter
						End If
					Next
				End If
				InitClass(table, sourceColumns, relationPath)
				_relationPath = relationPath.ToArray()
			End If

			_assignments.Seal()
			ObservableColumns.Seal()

			Dim e As New PropertyChangedEventHandler(AddressOf _row_PropertyChanged)

			For Each pair In ObservableColumns
				For Each column In pair.Value
					pair.Key.AddHandler(e, Nothing, column)
				Next
			Next
			AddHandler table.PreviewRowStateChanged, AddressOf _row_RowStateChanged
		End Sub

		Public Overrides Function Copy(ByVal addRef As Boolean) As ModelExpression
			Dim expression As New RowFilterExpression(Me, addRef)

			ExtendedProperties.CopyTo(expression.ExtendedProperties, False)
			Return expression
		End Function

		''' <summary>
		''' Removes the same handlers the constructors added; delegates built from the same method
		''' on the same instance compare equal, so removal matches.
		''' </summary>
		Protected Overrides Sub Dispose(ByVal disposing As Boolean)
			If Not _isDisposed Then
				Dim e As New PropertyChangedEventHandler(AddressOf _row_PropertyChanged)

				RemoveHandler _table.PreviewRowStateChanged, AddressOf _row_RowStateChanged
				For Each pair In ObservableColumns
					For Each column In pair.Value
						pair.Key.RemoveHandler(e, Nothing, column)
					Next
				Next
			End If
			MyBase.Dispose(disposing)
		End Sub

		''' <summary>
		''' Walks from the table up through NestedInRelation, adds each table's source columns to
		''' ObservableColumns, and returns whether the table or an ancestor has columns. A relation
		''' is appended after the recursion, only when the chain above it has columns. For C in B in
		''' A with columns only in A the path is [B-A, C-B].
		''' </summary>
		Private Function InitClass(ByVal table As ModelTable, ByVal sourceColumns As AllowNullDictionary(Of ModelTable, HashSet(Of ModelColumn)), ByVal relationPath As List(Of ModelRelation)) As Boolean
			Dim columns As HashSet(Of ModelColumn) = Nothing
			Dim hasColumns As Boolean = sourceColumns.TryGetValue(table, columns)
			Dim thisColumns = ObservableColumns(table)

			If hasColumns Then
				For Each column In columns
					thisColumns.Add(column)
				Next
			End If

			Dim relation = table.NestedInRelation

			If relation Is Nothing OrElse Not InitClass(relation.ParentTable, sourceColumns, relationPath) Then Return hasColumns

			relationPath.Add(relation)
			Return True
		End Function

		''' <summary>
		''' Rows of the own table are re-evaluated directly; a change on an ancestor row is passed
		''' down to its child rows along the relation path. A row being initialised by InitRow is
		''' skipped, so the written assignments trigger no evaluation mid-initialisation.
		''' </summary>
		Private Sub _row_PropertyChanged(ByVal sender As Object, ByVal e As PropertyChangedEventArgs)
			Dim row As ModelRow = CType(sender, ModelRow)

			If row IsNot _currentInitializedRow Then
				If row.Table Is _table Then
					Evaluate(row, True)
				Else
					For Each childRow In GetChildRows(row, _relationPath)
						Evaluate(childRow, True)
					Next
				End If
			End If
		End Sub

		Private Sub _row_RowStateChanged(ByVal sender As Object, ByVal e As ObroFen.ComponentModel.PropertyChangedEventArgs(Of DataRowState))
			Evaluate(DirectCast(sender, ModelRow), True)
		End Sub

		Public Overrides Function Equals(ByVal x As Boolean, ByVal y As Boolean) As Boolean
			Return x = y
		End Function

		''' <summary>
		''' Runs the operator tree on the row; with storeResult the value is written into the row
		''' under this expression.
		''' </summary>
		Protected Overrides Function Evaluate(ByVal row As ModelRow, ByVal storeResult As Boolean) As Boolean
			Dim ret As Boolean = _operation.Evaluate(row)

			If storeResult Then
				row.Set(Of Boolean)(Me, ret)
			End If
			Return ret
		End Function

		Public Overrides ReadOnly Property FullName As String
			Get
				Return RowFilter
			End Get
		End Property

		''' <summary>
		''' Writes each assignment value into the new row so its equality parts hold, runs the base
		''' initialisation when that is supported, then marks the row True without evaluating.
		''' Finally clears the marker even when an assignment throws.
		''' </summary>
		Public Overrides Sub InitRow(ByVal row As ModelRow)
			Try
				_currentInitializedRow = row
				For Each filter As ModelColumnFilter In _assignments.Values
					row(filter.Column) = filter.GetValue.Invoke(row)
				Next
				If MyBase.InitRowSupported Then MyBase.InitRow(row)
				row.Set(Of Boolean)(Me, True)
			Finally
				_currentInitializedRow = Nothing
			End Try
		End Sub

		''' <summary>
		''' Setting this expression to True on a row initialises the row it is based on; any other
		''' value goes to the base class.
		''' </summary>
		Public Overrides Sub InitRow(ByVal row As ModelRowBase, ByVal value As Object)
			If TypeOf value Is Boolean AndAlso CBool(value) Then
				InitRow(row.BasedOn())
			Else
				MyBase.InitRow(row, value)
			End If
		End Sub

		Public Overrides ReadOnly Property InitRowSupported As Boolean
			Get
				Return True
			End Get
		End Property

		Public ReadOnly Property RowFilter As String Implements IRowFilterSupport.RowFilter
			Get
				Return Name
			End Get
		End Property

		Private ReadOnly _assignments As AllowNullDictionary(Of ModelColumn, ModelColumnFilter)
		''' <summary>
		''' Per table, the columns whose changes trigger re-evaluation.
		''' </summary>
		Private ReadOnly ObservableColumns As AllowNullDictionary(Of ModelTable, HashSet(Of ModelColumn))
		Private ReadOnly _operation As Logical.OperatorBase
		Public ReadOnly OriginalRowFilter As String
		''' <summary>
		''' Relations from the topmost observed ancestor down to this table, used to reach child
		''' rows.
		''' </summary>
		Private ReadOnly _relationPath As ModelRelation()
		''' <summary>
		''' The row InitRow is filling; property changes on it are ignored.
		''' </summary>
		Private _currentInitializedRow As ModelRow

	End Class
End Namespace
