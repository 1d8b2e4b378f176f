' Stand-in for PatWinService (the real server is not in the repo): the store's answers to the requests of a validation.
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Partial Public Class Store

  Private Shared ReadOnly _sqlWords As New HashSet(Of String) From {"SELECT", "FROM", "WHERE", "AND", "OR", "NOT", "IN", "IS", "NULL", "UNION", "ALL", "AS", "LIKE", "BETWEEN", "CASE", "WHEN", "THEN", "ELSE", "END", "DISTINCT"}

  ''' <summary>Whether the firm has the record of the context with the key.</summary>
  Public Function Exists(firm As String, context As String, pKey As String) As Boolean
    Return Run(Nothing,
      Function(cn, tx)
        Using cmd = Command(cn, tx, "SELECT COUNT(*) FROM records WHERE firm = @p0 AND context = @p1 AND pkey = @p2", firm, context, pKey)
          Return CLng(cmd.ExecuteScalar()) > 0
        End Using
      End Function)
  End Function

  ''' <summary>
  ''' Runs the SQL of a lookup (ObroFen's KNNN union expressions) on the firm's records and hands its reader to read: a
  ''' table {T:context} is the main table of the context's records, {T:context.TABLE} their child table TABLE, whose rows
  ''' carry their record's key as REFPKEYMAIN; {A:...} is the alias of such a table. As in the server's database every field
  ''' the SQL names is there: one that no record of the table holds is empty (NULL).
  ''' </summary>
  Public Sub Read(firm As String, sql As String, read As Action(Of IDataReader))
    Run(Of Integer)(Nothing,
      Function(cn, tx)
        Dim names = Regex.Matches(sql, "\{T:([^}]+)\}").Cast(Of Match)().Select(Function(m) m.Groups(1).Value).Distinct().ToList()
        Dim fields = Regex.Matches(Regex.Replace(sql, "'(?:[^']|'')*'|\{[^}]*\}", " "), "(?<!\w)[\p{L}_]\w*\b(?!\s*\()").Cast(Of Match)().
          Select(Function(m) m.Value.ToUpperInvariant()).Where(Function(w) Not _sqlWords.Contains(w)).Distinct().ToList()
        For i As Integer = 0 To names.Count - 1
          CreateLookupTable(cn, tx, firm, names(i), "lookup" & i, fields)
          sql = sql.Replace("{T:" & names(i) & "}", "lookup" & i & " AS " & Quote(names(i))).Replace("{A:" & names(i) & "}", Quote(names(i)))
        Next
        Using cmd = Command(cn, tx, sql), rd = cmd.ExecuteReader()
          read(rd)
        End Using
        Return 0
      End Function)
  End Sub

  Private Shared Function Quote(name As String) As String
    Return """" & name.Replace("""", """""") & """"
  End Function

  ''' <summary>The temporary table tableName (of this connection) with the rows of the table name of the firm's records.</summary>
  Private Shared Sub CreateLookupTable(cn As SqliteConnection, tx As SqliteTransaction, firm As String, name As String, tableName As String, fields As List(Of String))
    Dim parts = name.Split("."c)
    Dim context = String.Join(".", parts.Take(2))
    Dim table = If(parts.Length > 2, String.Join(".", parts.Skip(2)), MainTableName(context))
    ' The fields by name, each of the type it first comes with.
    Dim columns As New Dictionary(Of String, Type)(StringComparer.OrdinalIgnoreCase)
    Dim rows As New List(Of Dictionary(Of String, Object))
    Using cmd = Command(cn, tx, "SELECT pkey, data FROM records WHERE firm = @p0 AND context = @p1", firm, context), rd = cmd.ExecuteReader()
      While rd.Read()
        Dim ds = FromXml(rd.GetString(1))
        If Not ds.Tables.Contains(table) Then Continue While
        For Each row As DataRow In ds.Tables(table).Rows
          Dim values As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
          For Each column As DataColumn In row.Table.Columns
            If Not columns.ContainsKey(column.ColumnName) Then columns.Add(column.ColumnName, column.DataType)
            values(column.ColumnName) = If(row.IsNull(column), Nothing, If(TypeOf row(column) Is Boolean, If(CBool(row(column)), 1, 0), row(column)))
          Next
          If parts.Length > 2 Then values("REFPKEYMAIN") = rd.GetString(0)
          rows.Add(values)
        Next
      End While
    End Using
    If parts.Length > 2 AndAlso Not columns.ContainsKey("REFPKEYMAIN") Then columns.Add("REFPKEYMAIN", GetType(String))
    For Each field In fields
      If Not columns.ContainsKey(field) Then columns.Add(field, GetType(String))
    Next
    Dim names = columns.Keys.ToList()
    Execute(cn, tx, "CREATE TEMP TABLE " & tableName & " (" & String.Join(", ", names.Select(Function(c) Quote(c) & " " & SqlType(columns(c)))) & ")")
    Dim insert = "INSERT INTO " & tableName & " VALUES (" & String.Join(", ", names.Select(Function(c, i) "@p" & i)) & ")"
    For Each values In rows
      Execute(cn, tx, insert, names.Select(Function(c) If(values.ContainsKey(c), values(c), Nothing)).ToArray())
    Next
  End Sub

  Private Shared Function SqlType(type As Type) As String
    Select Case Type.GetTypeCode(type)
      Case TypeCode.Boolean, TypeCode.Byte, TypeCode.Int16, TypeCode.Int32, TypeCode.Int64
        Return "INTEGER"
      Case TypeCode.Single, TypeCode.Double, TypeCode.Decimal
        Return "REAL"
      Case TypeCode.DateTime
        Return "DATETIME"
      Case Else
        Return "TEXT"
    End Select
  End Function

End Class
