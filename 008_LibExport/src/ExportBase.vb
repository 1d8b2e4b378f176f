''' <summary>
''' Base of the list exports: reads typed values from the rows of a listing and its definition.
''' </summary>
Public MustInherit Class ExportBase

    ''' <summary>
    ''' Returns the value of the named column converted to T. A row of Nothing, a missing column,
    ''' DBNull or a value that does not convert gives defaultValue.
    ''' </summary>
    Protected Shared Function GetCellValue(Of T)(ByVal row As DataRow, ByVal columnName As String, ByVal defaultValue As T) As T
        If row Is Nothing OrElse String.IsNullOrEmpty(columnName) Then Return defaultValue
        If Not row.Table.Columns.Contains(columnName) Then Return defaultValue
        Dim value As Object = row(columnName)
        If value Is Nothing OrElse IsDBNull(value) Then Return defaultValue
        If TypeOf value Is T Then Return DirectCast(value, T)
        Try
            Return DirectCast(Convert.ChangeType(value, GetType(T), Globalization.CultureInfo.InvariantCulture), T)
        Catch ex As Exception When TypeOf ex Is InvalidCastException OrElse TypeOf ex Is FormatException OrElse TypeOf ex Is OverflowException
            Return defaultValue
        End Try
    End Function

End Class
