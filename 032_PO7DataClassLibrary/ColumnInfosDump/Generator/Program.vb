Imports System.IO
Imports System.Reflection
Imports System.Text.RegularExpressions
Imports ObroFen.Data.Validation
Imports PatConstants

''' <summary>
''' Writes ColumnInfosDump/ColumnInfos.bin, the dump that ColumnInfoCollectionDefinition.LoadDefinitions
''' streams into ObroFen's ColumnInfoCollection together with its own string table.
''' The column definitions come from PO7DataClassLibrary's generated sources: each BaseTypes/&lt;area&gt;/&lt;T&gt;
''' folder whose document carries &lt;ModelDocument("ctx")&gt; gives a context; its main table and STnn tables
''' give the tables; the ModelColumn(Of T)("NAME") fields of those tables give the columns (data type from T).
''' Names that are not in LoadDefinitions' string table are left out.
''' The collection is built on a string table seeded in LoadDefinitions' order, so the string indexes in the
''' dump are those of that table, and is checked by streaming it back in with that table.
''' Usage: Generator path/to/032_PO7DataClassLibrary/src path/to/ColumnInfos.bin
''' </summary>
Module Program

    Private Const NonPublic As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic

    Function Main(args As String()) As Integer
        Dim srcDir As String = args(0)
        Dim source As String = File.ReadAllText(Path.Combine(srcDir, "ValidationSupport", "ColumnInfoCollectionDefinition.vb"))
        Dim first As Integer = source.IndexOf("StreamIn(New String()", StringComparison.Ordinal)
        Dim last As Integer = source.IndexOf("}, GetDump)", first, StringComparison.Ordinal)
        Dim strings As String() = (From m As Match In Regex.Matches(source.Substring(first, last - first), """((?:[^""]|"""")*)""")
                                   Select m.Groups(1).Value.Replace("""""", """")).ToArray()
        Dim known As New HashSet(Of String)(strings, StringComparer.OrdinalIgnoreCase)

        ' The collection whose string table is LoadDefinitions' table, string for string.
        Dim columnInfos As ColumnInfoCollection = CType(Activator.CreateInstance(GetType(ColumnInfoCollection), True), ColumnInfoCollection)
        Dim indexOfString As MethodInfo = GetType(ColumnInfoCollection).GetMethod("IndexOfString", NonPublic)
        For i As Integer = 0 To strings.Length - 1
            If CInt(indexOfString.Invoke(columnInfos, {strings(i)})) <> i Then Throw New InvalidDataException($"string {i} '{strings(i)}' is not unique")
        Next

        ' A transaction that writes straight into that collection.
        Dim transaction As ColumnInfoCollection.Transaction = ColumnInfoCollection.BeginTransaction(True)
        GetType(ColumnInfoCollection.Transaction).GetField("_template", NonPublic).SetValue(transaction, columnInfos)

        Dim baseTypes As String = Path.Combine(srcDir, "BaseTypes")
        Dim contexts As Integer = 0, tables As Integer = 0, columns As Integer = 0
        For Each folder As String In Directory.GetDirectories(baseTypes).SelectMany(Function(d) Directory.GetDirectories(d)).OrderBy(Function(d) d, StringComparer.Ordinal)
            Dim files As String() = Directory.GetFiles(folder).Where(Function(f) f.EndsWith(".vb", StringComparison.OrdinalIgnoreCase)).OrderBy(Function(f) f, StringComparer.Ordinal).ToArray()
            Dim context As String = (From f In files From m As Match In Regex.Matches(File.ReadAllText(f), "<(?:\w+\.)*ModelDocument\(""([^""]+)""\)>") Select m.Groups(1).Value).FirstOrDefault()
            If context Is Nothing OrElse Not known.Contains(context) Then Continue For

            Dim mainTable As String = context.Substring(context.IndexOf("."c) + 1)
            Dim tableColumns As Dictionary(Of String, Dictionary(Of String, String)) = ReadTableColumns(files, mainTable)
            If tableColumns.Count = 0 Then Continue For

            Dim contextTrieIndex As Integer = transaction.AddContext(context)
            contexts += 1
            For Each table In tableColumns
                If Not known.Contains(table.Key) Then Continue For
                Dim tableTrieIndex As Integer = transaction.AddTable(contextTrieIndex, table.Key)
                tables += 1
                For Each column In table.Value
                    If Not known.Contains(column.Key) Then Continue For
                    transaction.AddColumnInfo(tableTrieIndex, -1, column.Key, Nothing, enumContentRestrictions.None, 0, DataType(column.Value), enumErrorMode.load, enumErrorMode.load,
                                     False, False, False, Nothing, Nothing, 0, Nothing, 0, False, False, column.Value = "Date" OrElse column.Value = "DateTime", False, False, False,
                                     Nothing, Nothing, False, False, Nothing, Nothing, Nothing, Nothing, Nothing, -1, Nothing, 0, Nothing, -1)
                    columns += 1
                Next
            Next
        Next

        Dim streamArgs As Object() = {Nothing, Nothing}
        GetType(ColumnInfoCollection).GetMethod("StreamOutCore", NonPublic).Invoke(columnInfos, streamArgs)
        Dim outStrings As String() = CType(streamArgs(0), String())
        Dim data As Long() = CType(streamArgs(1), Long())
        If outStrings.Length <> strings.Length Then Throw New InvalidDataException($"the dump names {outStrings.Length - strings.Length} strings beyond LoadDefinitions' table")

        ' Round trip with LoadDefinitions' own table.
        ColumnInfoCollection.StreamIn(strings, data)
        Dim count As Integer = 0
        Dim contextEnum As ColumnInfoCollection.ContextInfo.ContextInfoEnumerator = ColumnInfoCollection.Contexts
        While contextEnum.MoveNext()
            count += 1
        End While
        If count <> contexts Then Throw New InvalidDataException($"round trip gives {count} contexts, not {contexts}")

        Dim bytes(data.Length * 8 - 1) As Byte
        Buffer.BlockCopy(data, 0, bytes, 0, bytes.Length)
        File.WriteAllBytes(args(1), bytes)
        Console.WriteLine($"{bytes.Length} bytes: {contexts} contexts, {tables} tables, {columns} columns, {strings.Length} strings")
        Return 0
    End Function

    ''' <summary>
    ''' Columns of the main table and its STnn tables: each ModelColumn(Of T)("NAME") belongs to the nearest
    ''' "Class XTable" above it in its file.
    ''' </summary>
    Private Function ReadTableColumns(files As String(), mainTable As String) As Dictionary(Of String, Dictionary(Of String, String))
        Dim result As New Dictionary(Of String, Dictionary(Of String, String))(StringComparer.OrdinalIgnoreCase)
        Dim tableName As New Regex("^" & Regex.Escape(mainTable) & "(ST\d\d)*$", RegexOptions.IgnoreCase)
        For Each f As String In files
            Dim current As String = Nothing
            For Each line As String In File.ReadLines(f)
                Dim m As Match = Regex.Match(line, "\bClass\s+(\w+)Table\b")
                If m.Success Then
                    current = m.Groups(1).Value
                    Continue For
                End If
                m = Regex.Match(line, "New ModelColumn\(Of ([\w\.\(\)\[\]]+)\)\(""([^""]+)""")
                If m.Success AndAlso current IsNot Nothing AndAlso tableName.IsMatch(current) Then
                    Dim table As Dictionary(Of String, String) = Nothing
                    If Not result.TryGetValue(current, table) Then
                        table = New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
                        result.Add(current, table)
                    End If
                    table(m.Groups(2).Value) = m.Groups(1).Value.Replace("[", "").Replace("]", "").Replace("System.", "")
                End If
            Next
        Next
        Return result
    End Function

    Private Function DataType(clrType As String) As enumDatabaseDataTypes
        Select Case clrType
            Case "String"
                Return enumDatabaseDataTypes.pvarchar2
            Case "Date", "DateTime"
                Return enumDatabaseDataTypes.pdatetime
            Case "Byte()"
                Return enumDatabaseDataTypes.pblob
            Case "Integer", "Long", "Short", "Decimal", "Double", "Single", "Boolean"
                Return enumDatabaseDataTypes.pnumber
            Case Else
                Return enumDatabaseDataTypes.Undefined
        End Select
    End Function

End Module
