Imports System.Runtime.CompilerServices
Imports Lib04.Common.CommonFunctions
Imports System.Linq.Expressions

Namespace Extensions
	''' <summary>
	''' Extensions-Methoden für Standardtypen
	''' </summary>
	<HideModuleName()>
	Public Module Extensions
		<Extension()>
		Public Function IsNumericType(type As Type) As Boolean
			Select Case Type.GetTypeCode(type)
				Case TypeCode.Boolean, TypeCode.SByte, TypeCode.Byte, TypeCode.Int16, TypeCode.UInt16, TypeCode.Int32, TypeCode.UInt32, TypeCode.Int64, TypeCode.UInt64, TypeCode.Single, TypeCode.Double, TypeCode.Decimal
					Return True
			End Select
			Return False
		End Function

		<Extension()>
		Public Function IsNumericType(obj As Object) As Boolean
			Return obj.[GetType]().IsNumericType()
		End Function

		<Extension()>
		Public Sub AddRange(Of T)(col As ICollection(Of T), source As IEnumerable(Of T))
			For Each obj In source
				col.Add(obj)
			Next
		End Sub

		<Extension()>
		Public Sub AddRange(Of T)(col As ICollection(Of T), source As IEnumerable)
			For Each obj In source
				col.Add(DirectCast(obj, T))
			Next
		End Sub

		''' <summary>
		''' Selects best fit from dt
		''' </summary>
		''' <param name="instance">Extension-methods should be called only when this parameter is Nothing.</param>
		''' <param name="dt">Table to select from</param>
		''' <param name="criterias">Criteria(s)</param>
		<Extension()>
		Public Function SelectBestFit(instance As Object, dt As DataTable, ParamArray criterias As Common.BestFitSelector.CriteriaDescriptor()) As DataRow
			Return Common.BestFitSelector.[Select](dt, criterias)
		End Function
	''' <summary>
	''' Creates a new BestFitSelector
	''' </summary>
	''' <param name="instance">Extension-methods should be called only when this parameter is Nothing.</param>
	<Extension()>
	Public Function BestFitSelector(instance As Object) As Common.BestFitSelector
		Return Common.BestFitSelector.CreateBestFitSelector()
	End Function

	''' <summary>
	''' Create a new CreateCriteriaDescriptor
	''' </summary>
	''' <param name="instance">Extension-methods should be called only when this parameter is Nothing.</param>
	''' <param name="columnName">Column name</param>
	''' <param name="values">One or more values to compare with. Note that all values has to have the same type</param>
	<Extension()>
	Public Function Criteria(instance As Object, columnName As String, ParamArray values As String()) As Common.BestFitSelector.CriteriaDescriptor
		Return Common.BestFitSelector.CreateDescriptor(columnName, values)
	End Function
	''' <summary>
	''' Create a new CreateCriteriaDescriptor
	''' </summary>
	''' <param name="instance">Extension-methods should be called only when this parameter is Nothing.</param>
	''' <param name="columnName">Column name</param>
	''' <param name="values">One or more values to compare with. Note that all values has to have the same type</param>
	<Extension()>
	Public Function Criteria(instance As Object, columnName As String, values As List(Of String)) As Common.BestFitSelector.CriteriaDescriptor
		Return Criteria(instance, columnName, values.ToArray())
	End Function

	''' <summary>
	''' Create a new CreateCriteriaDescriptor
	''' </summary>
	''' <param name="instance">Extension-methods should be called only when this parameter is Nothing.</param>
	''' <param name="columnName">Column name</param>
	''' <param name="insteadOfDbNull">Insted of DbNull</param>
	''' <param name="values">One or more values to compare with. Note that all values has to have the same type</param>
	<Extension()>
	Public Function CriteriaNVL(instance As Object, columnName As String, insteadOfDbNull As String, ParamArray values As String()) As Common.BestFitSelector.CriteriaDescriptor
		Return Common.BestFitSelector.CreateDescriptorNVL(columnName, insteadOfDbNull, values)
	End Function
	''' <summary>
	''' Create a new CreateCriteriaDescriptor
	''' </summary>
	''' <param name="instance">Extension-methods should be called only when this parameter is Nothing.</param>
	''' <param name="columnName">Column name</param>
	''' <param name="insteadOfDbNull">Insted of DbNull</param>
	''' <param name="values">One or more values to compare with. Note that all values has to have the same type</param>
	<Extension()>
	Public Function CriteriaNVL(instance As Object, columnName As String, insteadOfDbNull As String, values As List(Of String)) As Common.BestFitSelector.CriteriaDescriptor
		Return CriteriaNVL(instance, columnName, insteadOfDbNull, values.ToArray())
	End Function
	''' <summary>
	''' Create a new CreatCriteriaDescriptor using a comparison-method
	''' </summary>
	''' <typeparam name="T">Type of value</typeparam>
	''' <param name="instance">Extension-methods should be called only when this parameter is Nothing.</param>
	''' <param name="columnName">Column name</param>
	''' <param name="compare">Make sure : Compare(x, y) must be 0 if x = y. Compare(x, y) must be negative if x &lt; y. Compare(x, y) must be positiv if x &gt; y.</param>
	''' <param name="values">One or more values to compare with. Note that all values has to have the same type.</param>
	<Extension()>
	Public Function Criteria(Of T)(instance As Object, columnName As String, compare As Func(Of T, T, Integer), ParamArray values As T()) As Common.BestFitSelector.CriteriaDescriptor
		Return Common.BestFitSelector.CreateDescriptor(Of T)(columnName, compare, values)
	End Function
	''' <summary>
	''' Create a new CreatCriteriaDescriptor using a comparison-method
	''' </summary>
	''' <typeparam name="T">Type of value</typeparam>
	''' <param name="instance">Extension-methods should be called only when this parameter is Nothing.</param>
	''' <param name="columnName">Column name</param>
	''' <param name="compare">Make sure : Compare(x, y) must be 0 if x = y. Compare(x, y) must be negative if x &lt; y. Compare(x, y) must be positiv if x &gt; y.</param>
	''' <param name="values">One or more values to compare with. Note that all values has to have the same type.</param>
	<Extension()>
	Public Function Criteria(Of T)(instance As Object, columnName As String, compare As Func(Of T, T, Integer), values As List(Of T)) As Common.BestFitSelector.CriteriaDescriptor
		Return Criteria(Of T)(instance, columnName, compare, values.ToArray())
	End Function
	''' <summary>
	''' Create a new CreatCriteriaDescriptor using a comparison-method
	''' </summary>
	''' <typeparam name="T">Type of value</typeparam>
	''' <param name="instance">Extension-methods should be called only when this parameter is Nothing.</param>
	''' <param name="columnName">Column name</param>
	''' <param name="insteadOfDbNull">Insted of DbNull</param>
	''' <param name="compare">Make sure : Compare(x, y) must be 0 if x = y. Compare(x, y) must be negative if x &lt; y. Compare(x, y) must be positiv if x &gt; y.</param>
	''' <param name="values">One or more values to compare with. Note that all values has to have the same type.</param>
	<Extension()>
	Public Function CriteriaNVL(Of T)(instance As Object, columnName As String, insteadOfDbNull As T, compare As Func(Of T, T, Integer), ParamArray values As T()) As Common.BestFitSelector.CriteriaDescriptor
		Return Common.BestFitSelector.CreateDescriptorNVL(Of T)(columnName, insteadOfDbNull, compare, values)
	End Function
	''' <summary>
	''' Create a new CreatCriteriaDescriptor using a comparison-method
	''' </summary>
	''' <typeparam name="T">Type of value</typeparam>
	''' <param name="instance">Extension-methods should be called only when this parameter is Nothing.</param>
	''' <param name="columnName">Column name</param>
	''' <param name="insteadOfDbNull">Insted of DbNull</param>
	''' <param name="compare">Make sure : Compare(x, y) must be 0 if x = y. Compare(x, y) must be negative if x &lt; y. Compare(x, y) must be positiv if x &gt; y.</param>
	''' <param name="values">One or more values to compare with. Note that all values has to have the same type.</param>
	<Extension()>
	Public Function CriteriaNVL(Of T)(instance As Object, columnName As String, insteadOfDbNull As T, compare As Func(Of T, T, Integer), values As List(Of T)) As Common.BestFitSelector.CriteriaDescriptor
		Return CriteriaNVL(Of T)(instance, columnName, insteadOfDbNull, compare, values.ToArray())
	End Function

	<System.Runtime.CompilerServices.Extension()>
	Public Function GetPKey(row As Global.System.Data.DataRow) As String
		If row Is Nothing Then
			Return Nothing
		End If
		Dim tbl As Global.System.Data.DataTable = row.Table

		Dim KeyCol = row.Table.GetPKeyColumn

		If KeyCol Is Nothing Then
			Return Nothing
		End If

		Return NVL(row, KeyCol, "")
	End Function
	'Gibt die Spalte des Tabelle zurück, die als Key verwendet wird
	<System.Runtime.CompilerServices.Extension()>
	Public Function GetPKeyColumn(table As Global.System.Data.DataTable) As System.Data.DataColumn
		If table Is Nothing Then
			Return Nothing
		End If

		Dim KeyCol As Global.System.Data.DataColumn

		KeyCol = GetColumnWithExtendedProperty(table, "ColFunction", "KEY")

		If KeyCol Is Nothing AndAlso ((String.Equals(table.TableName, "LISTING", StringComparison.OrdinalIgnoreCase) AndAlso (table.DataSet Is Nothing OrElse table.DataSet.Tables("FIELDINFOREQUEST") Is Nothing)) OrElse table.TableName.StartsWith("LISTINGST", StringComparison.OrdinalIgnoreCase)) AndAlso table.Columns.Contains("¤RowIdentifier") Then
			'It make no sense to use the PKY-column as key column in LISTING tables
			KeyCol = table.Columns("¤RowIdentifier")
		End If

		If KeyCol Is Nothing Then
			If table.Columns.Contains("PKEY") Then
				KeyCol = table.Columns("PKEY")
			ElseIf table.Columns.Contains("ID") Then
				KeyCol = table.Columns("ID")
			ElseIf table.Columns.Contains("¤RowIdentifier") Then
				KeyCol = table.Columns("¤RowIdentifier")
			End If
		End If

		Return KeyCol

	End Function

	'Gibt die Spalte der Tabelle zurück, die als Bezeichnung verwendet wird
	<System.Runtime.CompilerServices.Extension()>
	Public Function GetDescColumn(table As Global.System.Data.DataTable) As System.Data.DataColumn
		If table Is Nothing Then
			Return Nothing
		End If

		Dim DescCol As Global.System.Data.DataColumn

		DescCol = GetColumnWithExtendedProperty(table, "ColFunction", "DESC")

		If DescCol Is Nothing Then
			If table.Columns.Contains("BEZEICHNUNG") Then
				DescCol = table.Columns("BEZEICHNUNG")
			End If
		End If

		Return DescCol
	End Function
	End Module
End NameSpace
