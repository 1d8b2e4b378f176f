' Maps object graphs into a DataSet by reflection, creating one table per mapped type and one row
' per mapped object. The Merge extensions first walk the item's type and its property types and
' make a TableMergeItem for each type that has a table name from TableAttribute or
' SubTableAttribute. Each TableMergeItem finds or adds its DataTable and adds columns for the
' ColumnAttribute properties. Each entry then walks the object instance. When the runtime type
' equals the entry's type, its column properties fill one new row, and nested and collection
' properties are followed recursively. IgnoreAttribute excludes types and properties at every
' stage, and a visited list stops cycles within one walk.
Imports MELVANIA.Collections
Imports MELVANIA.Core
Imports MELVANIA.Core.Attribute
Imports MELVANIA.Core.Collections
Imports MELVANIA.Core.Nullable
Imports System.Runtime.CompilerServices
Imports System.ComponentModel
Imports System.Data.Linq.Mapping
Imports System.Reflection

Public Module DataSetMerger

#Region " Nested Classes "

    ''' <summary>
    ''' Identifies a type, field or a property which should be ignored while merging. Even if they are attributed.
    ''' </summary>
    <AttributeUsage(AttributeTargets.Class Or AttributeTargets.Property)>
    Public Class IgnoreAttribute
        Inherits System.Attribute
    End Class

    ''' <summary>
    ''' Binds one mapped type to its DataTable and holds no per-object state, so one instance can
    ''' merge many objects.
    ''' </summary>
    <System.Diagnostics.DebuggerDisplay("TableName={Table.TableName}")>
    Private Class TableMergeItem

#Region " Fields "

        ''' <summary>
        ''' Nothing when the type yields no table name; Merge then returns False without walking
        ''' anything.
        ''' </summary>
        Private _Table As DataTable
        Private _ItemType As Type

#End Region

#Region " Constructors "

        ''' <summary>
        ''' Leaves Table and ItemType as Nothing; the row-only Merge(row, obj) path uses this
        ''' because it only needs MergeRow.
        ''' </summary>
        Friend Sub New()
        End Sub

        ''' <summary>
        ''' The table must exist before CreateTableStructure can add columns to it, so the order of
        ''' these steps matters.
        ''' </summary>
        Friend Sub New(data As DataSet, itemType As Type)
            MyClass.New()
            _ItemType = itemType
            _Table = GetOrAddTable(data, GetTableName(itemType))
            CreateTableStructure(itemType)
        End Sub

#End Region

#Region " Properties "

        Public ReadOnly Property Table As DataTable
            Get
                Return _Table
            End Get
        End Property

        Public ReadOnly Property ItemType As Type
            Get
                Return _ItemType
            End Get
        End Property

#End Region

#Region " Methods "

        ''' <summary>
        ''' Reuses a table with the same name, so repeated merges, and several types that share a
        ''' name, accumulate into one table.
        ''' </summary>
        Private Function GetOrAddTable(data As DataSet, tableName As String) As DataTable
            If String.IsNullOrEmpty(tableName) Then Return Nothing
            Return If(data.Tables(tableName),
                      data.Tables.Add(tableName))
        End Function

        Private Sub CreateTableStructure(itemType As Type)
            MergeColumns(Table, itemType)
        End Sub

        Private Sub MergeColumns(table As DataTable, itemType As Type)
            MergeColumns(table, GetPropertyInfosByAttribute(Of ColumnAttribute)(itemType))
        End Sub

        Private Sub MergeColumns(table As DataTable, propertyInfos As IEnumerable(Of PropertyInfo))
            For Each propertyInfo In propertyInfos
                MergeColumns(table, propertyInfo)
            Next
        End Sub

        ''' <summary>
        ''' Column type precedence: DataFormatAttribute forces String because formatted text is
        ''' stored; otherwise an explicit ColumnTypeAttribute wins; then the declared type; and for
        ''' nullable properties the type returned by GetNullableType.
        ''' </summary>
        Private Sub MergeColumns(table As DataTable, propertyInfo As PropertyInfo)
            If IsAttributeDefined(Of IgnoreAttribute)(propertyInfo) Then Exit Sub
            Dim columnName = DataSetExtension.GetColumnNameFromAttribute(propertyInfo)
            ' An existing column is left unchanged, so the first type to define a column name
            ' fixes its data type.
            If table.Columns.Contains(columnName) Then Exit Sub
            Dim attrib As ColumnTypeAttribute = Nothing
            If IsAttributeDefined(Of DataFormatAttribute)(propertyInfo) Then
                table.Columns.Add(columnName, GetType(String))
            ElseIf TryGetAttribute(Of ColumnTypeAttribute)(propertyInfo, attrib) Then
                table.Columns.Add(columnName, attrib.ColumnType)
            ElseIf Not propertyInfo.PropertyType.IsNullable Then
                table.Columns.Add(columnName, propertyInfo.PropertyType)
            Else
                table.Columns.Add(columnName, propertyInfo.PropertyType.GetNullableType)
            End If
        End Sub

        ''' <summary>
        ''' Each call starts a fresh visited list, so cycle detection spans one object graph only.
        ''' </summary>
        Public Function Merge(item As Object) As Boolean
            Return Merge(item, New List(Of Object))
        End Function

        Private Function Merge(item As Object, processedItems As ICollection(Of Object)) As Boolean
            If Table Is Nothing Then Return False
            If item Is Nothing Then Return False
            Return Merge(item, item.GetType, processedItems)
        End Function

        Private Function Merge(item As Object, itemType As Type, processedItems As ICollection(Of Object)) As Boolean
            ' A reference object that was already visited counts as merged and is not walked
            ' again, which ends cycles. Value types and strings skip this check, since
            ' List.Contains compares them with Equals.
            If Not IsValueTypeOrString(itemType) AndAlso processedItems.Contains(item) Then Return True
            Dim merged = MergeTable(item, itemType, processedItems)
            ' Every collection property is walked even if the row step returned False; Or combines
            ' the results, so a row added anywhere yields True.
            For Each collectionProperty In GetCollectionPropertyInfos(item, itemType)
                merged = merged Or Merge(TryCast(collectionProperty.GetValue(item), ICollection), processedItems)
            Next
            Return merged
        End Function

        Private Function Merge(items As ICollection, processedItems As ICollection(Of Object)) As Boolean
            ' Nothing or empty collections add no rows.
            If items.IsNullOrEmpty Then Return False
            Dim merged As Boolean
            For Each item In items
                ' Nothing elements are skipped, and each element is dispatched on its own runtime
                ' type.
                If item Is Nothing Then Continue For
                If Merge(item, item.GetType, processedItems) Then
                    merged = True
                End If
            Next
            Return merged
        End Function

        ''' <summary>
        ''' Adds at most one row per object. Only an object whose runtime type is exactly ItemType
        ''' fills columns; other objects are only walked to reach nested objects of that type.
        ''' </summary>
        Private Function MergeTable(item As Object, itemType As Type, processedItems As ICollection(Of Object)) As Boolean
            If Not IsValueTypeOrString(itemType) AndAlso processedItems.Contains(item) Then
                Return True
            Else
                ' Marked before its properties are walked, so a child that refers back to this
                ' object stops at the check above.
                processedItems.Add(item)
            End If
            Dim nonColProperties = GetNonCollectionPropetyInfos(itemType)
            ' A type whose properties are all collections or ignored gives no row here, though the
            ' caller still walks its collection properties.
            If nonColProperties.Count = 0 Then Return False
            Dim mergedRow As Boolean
            Dim row As DataRow = Nothing
            For Each nonCollectionProperty In nonColProperties
                ' Indexed properties need index arguments, so they are never followed recursively.
                Dim isIndexedProperty As Boolean = nonCollectionProperty.GetIndexParameters.Count <> 0
                If CanIgnoreMerge(nonCollectionProperty) Then
                ElseIf CanMergeTable(nonCollectionProperty) AndAlso Not isIndexedProperty Then
                    Merge(nonCollectionProperty.GetValue(item), processedItems)
                ElseIf CanMergeRow(itemType, nonCollectionProperty) Then
                    ' The row is created lazily on the first column property, so an object with no
                    ' such property leaves the table untouched.
                    row = If(row, Table.NewRow)
                    MergeRow(row, item, nonCollectionProperty)
                    mergedRow = True
                ElseIf Not IsValueTypeOrString(nonCollectionProperty.PropertyType) AndAlso Not isIndexedProperty Then
                    Merge(nonCollectionProperty.GetValue(item), processedItems)
                End If
            Next
            If mergedRow Then
                ' The row is added only after all its columns are set, so the table sees it
                ' complete.
                Table.Rows.Add(row)
            End If
            Return mergedRow
        End Function

        Private Function CanIgnoreMerge(propertyInfo As PropertyInfo) As Boolean
            Return IsAttributeDefined(Of IgnoreAttribute)(propertyInfo)
        End Function

        Private Function CanMergeTable(propertyInfo As PropertyInfo) As Boolean
            Return propertyInfo.IsDefined(GetType(System.Data.Linq.Mapping.TableAttribute))
        End Function

        ''' <summary>
        ''' Compares Type identity, so an instance of a subclass of ItemType does not fill this
        ''' table.
        ''' </summary>
        Private Function CanMergeRow(ownerType As Type, propertyInfo As PropertyInfo) As Boolean
            Return ownerType Is ItemType _
                    AndAlso IsAttributeDefined(Of ColumnAttribute)(propertyInfo)
        End Function

        Private Function IsValueTypeOrString(itemType As Type)
            Return itemType.IsValueType OrElse itemType Is GetType(String)
        End Function

        ''' <summary>
        ''' For a nullable property, a Nothing value leaves the column at its default (DBNull in a
        ''' new row). A value is dispatched on its boxed runtime type; for example, Integer? 5 boxes
        ''' to Int32.
        ''' </summary>
        Friend Sub MergeRow(row As DataRow, item As Object, propertyInfo As PropertyInfo)
            Dim columnName = DataSetExtension.GetColumnNameFromAttribute(propertyInfo)
            Dim value = propertyInfo.GetValue(item)
            Dim format = GetAttribute(Of DataFormatAttribute)(propertyInfo)?.FormatString
            If propertyInfo.PropertyType.IsNullable Then
                If value IsNot Nothing Then
                    MergeRow(row, columnName, value, value.GetType, format)
                End If
            Else
                MergeRow(row, columnName, value, propertyInfo.PropertyType, format)
            End If
        End Sub

        ''' <summary>
        ''' Strings, DateTime and 16-, 32- and 64-bit integers are converted directly. Nothing in
        ''' the DateTime or integer branches becomes MinValue or 0 through Convert. A Nothing
        ''' string, or Nothing of any other type, writes nothing. Any other value is stored as the
        ''' string from its TypeConverter.
        ''' </summary>
        Friend Sub MergeRow(row As DataRow, columnName As String, item As Object, itemType As Type, format As String)
            If itemType Is GetType(String) AndAlso item IsNot Nothing Then
                MergeRow(row, columnName, Convert.ToString(item), format)
            ElseIf itemType Is GetType(DateTime) Then
                MergeRow(row, columnName, Convert.ToDateTime(item), format)
            ElseIf itemType Is GetType(Int16) Then
                MergeRow(row, columnName, Convert.ToInt16(item), format)
            ElseIf itemType Is GetType(Int32) Then
                MergeRow(row, columnName, Convert.ToInt32(item), format)
            ElseIf itemType Is GetType(Int64) Then
                MergeRow(row, columnName, Convert.ToInt64(item), format)
            ElseIf item IsNot Nothing Then
                Dim converter = TypeDescriptor.GetConverter(itemType)
                If converter Is Nothing Then
                    MergeRowNotSupported(itemType)
                ElseIf converter.CanConvertTo(GetType(String)) Then
                    MergeRow(row, columnName, converter.ConvertToString(item), format)
                Else
                    MergeRowNotSupported(itemType)
                End If
            End If
        End Sub

        Private Sub MergeRowNotSupported(itemType As Type)
        End Sub

        ''' <summary>
        ''' Without a format, the value is stored as is. With a format, an IFormattable value is
        ''' stored as text in the current culture (Nothing provider); for example, 7 with "D3"
        ''' stores "007". Non-formattable values, strings included, are stored unchanged.
        ''' </summary>
        Private Sub MergeRow(row As DataRow, columnName As String, value As Object, format As String)
            If String.IsNullOrEmpty(format) Then
                row(columnName) = value
                Exit Sub
            End If
            Dim formattable = TryCast(value, IFormattable)
            If formattable Is Nothing Then
                row(columnName) = value
            Else
                row(columnName) = formattable.ToString(format, Nothing)
            End If
        End Sub

#End Region

    End Class

#End Region

    ''' <summary>
    ''' Delegates to the DataRow MergeRow extension, with source as the receiver.
    ''' </summary>
    Public Sub MergeRow(source As DataRow, target As DataRow)
        source.MergeRow(target)
    End Sub

    ''' <summary>
    ''' Rejects value types such as structures or boxed numbers; only class instances pass.
    ''' </summary>
    Private Sub ValidateDataObject(data As Object)
        If Not data.GetType.IsClass Then
            Throw New NotSupportedException("Type of data must be a class!")
        End If
    End Sub

    ''' <summary>
    ''' A Nothing target is replaced only inside this method, so results reach the caller only
    ''' through a DataSet passed in.
    ''' </summary>
    <Extension> Public Sub Merge(target As DataSet, item As Object)
        If target Is Nothing Then target = New DataSet
        If item Is Nothing Then Throw New ArgumentNullException(NameOf(item))
        ValidateDataObject(item)
        MergeCore(target, item)
    End Sub

    ''' <summary>
    ''' Entries are chosen from T. An element whose runtime type differs from T walks the same
    ''' entries but never fills T's own table, because CanMergeRow needs an exact type match. The
    ''' check below applies to the collection object itself.
    ''' </summary>
    <Extension> Public Sub Merge(Of T)(target As DataSet, items As IEnumerable(Of T))
        If target Is Nothing Then target = New DataSet
        If items Is Nothing Then Throw New ArgumentNullException(NameOf(items))
        ValidateDataObject(items)
        ' The table entries are built once from the element type and reused for every
        ' element.
        Dim tableMergeItems = GetTableMergeItems(target, GetType(T))
        For Each item In items
            MergeCore(target, item, tableMergeItems)
        Next
    End Sub

    ''' <summary>
    ''' Rebuilds the table entries from the item's runtime type on every call.
    ''' </summary>
    Private Function MergeCore(destination As DataSet, item As Object) As Boolean
        If item Is Nothing Then Return Nothing
        Return MergeCore(destination, item, GetTableMergeItems(destination, item.GetType))
    End Function

    Private Function MergeCore(destination As DataSet, item As Object, tableMergeItems As IEnumerable(Of TableMergeItem)) As Boolean
        If item Is Nothing OrElse tableMergeItems Is Nothing Then Return Nothing
        Dim merged As Boolean
        For Each mergeItem In tableMergeItems
            ' Or rather than OrElse, so every entry merges even after an earlier one succeeded.
            merged = merged Or mergeItem.Merge(item)
        Next
        Return merged
    End Function

    ''' <summary>
    ''' Fills an existing row from obj's ColumnAttribute properties without creating tables or
    ''' columns, so the columns must already exist in row's table. A throwaway TableMergeItem is
    ''' used only for its conversion code.
    ''' </summary>
    Public Sub Merge(row As DataRow, obj As Object)
        If row Is Nothing Then Throw New ArgumentNullException(NameOf(row))
        If row.Table Is Nothing Then Throw New InvalidOperationException("row does not belong to any table")
        If obj Is Nothing Then Throw New ArgumentNullException(NameOf(obj))
        Dim itemType = obj.GetType
        For Each propertyInfo In GetNonCollectionPropetyInfos(itemType)
            If Not IsAttributeDefined(Of ColumnAttribute)(propertyInfo) Then Continue For
            Dim tableMergeItem As New TableMergeItem
            tableMergeItem.MergeRow(row, obj, propertyInfo)
        Next
    End Sub

    ''' <summary>
    ''' Materialized with ToList so the reflection filter runs once.
    ''' </summary>
    Private Function GetPropertyInfosByAttribute(Of T As System.Attribute)(itemType As Type) As IEnumerable(Of PropertyInfo)
        Dim props = itemType.GetProperties
        Return props.Where(Function(prop) IsAttributeDefined(Of T)(prop)).ToList
    End Function

    ''' <summary>
    ''' Excludes ICollection-typed properties such as arrays and List(Of T), and ignored ones.
    ''' String is not ICollection, so it remains.
    ''' </summary>
    Private Function GetNonCollectionPropetyInfos(itemType As Type) As IEnumerable(Of PropertyInfo)
        Dim props = itemType.GetProperties
        Return props.Where(Function(propertyInfo) Not GetType(ICollection).IsAssignableFrom(propertyInfo.PropertyType) AndAlso Not IsAttributeDefined(Of IgnoreAttribute)(propertyInfo)).ToArray
    End Function

    ''' <summary>
    ''' The complement of GetNonCollectionPropetyInfos for non-ignored properties: only
    ''' ICollection-typed ones, which Merge then walks element by element.
    ''' </summary>
    Private Function GetCollectionPropertyInfos(item As Object, itemType As Type) As IEnumerable(Of PropertyInfo)
        Dim collectionProps = itemType.GetProperties.Where(Function(propertyInfo) GetType(ICollection).IsAssignableFrom(propertyInfo.PropertyType) AndAlso Not IsAttributeDefined(Of IgnoreAttribute)(propertyInfo)).ToArray
        Dim nonColProps = New List(Of PropertyInfo)
        Return collectionProps
    End Function

    ''' <summary>
    ''' Uses the TableAttribute Name, or the type name when it is empty. SubTableAttribute gives
    ''' Name + "ST" + a two-digit Number; for example, Name "Order" and Number 3 give "OrderST03".
    ''' Empty means the type has no table.
    ''' </summary>
    Private Function GetTableName(itemType As Type) As String
        If IsAttributeDefined(Of IgnoreAttribute)(itemType) Then Return String.Empty
        Dim attrValue As String
        If IsAttributeDefined(Of System.Data.Linq.Mapping.TableAttribute)(itemType) Then
            attrValue = GetAttributeProperty(Of TableAttribute)(itemType, "Name")
            If String.IsNullOrEmpty(attrValue) Then attrValue = itemType.Name
        ElseIf IsAttributeDefined(Of SubTableAttribute)(itemType) Then
            Dim attr = GetAttribute(Of SubTableAttribute)(itemType)
            attrValue = $"{attr.Name}ST{attr.Number:D2}"
        Else
            attrValue = String.Empty
        End If
        Return attrValue
    End Function

    Private Function GetTableMergeItems(data As DataSet, itemType As Type) As IEnumerable(Of TableMergeItem)
        Return GetTableMergeItems(data, itemType, New List(Of Type))
    End Function

    ''' <summary>
    ''' Depth-first over property types, with each type visited once per call so self-referencing
    ''' types terminate. A type without a table name still has its property types searched, and
    ''' Nothing is returned for types already seen.
    ''' </summary>
    Private Function GetTableMergeItems(data As DataSet, itemType As Type, processedTypes As ICollection(Of Type)) As IEnumerable(Of TableMergeItem)
        If itemType Is Nothing OrElse processedTypes.Contains(itemType) Then Return Nothing
        processedTypes.Add(itemType)
        Dim tableMergeItems = New List(Of TableMergeItem)
        If Not String.IsNullOrEmpty(GetTableName(itemType)) Then
            tableMergeItems.AddIfNotNull(GetOrCreateTable(data, itemType))
        End If
        For Each propertyInfo In itemType.GetProperties.Where(Function(x) Not IsAttributeDefined(Of IgnoreAttribute)(x))
            tableMergeItems.AddRangeIfNotNull(GetTableMergeItems(data, propertyInfo.PropertyType, processedTypes))
        Next
        Return tableMergeItems
    End Function

    ''' <summary>
    ''' Returns Nothing when the constructor found no table name, so only entries with a real table
    ''' are merged.
    ''' </summary>
    Private Function GetOrCreateTable(data As DataSet, itemType As Type) As TableMergeItem
        Dim tableMergeItem As New TableMergeItem(data, itemType)
        Dim tableName = tableMergeItem.Table?.TableName
        If String.IsNullOrEmpty(tableName) Then Return Nothing
        Return tableMergeItem
    End Function

End Module
