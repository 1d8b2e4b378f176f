Imports System.Reflection
Imports System.Text
Imports System.Text.RegularExpressions

Namespace Common.CommonFunctions

    ''' <summary>
    ''' Shared helpers for data rows, comparisons, hashing and parameter strings.
    ''' </summary>
    <HideModuleName()>
    Public Module CommonFunctions

#Region "Data rows"

        ''' <summary>
        ''' The value of a column (a DataColumn, a name or an index) of a DataRow or DataRowView,
        ''' or insteadOfDbNull when the row is Nothing, the column is missing or the value is DBNull.
        ''' </summary>
        Public Function NVL(Of T)(ByVal row As Object, ByVal column As Object, ByVal insteadOfDbNull As T) As T
            Dim dataRow As DataRow = TryCast(row, DataRow)
            If dataRow Is Nothing AndAlso TypeOf row Is DataRowView Then dataRow = CType(row, DataRowView).Row
            If dataRow Is Nothing OrElse column Is Nothing Then Return insteadOfDbNull

            Dim dataColumn As DataColumn = TryCast(column, DataColumn)
            If dataColumn Is Nothing Then
                If TypeOf column Is String Then
                    dataColumn = dataRow.Table.Columns(CStr(column))
                ElseIf TypeOf column Is Integer AndAlso CInt(column) >= 0 AndAlso CInt(column) < dataRow.Table.Columns.Count Then
                    dataColumn = dataRow.Table.Columns(CInt(column))
                End If
            ElseIf dataColumn.Table IsNot dataRow.Table Then
                dataColumn = dataRow.Table.Columns(dataColumn.ColumnName)
            End If
            If dataColumn Is Nothing Then Return insteadOfDbNull

            ' A deleted row is read in its original version, a detached one in its proposed version.
            Dim version As DataRowVersion = DataRowVersion.Default
            If dataRow.RowState = DataRowState.Deleted Then version = DataRowVersion.Original
            If Not dataRow.HasVersion(version) Then Return insteadOfDbNull

            Dim value As Object = dataRow(dataColumn, version)
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return insteadOfDbNull
            If TypeOf value Is T Then Return CType(value, T)
            If GetType(T) Is GetType(Object) Then Return CType(value, T)
            If GetType(T).IsEnum Then Return CType([Enum].ToObject(GetType(T), value), T)
            Return CType(System.Convert.ChangeType(value, GetType(T), Global.System.Globalization.CultureInfo.InvariantCulture), T)
        End Function

        ''' <summary>
        ''' NVL for a substitute of no particular type (e.g. Nothing): the value as it is stored.
        ''' </summary>
        Public Function NVL(ByVal row As Object, ByVal column As Object, ByVal insteadOfDbNull As Object) As Object
            Return NVL(Of Object)(row, column, insteadOfDbNull)
        End Function

        ''' <summary>
        ''' The value that stands for DBNull in a column of the given type: empty string, zero, False,
        ''' DateTime.MinValue; Nothing for other types, or always when useNothing is True.
        ''' </summary>
        Public Function GetDefaultInsteadOfDbNull(ByVal dataType As Type, Optional ByVal useNothing As Boolean = False) As Object
            If useNothing OrElse dataType Is Nothing Then Return Nothing
            If dataType Is GetType(String) Then Return String.Empty
            If dataType.IsValueType Then Return Activator.CreateInstance(dataType)
            Return Nothing
        End Function

        ''' <summary>
        ''' The first column of the table whose extended property holds the given value (compared
        ''' without case), or Nothing.
        ''' </summary>
        Public Function GetColumnWithExtendedProperty(ByVal table As DataTable, ByVal propertyName As String, ByVal value As String) As DataColumn
            If table Is Nothing Then Return Nothing
            For Each column As DataColumn In table.Columns
                If column.ExtendedProperties.ContainsKey(propertyName) AndAlso
                   String.Equals(CStr(column.ExtendedProperties(propertyName)), value, StringComparison.OrdinalIgnoreCase) Then
                    Return column
                End If
            Next
            Return Nothing
        End Function

        ''' <summary>
        ''' The function of a column: its "ColFunction" extended property, else the one of the
        ''' row's table column of the same name; Nothing when none is set.
        ''' </summary>
        Public Function GetColumnFunction(ByVal column As DataColumn, ByVal row As DataRow) As String
            If column Is Nothing Then Return Nothing
            Dim result As String = TryCast(column.ExtendedProperties("ColFunction"), String)
            If String.IsNullOrEmpty(result) AndAlso row IsNot Nothing AndAlso row.Table IsNot column.Table AndAlso row.Table.Columns.Contains(column.ColumnName) Then
                result = TryCast(row.Table.Columns(column.ColumnName).ExtendedProperties("ColFunction"), String)
            End If
            Return result
        End Function

        ''' <summary>
        ''' The descriptions of the feedback rows (TYPE, DESCRIPTION) of the given message type.
        ''' </summary>
        Public Function FeedbackTable2StringList(ByVal table As DataTable, ByVal msgType As PatConstants.enumMessageType) As List(Of String)
            Dim result As New List(Of String)
            If table Is Nothing OrElse Not table.Columns.Contains("TYPE") OrElse Not table.Columns.Contains("DESCRIPTION") Then Return result
            For Each row As DataRow In table.Rows
                If row.RowState <> DataRowState.Deleted AndAlso NVL(row, "TYPE", -1L) = CLng(msgType) Then
                    result.Add(NVL(row, "DESCRIPTION", String.Empty))
                End If
            Next
            Return result
        End Function

        ''' <summary>
        ''' The language id as stored: trimmed and upper case, empty for Nothing.
        ''' </summary>
        Public Function GetMULId(ByVal value As String) As String
            Return If(value, String.Empty).Trim().ToUpperInvariant()
        End Function

#End Region

#Region "Comparison"

        ''' <summary>
        ''' Compares two arrays element by element, then by length: negative, zero or positive.
        ''' </summary>
        Public Function memcmp(ByVal x As Byte(), ByVal y As Byte()) As Integer
            If x Is y Then Return 0
            If x Is Nothing Then Return -1
            If y Is Nothing Then Return 1
            For index As Integer = 0 To Math.Min(x.Length, y.Length) - 1
                If x(index) <> y(index) Then Return If(x(index) < y(index), -1, 1)
            Next
            Return x.Length.CompareTo(y.Length)
        End Function

        Public Function memcmp(ByVal x As Char(), ByVal y As Char()) As Integer
            If x Is y Then Return 0
            If x Is Nothing Then Return -1
            If y Is Nothing Then Return 1
            For index As Integer = 0 To Math.Min(x.Length, y.Length) - 1
                If x(index) <> y(index) Then Return If(x(index) < y(index), -1, 1)
            Next
            Return x.Length.CompareTo(y.Length)
        End Function

        ''' <summary>
        ''' Value equality where Nothing and DBNull are equal, and arrays are equal element by element.
        ''' </summary>
        Public Function Equals(ByVal x As Object, ByVal y As Object) As Boolean
            If x Is Nothing OrElse TypeOf x Is DBNull Then Return y Is Nothing OrElse TypeOf y Is DBNull
            If y Is Nothing OrElse TypeOf y Is DBNull Then Return False
            If TypeOf x Is Array AndAlso TypeOf y Is Array Then
                Dim arrayX As Array = CType(x, Array), arrayY As Array = CType(y, Array)
                If arrayX.Length <> arrayY.Length Then Return False
                For index As Integer = 0 To arrayX.Length - 1
                    If Not Equals(arrayX.GetValue(index), arrayY.GetValue(index)) Then Return False
                Next
                Return True
            End If
            Return x.Equals(y)
        End Function

#End Region

#Region "Hashing and patterns"

        ''' <summary>
        ''' The first length bytes of the SHA1 hash of data.
        ''' </summary>
        Public Function ComputeSHA1Hash(ByVal data As Byte(), ByVal length As Integer) As Byte()
            Using sha As System.Security.Cryptography.SHA1 = System.Security.Cryptography.SHA1.Create()
                Dim hash As Byte() = sha.ComputeHash(data)
                If length >= hash.Length Then Return hash
                Dim result(length - 1) As Byte
                Array.Copy(hash, result, length)
                Return result
            End Using
        End Function

        ''' <summary>
        ''' A 32 character id (upper case hex of the MD5 hash of the text's UTF-8 bytes).
        ''' </summary>
        Public Function GenerateHash32Id(ByVal value As String) As String
            Using md5 As System.Security.Cryptography.MD5 = System.Security.Cryptography.MD5.Create()
                Dim hash As Byte() = md5.ComputeHash(Encoding.UTF8.GetBytes(If(value, String.Empty)))
                Return BitConverter.ToString(hash).Replace("-", String.Empty)
            End Using
        End Function

        ''' <summary>
        ''' prefix followed by a random 32 character id (upper case hex of a new Guid).
        ''' </summary>
        Public Function GenerateRandom32Id(ByVal prefix As String) As String
            Return prefix & Guid.NewGuid().ToString("N").ToUpperInvariant()
        End Function

        ''' <summary>
        ''' A pattern that matches the text literally.
        ''' </summary>
        Public Function CreateRegExPattern(ByVal text As String) As String
            Return Regex.Escape(If(text, String.Empty))
        End Function

        ''' <summary>
        ''' True when assembly is target or references it (by simple name).
        ''' </summary>
        Public Function IsAssemblyReferencedOrEqual(ByVal assembly As Assembly, ByVal target As Assembly) As Boolean
            If assembly Is Nothing OrElse target Is Nothing Then Return False
            If assembly Is target Then Return True
            Dim targetName As String = target.GetName().Name
            Return assembly.GetReferencedAssemblies().Any(Function(reference) String.Equals(reference.Name, targetName, StringComparison.OrdinalIgnoreCase))
        End Function

#End Region

#Region "Parameter strings"

        ''' <summary>
        ''' key=value pairs separated by ';', each part URI-escaped; values written invariantly.
        ''' </summary>
        Public Function DictionaryToString(ByVal dictionary As IDictionary(Of String, Object)) As String
            If dictionary Is Nothing Then Return String.Empty
            Dim sb As New StringBuilder
            For Each pair In dictionary
                If sb.Length > 0 Then sb.Append(";"c)
                sb.Append(Uri.EscapeDataString(pair.Key))
                If pair.Value IsNot Nothing AndAlso Not TypeOf pair.Value Is DBNull Then
                    sb.Append("="c).Append(Uri.EscapeDataString(System.Convert.ToString(pair.Value, Global.System.Globalization.CultureInfo.InvariantCulture)))
                End If
            Next
            Return sb.ToString()
        End Function

        ''' <summary>
        ''' The reverse of DictionaryToString: a key without '=' has the value Nothing.
        ''' </summary>
        Public Function StringToDictionary(ByVal text As String) As Dictionary(Of String, Object)
            Dim result As New Dictionary(Of String, Object)
            If String.IsNullOrEmpty(text) Then Return result
            For Each part As String In text.Split(";"c)
                If part.Length = 0 Then Continue For
                Dim separator As Integer = part.IndexOf("="c)
                If separator < 0 Then
                    result(Uri.UnescapeDataString(part)) = Nothing
                Else
                    result(Uri.UnescapeDataString(part.Substring(0, separator))) = Uri.UnescapeDataString(part.Substring(separator + 1))
                End If
            Next
            Return result
        End Function

#End Region

    End Module

End Namespace
