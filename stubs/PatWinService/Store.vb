' Stand-in for PatWinService (the real server is not in the repo): the store the service works on,
' a SQLite database with firms, users, records per firm and context, and server-side files.
Imports System.IO
Imports Mono.Data.Sqlite

''' <summary>
''' Records are kept per firm, context and PKEY; each record is its one-row table written as XML
''' with its schema, and its column values are also kept as fields for queries. Changes inside a
''' transaction go through that transaction's own connection until it is committed or rolled back.
''' </summary>
Public Class Store

  Private ReadOnly _connectionString As String
  Private ReadOnly _transactions As New Dictionary(Of String, SqliteTransaction)
  Private ReadOnly _sync As New Object

  Public ReadOnly Property FilesFolder As String

  Public Sub New(folder As String)
    Directory.CreateDirectory(folder)
    FilesFolder = Path.Combine(folder, "files")
    Directory.CreateDirectory(FilesFolder)
    _connectionString = "Data Source=" & Path.Combine(folder, "store.db") & ";Version=3;BusyTimeout=10000"
    Using cn = Open()
      Execute(cn, Nothing, "CREATE TABLE IF NOT EXISTS firms (firm TEXT PRIMARY KEY, name TEXT, mulchars TEXT)")
      Execute(cn, Nothing, "CREATE TABLE IF NOT EXISTS users (firm TEXT, user TEXT, password TEXT, PRIMARY KEY (firm, user))")
      Execute(cn, Nothing, "CREATE TABLE IF NOT EXISTS records (firm TEXT, context TEXT, pkey TEXT, data TEXT, lockedby TEXT, PRIMARY KEY (firm, context, pkey))")
      Execute(cn, Nothing, "CREATE TABLE IF NOT EXISTS fields (firm TEXT, context TEXT, pkey TEXT, name TEXT, value TEXT)")
    End Using
  End Sub

  Private Function Open() As SqliteConnection
    Dim cn As New SqliteConnection(_connectionString)
    cn.Open()
    Return cn
  End Function

  Private Shared Function Command(cn As SqliteConnection, tx As SqliteTransaction, sql As String, ParamArray values As Object()) As SqliteCommand
    Dim cmd As New SqliteCommand(sql, cn, tx)
    For i As Integer = 0 To values.Length - 1
      cmd.Parameters.AddWithValue("@p" & i, If(values(i), DBNull.Value))
    Next
    Return cmd
  End Function

  Private Shared Function Execute(cn As SqliteConnection, tx As SqliteTransaction, sql As String, ParamArray values As Object()) As Integer
    Using cmd = Command(cn, tx, sql, values)
      Return cmd.ExecuteNonQuery()
    End Using
  End Function

  ''' <summary>Runs work on the transaction's connection, or on a connection of its own.</summary>
  Private Function Run(Of T)(transactionId As String, work As Func(Of SqliteConnection, SqliteTransaction, T)) As T
    Dim tx As SqliteTransaction = Nothing
    If Not String.IsNullOrEmpty(transactionId) Then
      SyncLock _sync
        _transactions.TryGetValue(transactionId, tx)
      End SyncLock
    End If
    If tx IsNot Nothing Then
      SyncLock tx
        Return work(tx.Connection, tx)
      End SyncLock
    End If
    Using cn = Open()
      Return work(cn, Nothing)
    End Using
  End Function

#Region "Firms and users"

  Public Sub Seed(firm As String, firmName As String, user As String, password As String)
    Run(Of Integer)(Nothing,
      Function(cn, tx)
        Execute(cn, tx, "INSERT OR IGNORE INTO firms (firm, name, mulchars) VALUES (@p0, @p1, @p2)", firm, firmName, "*?")
        Execute(cn, tx, "INSERT OR IGNORE INTO users (firm, user, password) VALUES (@p0, @p1, @p2)", firm, user, password)
        Return 0
      End Function)
    If GetRecord(Nothing, firm, "P6.K000", "pt") Is Nothing Then
      Dim dt = NewTable("P6.K000")
      dt.Columns.Add("BEZ", GetType(String))
      dt.Rows.Add("pt", "Patent")
      Insert(Nothing, firm, "P6.K000", dt.Rows(0))
    End If
  End Sub

  Public Function GetPassword(firm As String, user As String) As String
    Return Run(Nothing,
      Function(cn, tx)
        Using cmd = Command(cn, tx, "SELECT password FROM users WHERE firm = @p0 AND user = @p1", firm, user)
          Return TryCast(cmd.ExecuteScalar(), String)
        End Using
      End Function)
  End Function

  Public Function GetFirms() As DataTable
    Return Run(Nothing,
      Function(cn, tx)
        Dim dt As New DataTable("CONTENT")
        Using cmd = Command(cn, tx, "SELECT firm AS PKEY, name AS BEZ, mulchars AS MULCHARS FROM firms ORDER BY firm"), rd = cmd.ExecuteReader()
          dt.Load(rd)
        End Using
        Return dt
      End Function)
  End Function

  Public Function GetContexts(firm As String) As List(Of String)
    Return Run(Nothing,
      Function(cn, tx)
        Dim result As New List(Of String)
        Using cmd = Command(cn, tx, "SELECT DISTINCT context FROM records WHERE firm = @p0 ORDER BY context", firm), rd = cmd.ExecuteReader()
          While rd.Read()
            result.Add(rd.GetString(0))
          End While
        End Using
        Return result
      End Function)
  End Function

#End Region

#Region "Records"

  ''' <summary>The main table name of a context: the part after the dot (P6.K000 -> K000).</summary>
  Public Shared Function MainTableName(context As String) As String
    Return context.Substring(context.IndexOf("."c) + 1)
  End Function

  Private Shared Function NewTable(context As String) As DataTable
    Dim dt As New DataTable(MainTableName(context))
    dt.Columns.Add("PKEY", GetType(String))
    Return dt
  End Function

  Private Shared Function ToXml(row As DataRow) As String
    Dim dt = row.Table.Clone()
    dt.ImportRow(row)
    dt.AcceptChanges()
    Using sw As New StringWriter()
      dt.WriteXml(sw, XmlWriteMode.WriteSchema)
      Return sw.ToString()
    End Using
  End Function

  Private Shared Function FromXml(xml As String) As DataTable
    Dim dt As New DataTable()
    Using sr As New StringReader(xml)
      dt.ReadXml(sr)
    End Using
    Return dt
  End Function

  ''' <summary>An empty table of the context with the columns its stored records have.</summary>
  Public Function EmptyTable(firm As String, context As String) As DataTable
    Dim xml = Run(Nothing,
      Function(cn, tx)
        Using cmd = Command(cn, tx, "SELECT data FROM records WHERE firm = @p0 AND context = @p1 LIMIT 1", firm, context)
          Return TryCast(cmd.ExecuteScalar(), String)
        End Using
      End Function)
    If xml Is Nothing Then Return NewTable(context)
    Dim dt = FromXml(xml)
    dt.Rows.Clear()
    Return dt
  End Function

  Public Function GetRecord(transactionId As String, firm As String, context As String, pKey As String) As DataTable
    Dim xml = Run(transactionId,
      Function(cn, tx)
        Using cmd = Command(cn, tx, "SELECT data FROM records WHERE firm = @p0 AND context = @p1 AND pkey = @p2", firm, context, pKey)
          Return TryCast(cmd.ExecuteScalar(), String)
        End Using
      End Function)
    Return If(xml Is Nothing, Nothing, FromXml(xml))
  End Function

  ''' <summary>
  ''' The records of the context whose fields match every filter (name, value); a value with * or ?
  ''' matches as a pattern, PKEY matches the key.
  ''' </summary>
  Public Function Query(transactionId As String, firm As String, context As String, filters As List(Of KeyValuePair(Of String, String))) As DataTable
    Return Run(transactionId,
      Function(cn, tx)
        Dim sql As New Text.StringBuilder("SELECT r.data FROM records r WHERE r.firm = @p0 AND r.context = @p1")
        Dim values As New List(Of Object) From {firm, context}
        For Each f In filters
          Dim op = If(f.Value.IndexOfAny({"*"c, "?"c}) >= 0, "GLOB", "=")
          If String.Equals(f.Key, "PKEY", StringComparison.OrdinalIgnoreCase) Then
            sql.AppendFormat(" AND r.pkey {0} @p{1}", op, values.Count)
            values.Add(f.Value)
          Else
            sql.AppendFormat(" AND EXISTS (SELECT 1 FROM fields f WHERE f.firm = r.firm AND f.context = r.context AND f.pkey = r.pkey AND f.name = @p{0} AND f.value {1} @p{2})", values.Count, op, values.Count + 1)
            values.Add(f.Key.ToUpperInvariant())
            values.Add(f.Value)
          End If
        Next
        sql.Append(" ORDER BY r.pkey")
        Dim result As DataTable = Nothing
        Using cmd = Command(cn, tx, sql.ToString(), values.ToArray()), rd = cmd.ExecuteReader()
          While rd.Read()
            Dim dt = FromXml(rd.GetString(0))
            If result Is Nothing Then result = dt.Clone()
            result.Merge(dt, False, MissingSchemaAction.Add)
          End While
        End Using
        Return If(result, NewTable(context))
      End Function)
  End Function

  ''' <summary>Key and first matching field value of the context's records whose key or a field contains the text.</summary>
  Public Function Search(transactionId As String, firm As String, context As String, text As String) As DataTable
    Return Run(transactionId,
      Function(cn, tx)
        Dim dt As New DataTable()
        Using cmd = Command(cn, tx, "SELECT r.pkey AS PKEY, (SELECT f.value FROM fields f WHERE f.firm = r.firm AND f.context = r.context AND f.pkey = r.pkey AND instr(lower(f.value), lower(@p2)) > 0 LIMIT 1) AS VALUE " &
                                    "FROM records r WHERE r.firm = @p0 AND r.context = @p1 AND (instr(lower(r.pkey), lower(@p2)) > 0 OR EXISTS (SELECT 1 FROM fields f WHERE f.firm = r.firm AND f.context = r.context AND f.pkey = r.pkey AND instr(lower(f.value), lower(@p2)) > 0)) ORDER BY r.pkey",
                            firm, context, text), rd = cmd.ExecuteReader()
          dt.Load(rd)
        End Using
        Return dt
      End Function)
  End Function

  Public Function Insert(transactionId As String, firm As String, context As String, row As DataRow) As Boolean
    Dim pKey = CStr(row("PKEY"))
    Return Run(transactionId,
      Function(cn, tx)
        Using cmd = Command(cn, tx, "SELECT COUNT(*) FROM records WHERE firm = @p0 AND context = @p1 AND pkey = @p2", firm, context, pKey)
          If CLng(cmd.ExecuteScalar()) > 0 Then Return False
        End Using
        Execute(cn, tx, "INSERT INTO records (firm, context, pkey, data) VALUES (@p0, @p1, @p2, @p3)", firm, context, pKey, ToXml(row))
        WriteFields(cn, tx, firm, context, pKey, row)
        Return True
      End Function)
  End Function

  Public Function Update(transactionId As String, firm As String, context As String, row As DataRow, sessionId As String) As enumReturnCode
    Dim pKey = CStr(row("PKEY", If(row.RowState = DataRowState.Modified, DataRowVersion.Original, DataRowVersion.Current)))
    Return Run(transactionId,
      Function(cn, tx)
        Using cmd = Command(cn, tx, "SELECT lockedby FROM records WHERE firm = @p0 AND context = @p1 AND pkey = @p2", firm, context, pKey), rd = cmd.ExecuteReader()
          If Not rd.Read() Then Return enumReturnCode.ObjectNotFound
          If Not rd.IsDBNull(0) AndAlso rd.GetString(0) <> sessionId Then Return enumReturnCode.DatenFehler
        End Using
        Dim newPKey = CStr(row("PKEY"))
        Execute(cn, tx, "UPDATE records SET pkey = @p3, data = @p4, lockedby = NULL WHERE firm = @p0 AND context = @p1 AND pkey = @p2", firm, context, pKey, newPKey, ToXml(row))
        Execute(cn, tx, "DELETE FROM fields WHERE firm = @p0 AND context = @p1 AND pkey = @p2", firm, context, pKey)
        WriteFields(cn, tx, firm, context, newPKey, row)
        Return enumReturnCode.OK
      End Function)
  End Function

  Public Function Delete(transactionId As String, firm As String, context As String, pKey As String) As Boolean
    Return Run(transactionId,
      Function(cn, tx)
        Execute(cn, tx, "DELETE FROM fields WHERE firm = @p0 AND context = @p1 AND pkey = @p2", firm, context, pKey)
        Return Execute(cn, tx, "DELETE FROM records WHERE firm = @p0 AND context = @p1 AND pkey = @p2", firm, context, pKey) > 0
      End Function)
  End Function

  ''' <summary>Locks the record for the session; False when another session holds it.</summary>
  Public Function Lock(transactionId As String, firm As String, context As String, pKey As String, sessionId As String) As Boolean
    Return Run(transactionId,
      Function(cn, tx) Execute(cn, tx, "UPDATE records SET lockedby = @p3 WHERE firm = @p0 AND context = @p1 AND pkey = @p2 AND (lockedby IS NULL OR lockedby = @p3)", firm, context, pKey, sessionId) > 0)
  End Function

  Public Sub Unlock(firm As String, context As String, pKey As String, sessionId As String)
    Run(Nothing, Function(cn, tx) Execute(cn, tx, "UPDATE records SET lockedby = NULL WHERE firm = @p0 AND context = @p1 AND pkey = @p2 AND lockedby = @p3", firm, context, pKey, sessionId))
  End Sub

  Private Shared Sub WriteFields(cn As SqliteConnection, tx As SqliteTransaction, firm As String, context As String, pKey As String, row As DataRow)
    For Each col As DataColumn In row.Table.Columns
      If col.ColumnName <> "PKEY" AndAlso Not row.IsNull(col) Then
        Execute(cn, tx, "INSERT INTO fields (firm, context, pkey, name, value) VALUES (@p0, @p1, @p2, @p3, @p4)",
                firm, context, pKey, col.ColumnName.ToUpperInvariant(), Convert.ToString(row(col), Globalization.CultureInfo.InvariantCulture))
      End If
    Next
  End Sub

#End Region

#Region "Transactions"

  Public Function BeginTransaction(transactionId As String) As Boolean
    SyncLock _sync
      If _transactions.ContainsKey(transactionId) Then Return False
      Dim cn = Open()
      _transactions.Add(transactionId, cn.BeginTransaction())
      Return True
    End SyncLock
  End Function

  Public Function EndTransaction(transactionId As String, rollback As Boolean) As enumEndTransActionResult
    Dim tx As SqliteTransaction = Nothing
    SyncLock _sync
      If transactionId Is Nothing OrElse Not _transactions.TryGetValue(transactionId, tx) Then Return enumEndTransActionResult.UnknownTransactionId
      _transactions.Remove(transactionId)
    End SyncLock
    SyncLock tx
      Dim cn = tx.Connection
      If rollback Then tx.Rollback() Else tx.Commit()
      cn.Dispose()
    End SyncLock
    Return If(rollback, enumEndTransActionResult.Rollbacked, enumEndTransActionResult.Commited)
  End Function

  Public ReadOnly Property OpenTransactions As Integer
    Get
      SyncLock _sync
        Return _transactions.Count
      End SyncLock
    End Get
  End Property

#End Region

End Class
