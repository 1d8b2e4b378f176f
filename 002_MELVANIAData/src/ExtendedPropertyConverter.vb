' Builds model objects from DataTable rows. For ItemType, each public property is mapped to the
' column tagged with the first of its ExtendedPropertyAttribute keys that resolves, in the order
' Attribute.GetAttributes returns them. The mapping is computed once per table; then, for every
' row, a new instance is created and the row's non-null mapped values are copied onto it. The
' DataSet overload picks the table whose name DataSetExtension.GetTableNameFromAttribute reads
' from ItemType.
Imports System
Imports System.Collections.ObjectModel
Imports System.Reflection

''' <summary>
''' Klasse zur Konvertierung von ExtendedProperty-Modelclassen
''' </summary>
Public Class ExtendedPropertyConverter

    Public Shared Function Convert(Of ItemType)(ByVal source As DataSet) As IEnumerable(Of ItemType)
        ' A public parameterless constructor is required before anything else is checked, since
        ' the DataTable path creates items with Activator.CreateInstance.
        If GetType(ItemType).GetConstructor(System.Type.EmptyTypes) Is Nothing Then
            Throw New MissingMethodException()
        End If

        If source Is Nothing Then
            Throw New ArgumentNullException(NameOf(source))
        End If

        Dim items As IEnumerable(Of ItemType) = Nothing
        Dim tableName As String = DataSetExtension.GetTableNameFromAttribute(GetType(ItemType))

        If Not String.IsNullOrWhiteSpace(tableName) Then
            items = ExtendedPropertyConverter.Convert(Of ItemType)(source.Tables(tableName))
        End If

        ' Returns Nothing, not an empty sequence, when ItemType yields no table name.
        Return items

    End Function

    ''' <summary>
    ''' Konvertiert eine Datatable- in eine Instanzliste der angegebenen ExtendedProperty-Modelcalss.
    ''' </summary>
    Public Shared Function Convert(Of ItemType)(ByVal source As DataTable) As IEnumerable(Of ItemType)
        Return ExtendedPropertyConverter.Convert(Of ItemType)(source, Function() Activator.CreateInstance(Of ItemType))
    End Function

    ''' <summary>
    ''' Konvertiert eine Datatable- in eine Instanzliste der angegebenen ExtendedProperty-Modelcalss.
    ''' </summary>
    Public Shared Function Convert(Of ItemType)(ByVal source As DataTable, ByVal instanceFactory As Func(Of ItemType)) As IEnumerable(Of ItemType)
        ' The property-to-column mapping depends only on the table's columns, so it is built once
        ' and reused for every row.
        Dim columnFunctions As IEnumerable(Of Tuple(Of PropertyInfo, DataColumn)) = ExtendedPropertyConverter.GetColumnFunctions(Of ItemType)(source)
        Dim items As Collection(Of ItemType) = New Collection(Of ItemType)()

        For Each dr As DataRow In source.Rows
            Dim item As ItemType = instanceFactory.Invoke()
            ExtendedPropertyConverter.Convert(Of ItemType)(dr, item, columnFunctions)
            items.Add(item)
        Next

        Return items.AsEnumerable()
    End Function


    Private Shared Sub Convert(Of ItemType)(ByVal source As DataRow, ByVal item As ItemType, ByVal extendedProperties As IEnumerable(Of Tuple(Of PropertyInfo, DataColumn)))
        For Each propertyColumn As Tuple(Of PropertyInfo, DataColumn) In extendedProperties
            ' DBNull fields and unmapped properties are skipped, so those properties keep whatever
            ' the factory set. The raw field value is assigned without conversion, so SetValue
            ' throws if the property type cannot hold the stored type.
            If propertyColumn.Item2 IsNot Nothing AndAlso source.IsNull(propertyColumn.Item2) = False Then
                propertyColumn.Item1.SetValue(item, source(propertyColumn.Item2))
            End If
        Next
    End Sub

    Private Shared Function GetColumnFunctions(Of ItemType)(ByVal dataTable As DataTable) As IEnumerable(Of Tuple(Of PropertyInfo, DataColumn))
        Dim columnFunctions As Collection(Of Tuple(Of PropertyInfo, DataColumn)) = New Collection(Of Tuple(Of PropertyInfo, DataColumn))()
        Dim propertyInfos As System.Reflection.PropertyInfo() = GetType(ItemType).GetProperties()

        For Each propertyInfo As PropertyInfo In propertyInfos
            Dim propertyAttributes As ExtendedPropertyAttribute() = MELVANIA.Core.Attribute.GetAttributes(Of ExtendedPropertyAttribute)(propertyInfo)

            For Each propertyAttribute As ExtendedPropertyAttribute In propertyAttributes
                ' A key that is Nothing or empty makes GetColumnByColumnFunction throw
                ' ArgumentNullException.
                Dim column As DataColumn = DataTableExtensions.GetColumnByColumnFunction(dataTable, propertyAttribute.Key)

                If column IsNot Nothing Then
                    columnFunctions.Add(New Tuple(Of PropertyInfo, DataColumn)(propertyInfo, column))
                    ' Only the first key that resolves is used: with keys "A" and "B" both
                    ' present, the property maps to A. Properties with no matching column are left
                    ' out.
                    Exit For
                End If
            Next
        Next

        Return columnFunctions
    End Function
End Class
