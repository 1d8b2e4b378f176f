Imports MELVANIA.Collections
Imports MELVANIA.Core
Imports System.Data.Linq.Mapping
Imports System.Reflection

''' <summary>
''' Extension Functionality for DataSets and DataTables
''' </summary>
''' <remarks></remarks>
Public Module DataSetExtension

#Region " Methods "

    ''' <summary>
    ''' preValidates the Input Arguments for the TryGetValue function resulting with an appropriate column or Nothing
    ''' </summary>
    ''' <param name="dataSet">The DataSet object</param>
    ''' <param name="tableName">The name of the table</param>
    ''' <param name="columnName">The name of the column</param>
    ''' <returns>the DataColumn or Nothing if no valid WHERE can be constructed</returns>
    ''' <remarks></remarks>
    Private Function TryGetValuePreValidation(
        ByVal dataSet As DataSet,
        ByVal tableName As String,
        ByVal columnName As String
    ) As Tuple(Of DataTable, DataColumn)
        ' A null or blank argument, an unknown table or an unknown column all yield Nothing
        ' instead of an exception, so every TryGet* caller returns Nothing on such input.
        If dataSet Is Nothing Then
            Return Nothing
        End If
        If String.IsNullOrWhiteSpace(tableName) Then
            Return Nothing
        End If
        If String.IsNullOrWhiteSpace(columnName) Then
            Return Nothing
        End If
        '
        Dim table As DataTable = dataSet.Tables(tableName)
        If table IsNot Nothing Then
            Dim column As DataColumn = table.Columns(columnName)
            If column IsNot Nothing Then
                Return New Tuple(Of DataTable, DataColumn)(table, column)
            End If
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' preValidates the Input Arguments for the TryGetValue function resulting with an appropriate column or Nothing
    ''' </summary>
    ''' <param name="dataSet">The DataSet object</param>
    ''' <param name="tableName">The name of the table</param>
    ''' <param name="column">The Column to get the data from</param>
    ''' <returns>the DataColumn or Nothing if no valid WHERE can be constructed</returns>
    ''' <remarks></remarks>
    Private Function TryGetValuePreValidation(
        ByVal dataSet As DataSet,
        ByVal tableName As String,
        ByVal column As DataColumn
    ) As Tuple(Of DataTable, DataColumn)
        If dataSet Is Nothing Then
            Return Nothing
        End If
        If String.IsNullOrWhiteSpace(tableName) Then
            Return Nothing
        End If
        If column Is Nothing Then
            Return Nothing
        End If
        '
        Dim table As DataTable = dataSet.Tables(tableName)
        If table IsNot Nothing Then
            ' The column must belong to exactly this table instance; a column with the same
            ' name from another table is rejected.
            If table Is column.Table Then
                Return New Tuple(Of DataTable, DataColumn)(table, column)
            End If
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Tries to get a VALUE from a DataSet
    ''' </summary>
    ''' <param name="dataSet">The DataSet Object</param>
    ''' <param name="tableName">The name of the table</param>
    ''' <param name="columnName">The name of the column</param>
    ''' <param name="rowIndex">the index of the row to get the data from</param>
    ''' <returns>The value of the desired cell</returns>
    ''' <remarks></remarks>
    <Extension> Public Function TryGetValue(
        ByVal dataSet As DataSet,
        ByVal tableName As String,
        ByVal rowIndex As Integer,
        ByVal columnName As String
    ) As Object
        ' Nothing from the prevalidation means the table or column could not be resolved; the
        ' cell read itself is delegated to the table.
        Dim tableAndColumn As Tuple(Of DataTable, DataColumn) = TryGetValuePreValidation(dataSet, tableName, columnName)
        If tableAndColumn IsNot Nothing Then
            Return tableAndColumn.Item1.TryGetValueCore(rowIndex, tableAndColumn.Item2)
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Tries to get a VALUE from a DataSet
    ''' </summary>
    ''' <typeparam name="RT">The Result type</typeparam>
    ''' <param name="dataSet">The DataSet Object</param>
    ''' <param name="tableName">The name of the table</param>
    ''' <param name="columnName">The name of the column</param>
    ''' <param name="rowIndex">the index of the row to get the data from</param>
    ''' <returns>The value of the desired cell</returns>
    ''' <remarks></remarks>
    <Extension> Public Function TryGetValue(Of RT)(
        ByVal dataSet As DataSet,
        ByVal tableName As String,
        ByVal rowIndex As Integer,
        ByVal columnName As String
    ) As RT
        ' CTypeDynamic converts at run time, and a value that cannot be converted to RT
        ' throws; the Try prefix covers only the lookup, not the conversion.
        Return CTypeDynamic(Of RT)(TryGetValue(dataSet, tableName, rowIndex, columnName))
    End Function

    ''' <summary>
    ''' Tries to get a VALUE from a DataSet
    ''' </summary>
    ''' <param name="dataSet">The DataSet Object</param>
    ''' <param name="tableName">The name of the table</param>
    ''' <param name="column">The Column to get the data from</param>
    ''' <param name="rowIndex">the index of the row to get the data from</param>
    ''' <returns>The value of the desired cell</returns>
    ''' <remarks></remarks>
    <Extension> Public Function TryGetValue(
        ByVal dataSet As DataSet,
        ByVal tableName As String,
        ByVal rowIndex As Integer,
        ByVal column As DataColumn
    ) As Object
        Dim tableAndColumn As Tuple(Of DataTable, DataColumn) = TryGetValuePreValidation(dataSet, tableName, column)
        If tableAndColumn IsNot Nothing Then
            Return tableAndColumn.Item1.TryGetValueCore(rowIndex, tableAndColumn.Item2)
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Tries to get a VALUE from a DataSet
    ''' </summary>
    ''' <typeparam name="RT">The Result type</typeparam>
    ''' <param name="dataSet">The DataSet Object</param>
    ''' <param name="tableName">The name of the table</param>
    ''' <param name="column">The Column to get the data from</param>
    ''' <param name="rowIndex">the index of the row to get the data from</param>
    ''' <returns>The value of the desired cell</returns>
    ''' <remarks></remarks>
    <Extension> Public Function TryGetValue(Of RT)(
        ByVal dataSet As DataSet,
        ByVal tableName As String,
        ByVal rowIndex As Integer,
        ByVal column As DataColumn
    ) As RT
        Return CTypeDynamic(Of RT)(TryGetValue(dataSet, tableName, rowIndex, column))
    End Function

    ''' <summary>
    ''' Passes False, so null or empty cells are not filtered out.
    ''' </summary>
    <Extension> Public Function TryGetStringValues(
        ByVal dataSet As DataSet,
        ByVal tableName As String,
        ByVal columnName As String
    ) As ObjectModel.ReadOnlyCollection(Of String)
        Return TryGetStringValues(dataSet, tableName, columnName, False)
    End Function

    <Extension> Public Function TryGetStringValues(
        ByVal dataSet As DataSet,
        ByVal tableName As String,
        ByVal columnName As String,
        ByVal ignoreNullOrEmpty As Boolean
    ) As ObjectModel.ReadOnlyCollection(Of String)
        ' Returns Nothing, not an empty collection, when the table or column cannot be
        ' resolved.
        Dim tableAndColumn As Tuple(Of DataTable, DataColumn) = TryGetValuePreValidation(dataSet, tableName, columnName)
        If tableAndColumn IsNot Nothing Then
            Return tableAndColumn.Item1.TryGetStringValuesCore(tableAndColumn.Item2, ignoreNullOrEmpty)
        End If
        Return Nothing
    End Function

    <Extension> Public Function TryGetStringValues(
        ByVal dataSet As DataSet,
        ByVal tableName As String,
        ByVal column As DataColumn
    ) As ObjectModel.ReadOnlyCollection(Of String)
        Return TryGetStringValues(dataSet, tableName, column, False)
    End Function

    <Extension> Public Function TryGetStringValues(
        ByVal dataSet As DataSet,
        ByVal tableName As String,
        ByVal column As DataColumn,
        ByVal ignoreNullOrEmpty As Boolean
    ) As ObjectModel.ReadOnlyCollection(Of String)
        Dim tableAndColumn As Tuple(Of DataTable, DataColumn) = TryGetValuePreValidation(dataSet, tableName, column)
        If tableAndColumn IsNot Nothing Then
            Return tableAndColumn.Item1.TryGetStringValues(tableAndColumn.Item2, ignoreNullOrEmpty)
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Tries to Get the first VALUE from a TABLE
    ''' </summary>
    ''' <param name="dataSet">The DataSet Object</param>
    ''' <param name="tableName">The name of the table</param>
    ''' <param name="columnName">The name of the column</param>
    ''' <returns>The value of the desired cell</returns>
    ''' <remarks></remarks>
    <Extension> Public Function TryGetFirstValue(
        ByVal dataSet As DataSet,
        ByVal tableName As String,
        ByVal columnName As String
    ) As Object
        ' Row 0 is the first row in the table's current row order.
        Return TryGetValue(dataSet, tableName, 0, columnName)
    End Function

    ''' <summary>
    ''' Tries to Get the first VALUE from a TABLE
    ''' </summary>
    ''' <typeparam name="RT">The Result type</typeparam>
    ''' <param name="dataSet">The DataSet Object</param>
    ''' <param name="tableName">The name of the table</param>
    ''' <param name="columnName">The name of the column</param>
    ''' <returns>The value of the desired cell</returns>
    ''' <remarks></remarks>
    <Extension> Public Function TryGetFirstValue(Of RT)(
        ByVal dataSet As DataSet,
        ByVal tableName As String,
        ByVal columnName As String
    ) As RT
        Return CTypeDynamic(Of RT)(TryGetFirstValue(dataSet, tableName, columnName))
    End Function

    ''' <summary>
    ''' Tries to Get the first VALUE from a TABLE
    ''' </summary>
    ''' <param name="dataSet">The DataSet Object</param>
    ''' <param name="tableName">The name of the table</param>
    ''' <param name="column">The Column to get the data from</param>
    ''' <returns>The value of the desired cell</returns>
    ''' <remarks></remarks>
    <Extension> Public Function TryGetFirstValue(
        ByVal dataSet As DataSet,
        ByVal tableName As String,
        ByVal column As DataColumn
    ) As Object
        Return TryGetValue(dataSet, tableName, 0, column)
    End Function

    ''' <summary>
    ''' Tries to Get the first VALUE from a TABLE
    ''' </summary>
    ''' <typeparam name="RT">The Result type</typeparam>
    ''' <param name="dataSet">The DataSet Object</param>
    ''' <param name="tableName">The name of the table</param>
    ''' <param name="column">The Column to get the data from</param>
    ''' <returns>The value of the desired cell</returns>
    ''' <remarks></remarks>
    <Extension> Public Function TryGetFirstValue(Of RT)(
        ByVal dataSet As DataSet,
        ByVal tableName As String,
        ByVal column As DataColumn
    ) As RT
        Return CTypeDynamic(Of RT)(TryGetFirstValue(dataSet, tableName, column))
    End Function

    ''' <summary>
    ''' A TableAttribute name wins. Only when it is missing or empty is a sub table name built
    ''' from SubTableAttribute, e.g. Name "DOVE", Number 1 gives "DOVEST01". With neither
    ''' attribute, the result of the TableAttribute lookup is returned.
    ''' </summary>
    Public Function GetTableNameFromAttribute(ByVal obj As Object) As String
        Dim tableName As String = Attribute.GetAttributeProperty(Of TableAttribute)(obj, "Name")
        If String.IsNullOrEmpty(tableName) Then
            If Attribute.IsAttributeDefined(Of SubTableAttribute)(obj) Then
                Dim tableAttribute As SubTableAttribute = Attribute.GetAttribute(Of SubTableAttribute)(obj)
                ' D2 pads to at least two digits, so 7 gives "ST07" and 123 gives "ST123";
                ' this must stay in step with the naming in InsertSubTabeRow.
                tableName = String.Format("{0}ST{1:D2}", tableAttribute.Name, tableAttribute.Number)
            End If
        End If
        Return tableName
    End Function

    Public Function GetColumnNameFromAttribute(ByVal obj As Object) As String
        Return Attribute.GetAttributeProperty(Of ColumnAttribute)(obj, "Name")
    End Function

    ''' <summary>
    ''' Returns the raw property value unless a DataFormatAttribute with a non-blank format
    ''' string is present; the result then becomes a String, e.g. "{0:D5}" with 42 gives
    ''' "00042".
    ''' </summary>
    Public Function GetFormattedValue(ByVal obj As Object, ByVal propertyInfo As PropertyInfo) As Object
        Dim value As Object = propertyInfo.GetValue(obj)
        '
        If Attribute.IsAttributeDefined(Of DataFormatAttribute)(propertyInfo) Then
            Dim dataFormatAttribute As DataFormatAttribute = Attribute.GetAttribute(Of DataFormatAttribute)(propertyInfo)
            If Not String.IsNullOrWhiteSpace(dataFormatAttribute.FormatString) Then
                value = String.Format(dataFormatAttribute.FormatString, value)
            End If
        End If
        '
        Return value
    End Function

    <Extension> Public Sub InsertAssignment(ByVal ds As DataSet, ByVal id As String, ByVal value As String)
        ' Needs a DOVE table with at least one row and a PKEY column; the first row's key
        ' becomes the parent key. A missing table or an empty table throws.
        InsertSubTabeRow(ds, "DOVE", 1, CStr(ds.Tables("DOVE").Rows(0).Item("PKEY")), id, value)
    End Sub

    <Extension> Public Sub InsertAssignment(ByVal ds As DataSet, ByVal parentPkey As String, ByVal id As String, ByVal value As String)
        InsertSubTabeRow(ds, "DOVE", 1, parentPkey, id, value)
    End Sub

    ''' <summary>
    ''' Sets VALUE on an existing blank sub table row for this parent and id, or appends a new
    ''' sub table row plus an ID row that links the id to it. The table name is tableName, "ST"
    ''' and a two-digit number, e.g. "DOVE", 1 gives "DOVEST01".
    ''' </summary>
    <Extension> Public Sub InsertSubTabeRow(ByVal ds As DataSet, ByVal tableName As String, ByVal subTableNumber As Integer, ByVal refPkey As String, ByVal id As String, value As String)
        Dim subTableTableName As String = String.Format(tableName & "ST{0:D2}", subTableNumber)
        ' Both tables are created on demand with exactly the columns written below. An
        ' existing table is used as it is, so it must already have these columns.
        If Not ds.Tables.Contains(subTableTableName) Then
            Dim table As New DataTable(subTableTableName)
            table.Columns.Add("PKEY", GetType(String))
            table.Columns.Add("REFPKEY", GetType(String))
            table.Columns.Add("REFPKEYMAIN", GetType(String))
            table.Columns.Add("IDX", GetType(Integer))
            table.Columns.Add("VALUE", GetType(String))
            ds.Tables.Add(table)
        End If
        If Not ds.Tables.Contains("ID") Then
            Dim table As New DataTable("ID")
            table.Columns.Add("PKEY", GetType(String))
            table.Columns.Add("REFPKEY", GetType(String))
            table.Columns.Add("IDX", GetType(Integer))
            table.Columns.Add("VALUEDB", GetType(String))
            ds.Tables.Add(table)
        End If
        ' A row is reused only when its VALUE is null or empty. A filled row is never
        ' overwritten, so repeated calls with the same id append further rows.
        Dim row As DataRow = GetEmptySubTableRow(ds.Tables(subTableTableName), refPkey, id)
        If row IsNot Nothing Then
            row.Item("VALUE") = value
        Else
            row = ds.Tables(subTableTableName).NewRow
            ' Format "N" gives 32 hex digits without dashes.
            Dim newKey As String = Guid.NewGuid.ToString("N")
            row.Item("PKEY") = newKey
            ' REFPKEY and REFPKEYMAIN both receive the parent key.
            row.Item("REFPKEY") = refPkey
            row.Item("REFPKEYMAIN") = refPkey
            ' IDX is the row count before the add, so indexes run 0, 1, 2 as long as no rows
            ' are removed.
            row.Item("IDX") = ds.Tables(subTableTableName).Rows.Count
            row.Item("VALUE") = value
            ds.Tables(subTableTableName).Rows.Add(row)
            '
            Dim id_row As DataRow = ds.Tables("ID").NewRow()
            id_row("PKEY") = Guid.NewGuid.ToString("N")
            id_row("REFPKEY") = newKey
            id_row("IDX") = ds.Tables("ID").Rows.Count
            id_row("VALUEDB") = id
            ds.Tables("ID").Rows.Add(id_row)
        End If
    End Sub

    ''' <summary>
    ''' Looks for a row of the sub table with the given REFPKEY whose related ID row has VALUEDB
    ''' equal to id and whose VALUE is null or empty. The DataSet must hold an ID table.
    ''' </summary>
    Private Function GetEmptySubTableRow(ByVal subTable As DataTable, ByVal refPkey As String, ByVal id As String) As DataRow
        Dim idTable As String = "ID"
        Dim idTableObj As DataTable = subTable.DataSet.Tables(idTable)
        ' Without VALUEDB no row can match, so a warning is logged and Nothing is returned.
        If Not idTableObj.Columns.Contains("VALUEDB") Then
            MELVANIA.Diagnostics.Logging.Logger.Log(String.Format("Missing column '{0}' in table '{1}'.", "VALUEDB", idTable), MELVANIA.Diagnostics.Logging.LogLevel.Warning)
        Else
            For Each row As DataRow In (From dr As DataRow In subTable.AsEnumerable Where dr.Item("REFPKEY") = refPkey)
                ' Only relations whose child table is this exact ID table instance are
                ' followed.
                For Each childRelation As DataRelation In (From rel As DataRelation In subTable.ChildRelations Where rel.ChildTable Is idTableObj)
                    For Each idRow As DataRow In row.GetChildRows(childRelation)
                        If idRow.Item("VALUEDB") = id Then
                            ' Null and empty VALUE both count as a blank row that may be
                            ' filled.
                            If row.IsNull("VALUE") OrElse String.IsNullOrEmpty(CStr(row.Item("VALUE"))) Then
                                Return row
                            End If
                        End If
                    Next
                Next
            Next
        End If
        Return Nothing
    End Function

#End Region

End Module
