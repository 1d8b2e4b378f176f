' Extension helpers that read field values from a DataTable by row index and column, locate
' columns by a "ColFunction" tag in their ExtendedProperties, and copy one table's first row onto
' another. The GetValue overloads index directly and throw on bad input. The TryGet overloads
' first check that the column belongs to the table and that the row exists, and return Nothing (or
' RT's default) otherwise. Single-value reads end in DataRowExtensions.TryGetValue. Generic forms
' convert the Object result with CTypeDynamic.
Imports System.Collections.ObjectModel
Imports MELVANIA.Core

Public Module DataTableExtensions

#Region "GetValue-Functions"
    ''' <summary>
    ''' Gibt den Wert einer Zeile und Spalte in einer Tabelleneinstanz zurück.
    ''' </summary>
    ''' <param name="table">Die Datatable-Instanz, auf die zugegriffen werden soll.</param>
    ''' <param name="rowIndex">Der Index der Datenzeile.</param>
    ''' <param name="columnName">Der Spaltenname.</param>
    ''' <returns>Der Wert des Datenfelds.</returns>
    <Extension> Public Function GetValue(ByVal table As DataTable, ByVal rowIndex As Integer, ByVal columnName As String) As Object
        ' The name is resolved through table.Columns, which yields Nothing for an unknown name,
        ' and the column overload then reads the field.
        Return GetValue(table, rowIndex, table.Columns(columnName))
    End Function

    <Extension> Public Function GetValue(Of RT)(ByVal table As DataTable, ByVal rowIndex As Integer, ByVal columnName As String) As RT
        ' CTypeDynamic applies Visual Basic's runtime conversion, so a stored Int32 5 read as
        ' String gives "5", and a Nothing result comes back as RT's default.
        Return CTypeDynamic(Of RT)(GetValue(table, rowIndex, columnName))
    End Function

    <Extension> Public Function GetValue(ByVal table As DataTable, ByVal rowIndex As Integer, ByVal column As DataColumn) As Object
        ' There is no range check, so table.Rows(rowIndex) throws for an index outside 0 to
        ' Rows.Count-1; use TryGetValue when the row may be missing.
        Return DataRowExtensions.TryGetValue(table.Rows(rowIndex), column, Nothing)
    End Function

    <Extension> Public Function GetValue(Of RT)(ByVal table As DataTable, ByVal rowIndex As Integer, ByVal column As DataColumn) As RT
        Return CTypeDynamic(Of RT)(GetValue(table, rowIndex, column))
    End Function
#End Region

#Region "TryGetValue-Functions"

#Region "by ColumnName"
    ''' <summary>
    ''' Gibt den Wert einer Zeile und Spalte in einer Tabelleneinstanz zurück.
    ''' </summary>
    ''' <param name="table">Die Datatable-Instanz, auf die zugegriffen werden soll.</param>
    ''' <param name="rowIndex">Der Index der Datenzeile.</param>
    ''' <param name="columnName">Der Spaltenname.</param>
    ''' <returns>Der Wert des Datenfelds.</returns>
    <Extension> Public Function TryGetValue(ByVal table As DataTable, ByVal rowIndex As Integer, ByVal columnName As String) As Object
        ' A Nothing table makes the null-conditional yield a Nothing Boolean, which If treats as
        ' False, so the result is Nothing instead of an exception; an unknown name also gives
        ' Nothing.
        Return If(table?.Columns.Contains(columnName), TryGetValueCore(table, rowIndex, columnName), Nothing)
    End Function

    <Extension> Public Function TryGetValueCore(ByVal table As DataTable, ByVal rowIndex As Integer, ByVal columnName As String) As Object
        ' Only the row range is checked here, on the assumption that the column exists. Example: a
        ' table with 3 rows gives Nothing for rowIndex -1 or 3 and the field value for 0 to 2.
        Return If(rowIndex >= 0 AndAlso rowIndex < table.Rows.Count, GetValue(table, rowIndex, columnName), Nothing)
    End Function

    <Extension> Public Function TryGetValue(Of RT)(ByVal table As DataTable, ByVal rowIndex As Integer, ByVal columnName As String) As RT
        Return CTypeDynamic(Of RT)(TryGetValue(table, rowIndex, columnName))
    End Function
#End Region

#Region "by DataColumn"
    <Extension> Friend Function TryGetValue(ByVal table As DataTable, ByVal rowIndex As Integer, ByVal column As DataColumn) As Object
        ' Membership is tested with Columns.IndexOf, so a column from another table, or a Nothing
        ' column or table, yields Nothing.
        Return If(column IsNot Nothing AndAlso table?.Columns.IndexOf(column) <> -1, TryGetValueCore(table, rowIndex, column), Nothing)
    End Function

    <Extension> Friend Function TryGetValueCore(ByVal table As DataTable, ByVal rowIndex As Integer, ByVal column As DataColumn) As Object
        Return If(rowIndex >= 0 AndAlso rowIndex < table.Rows.Count, GetValue(table, rowIndex, column), Nothing)
    End Function

    <Extension> Friend Function TryGetValue(Of RT)(ByVal table As DataTable, ByVal rowIndex As Integer, ByVal column As DataColumn) As RT
        Return CTypeDynamic(Of RT)(TryGetValue(table, rowIndex, column))
    End Function
#End Region

#Region "First"
    <Extension> Public Function TryGetFirstValue(ByVal table As DataTable, ByVal columnName As String) As Object
        ' Reads row 0, so an empty table gives Nothing (or RT's default in the generic forms).
        Return TryGetValue(table, 0, columnName)
    End Function


    <Extension> Public Function TryGetFirstValue(Of RT)(ByVal table As DataTable, ByVal columnName As String) As RT
        Return TryGetValue(Of RT)(table, 0, columnName)
    End Function

    <Extension> Public Function TryGetFirstValue(ByVal table As DataTable, ByVal column As DataColumn) As Object
        Return TryGetValue(table, 0, column)
    End Function

    <Extension> Public Function TryGetFirstValue(Of RT)(ByVal table As DataTable, ByVal column As DataColumn) As RT
        Return TryGetValue(Of RT)(table, 0, column)
    End Function
#End Region

#Region "All"
    <Extension> Public Function TryGetStringValues(ByVal table As DataTable, ByVal columnName As String) As ReadOnlyCollection(Of String)
        Return TryGetStringValues(table, columnName, False)
    End Function

    <Extension> Public Function TryGetStringValues(ByVal table As DataTable, ByVal columnName As String, ByVal ignoreNullOrEmpty As Boolean) As ReadOnlyCollection(Of String)
        ' A Nothing table or an unknown name gives a Nothing column, which the DataColumn overload
        ' turns into an empty collection.
        Return TryGetStringValues(table, table?.Columns(columnName), ignoreNullOrEmpty)
    End Function

    <Extension> Public Function TryGetStringValues(ByVal table As DataTable, ByVal column As DataColumn) As ReadOnlyCollection(Of String)
        Return TryGetStringValues(table, column, False)
    End Function

    <Extension> Public Function TryGetStringValues(ByVal table As DataTable, ByVal column As DataColumn, ByVal ignoreNullOrEmpty As Boolean) As ReadOnlyCollection(Of String)
        ' The column must belong to this exact table instance; otherwise callers get an empty
        ' read-only collection, never Nothing.
        Return If(table IsNot Nothing AndAlso column IsNot Nothing AndAlso table Is column.Table, TryGetStringValuesCore(table, column, ignoreNullOrEmpty), New ReadOnlyCollection(Of String)(DirectCast(Enumerable.Empty(Of String)(), IList(Of String))))
    End Function

    ''' <summary>
    ''' Gives one entry per row, in row order, with duplicates kept. Example: if GetStringValue
    ''' yields "A", "", Nothing and "B", the result has four entries, or only "A" and "B" when
    ''' ignoreNullOrEmpty is True.
    ''' </summary>
    <Extension> Friend Function TryGetStringValuesCore(ByVal table As DataTable, ByVal column As DataColumn, ByVal ignoreNullOrEmpty As Boolean) As ReadOnlyCollection(Of String)
        Dim values As List(Of String) = New List(Of String)()

        For Each row As DataRow In table.Rows
            Dim value As String = DataRowExtensions.GetStringValue(row, column)

            If Not ignoreNullOrEmpty OrElse String.IsNullOrEmpty(value) = False Then
                values.Add(value)
            End If
        Next

        Return values.AsReadOnly()
    End Function
#End Region
#End Region

    ''' <summary>
    ''' Mirrors the by-name check in TryGetValue, but also rejects an empty name before Contains is
    ''' called.
    ''' </summary>
    <Extension> Public Function CanGetValue(ByVal table As DataTable, ByVal columnName As String) As Boolean
        Return table IsNot Nothing AndAlso
                Not String.IsNullOrEmpty(columnName) AndAlso
                table.Columns.Contains(columnName)
    End Function

    <Extension> Public Function CanGetValue(ByVal table As DataTable, ByVal column As DataColumn) As Boolean
        Return table IsNot Nothing AndAlso
                column IsNot Nothing AndAlso table Is column.Table
    End Function

    <Extension> Public Function GetColumnByColumnFunction(ByVal table As DataTable, ByVal columnFunction As String) As DataColumn
        ' An empty string is rejected as well, with ArgumentNullException rather than
        ' ArgumentException.
        If String.IsNullOrEmpty(columnFunction) Then
            Throw New ArgumentNullException(NameOf(columnFunction))
        End If

        ' Columns are scanned in order, and the first whose ColFunction property equals the tag,
        ' ignoring case, wins. A missing or non-string property never matches, and no match
        ' returns Nothing.
        For Each column As DataColumn In table.Columns
            Dim tag As String = TryCast(column.ExtendedProperties("ColFunction"), String)

            If String.Equals(tag, columnFunction, StringComparison.OrdinalIgnoreCase) Then
                Return column
            End If
        Next

        Return Nothing

    End Function

    ''' <summary>
    ''' The tag lookup runs first, and fallbackColumn is looked up by name only when no column
    ''' carries the tag.
    ''' </summary>
    Private Function GetColumnByColumnFunction(ByVal table As DataTable, ByVal columnFunction As String, ByVal fallbackColumn As String) As DataColumn
        Dim dc As DataColumn = GetColumnByColumnFunction(table, columnFunction)

        If dc Is Nothing Then
            dc = table?.Columns(fallbackColumn)
        End If

        Return dc

    End Function

    <Extension> Public Function GetIdColumnByColumnFunction(ByVal table As DataTable) As DataColumn
        ' Precedence is a column tagged KEY, then one tagged ID, then a column named PKEY.
        ' Example: an untagged table with a PKEY column returns that column.
        Dim dc As DataColumn = GetColumnByColumnFunction(table, "KEY")

        If dc IsNot Nothing Then
            Return dc
        End If

        Return GetColumnByColumnFunction(table, "ID", "PKEY")
    End Function

    <Extension> Public Function GetIdColumnFromSubTableByColumnFunction(ByVal table As DataTable) As DataColumn
        Return GetColumnByColumnFunction(table, "ID")

    End Function

    <Extension> Public Function GetValueColumnByColumnFunction(ByVal table As DataTable) As DataColumn
        ' The two-argument If returns the DESC-tagged column when present, else the VALUE-tagged
        ' column, else the column named BEZEICHNUNG.
        Return If(GetColumnByColumnFunction(table, "DESC"),
            GetColumnByColumnFunction(table, "VALUE", "BEZEICHNUNG"))
    End Function

    <Extension> Public Sub MergeFirstRow(ByVal source As DataSet, ByVal target As DataSet, ByVal tableName As String)
        Dim sourceTable As DataTable = source.Tables(tableName)

        ' A missing or empty table on either side makes the call a silent no-op, because only row
        ' 0 of each is merged.
        If sourceTable Is Nothing OrElse sourceTable.Rows.Count = 0 Then
            Return
        End If

        Dim targetTable As DataTable = target.Tables(tableName)

        If targetTable Is Nothing OrElse targetTable.Rows.Count = 0 Then
            Return
        End If

        Try
            DataRowExtensions.MergeRow(sourceTable.Rows(0), targetTable.Rows(0))
        Catch ex As Exception
            ' The table name and both row counts are attached to the exception's data, then Throw
            ' rethrows it with its original stack trace.
            ex.AddOrUpdateData("TableName", tableName)

            If sourceTable IsNot Nothing Then
                ex.AddOrUpdateData("SourceTable:Exists", Convert.ToString(sourceTable IsNot Nothing))
                ex.AddOrUpdateData("SourceTable:Rows.Count", Convert.ToString(sourceTable.Rows.Count))
            End If

            If targetTable IsNot Nothing Then
                ex.AddOrUpdateData("TargetTable:Exists", Convert.ToString(targetTable IsNot Nothing))
                ex.AddOrUpdateData("TargetTable:Rows.Count", Convert.ToString(targetTable.Rows.Count))
            End If

            Throw
        End Try

    End Sub

    <Extension> Public Sub MergeFirstRow(ByVal sourceTable As DataTable, ByVal targetTable As DataTable, ByVal excludedColumnNames As IEnumerable(Of String))
        Try
            ' Unlike the DataSet overload there is no guard, so an empty table makes Rows(0)
            ' throw; that exception is annotated and rethrown like a merge failure.
            DataRowExtensions.MergeRow(sourceTable.Rows(0), targetTable.Rows(0), excludedColumnNames)
        Catch ex As Exception
            ex.AddOrUpdateData("TableName", targetTable.TableName)

            If sourceTable IsNot Nothing Then
                ex.AddOrUpdateData("SourceTable:Exists", Convert.ToString(sourceTable IsNot Nothing))
                ex.AddOrUpdateData("SourceTable:Rows.Count", Convert.ToString(sourceTable.Rows.Count))
            End If

            If targetTable IsNot Nothing Then
                ex.AddOrUpdateData("TargetTable:Exists", Convert.ToString(targetTable IsNot Nothing))
                ex.AddOrUpdateData("TargetTable:Rows.Count", Convert.ToString(targetTable.Rows.Count))
            End If

            Throw
        End Try

    End Sub

End Module
