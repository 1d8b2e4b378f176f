' Stand-in for PatWinService (the real server is not in the repo): the store the service works on,
' a SQLite database with firms, users, records per firm and context, and server-side files.
Imports System.IO
Imports Mono.Data.Sqlite

''' <summary>
''' Records are kept per firm, context and PKEY; each record is its DataSet (the main table's row and
''' the rows of its other tables) written as XML with its schema, and the
''' main row's column values are also kept as fields for queries. Changes inside a transaction go
''' through that transaction's own connection until it is committed or rolled back. The tables of a
''' context that has no record yet come from the seed file Structures.xsd.
''' </summary>
Partial Public Class Store

  Private ReadOnly _connectionString As String
  Private ReadOnly _transactions As New Dictionary(Of String, SqliteTransaction)
  Private ReadOnly _sync As New Object

  Public ReadOnly Property FilesFolder As String
  Private ReadOnly _structures As New DataSet()

  Public Sub New(folder As String)
    Directory.CreateDirectory(folder)
    FilesFolder = Path.Combine(folder, "files")
    Directory.CreateDirectory(FilesFolder)
    Dim structuresFile = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Structures.xsd")
    If File.Exists(structuresFile) Then _structures.ReadXmlSchema(structuresFile)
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
        Execute(cn, tx, "INSERT OR IGNORE INTO firms (firm, name, mulchars) VALUES (@p0, @p1, @p2)", firm, firmName, "DE")
        Execute(cn, tx, "INSERT OR IGNORE INTO users (firm, user, password) VALUES (@p0, @p1, @p2)", firm, user, password)
        Return 0
      End Function)
    SeedRecord(firm, "P6.K000", "pt", "BEZ", "Patent")
    ' The firm's further parameter records, with the fields the case rules read (CytaRia's P6 environment).
    SeedRecord(firm, "P6.FIPA", "pt", "PERSFKTIDBER", "01ANT")
    SeedRecord(firm, "P6.FIBU", "pt", "KRELIMITBER", "0/0/0", "EZBREFKURS", False, "EZBARCHIV", False)
    ' The firm's calendar of this year and two due-date types that shift a deadline off its non-working days (CytaRia's K505, K045).
    Dim year = Date.Today.Year
    SeedCalendar(firm, year, New Date(year, 1, 1), New Date(year, 5, 1), New Date(year, 12, 25), New Date(year, 12, 26))
    SeedRecord(firm, "P6.K045", "AUF", "BEZEICHNUNG", "Auf den nächsten Werktag", "AUFFEI", 1, "AUFSAM", 1, "AUFSON", 1)
    SeedRecord(firm, "P6.K045", "VOR", "BEZEICHNUNG", "Auf den vorigen Werktag", "VORFEI", 1, "VORSAM", 1, "VORSON", 1)
    SeedRecord(firm, "PS.USERPSWD", user, "BEZEICHNUNG", user)
    ' One path for every user and place: storage 001 of P6.DOVE, served by this server (svrFile).
    SeedRecord(firm, "PS.USERPATH", "1", "USERID", "~", "LANCLIENT", "~", "LANDOCUMENT", "~", "WORKSTATION", "~", "PO5DOCDIRECT", False, "PATHBER", "001C:\PatWinService")
  End Sub

  ''' <summary>Adds the record (key, then field name and value pairs) unless it is there.</summary>
  Private Sub SeedRecord(firm As String, context As String, pKey As String, ParamArray fieldValues As Object())
    If GetRecord(Nothing, firm, context, pKey) IsNot Nothing Then Return
    Dim row = EmptyRecord(firm, context).Tables(MainTableName(context)).NewRow()
    row("PKEY") = pKey
    For i As Integer = 0 To fieldValues.Length - 2 Step 2
      If Not row.Table.Columns.Contains(CStr(fieldValues(i))) Then row.Table.Columns.Add(CStr(fieldValues(i)), fieldValues(i + 1).GetType())
      row(CStr(fieldValues(i))) = fieldValues(i + 1)
    Next
    row.Table.Rows.Add(row)
    Insert(Nothing, firm, context, row)
  End Sub

  ''' <summary>Adds the K505 calendar of the year unless it is there: a row for each day off, SA and SO on weekends, FE on the holidays.</summary>
  Private Sub SeedCalendar(firm As String, year As Integer, ParamArray holidays As Date())
    If GetRecord(Nothing, firm, "P6.K505", CStr(year)) IsNot Nothing Then Return
    Dim ds = EmptyRecord(firm, "P6.K505")
    Dim row = ds.Tables("K505").Rows.Add(CStr(year), "Kalender " & year)
    For i = 0 To If(Date.IsLeapYear(year), 365, 364)
      Dim day = New Date(year, 1, 1).AddDays(i)
      Dim type = If(holidays.Contains(day), "FE", If(day.DayOfWeek = DayOfWeek.Saturday, "SA", If(day.DayOfWeek = DayOfWeek.Sunday, "SO", Nothing)))
      If type IsNot Nothing Then ds.Tables("K505ST01").Rows.Add(day.ToString("yyyyMMdd"), CStr(year), day, type)
    Next
    Insert(Nothing, firm, "P6.K505", row)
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

  ''' <summary>
  ''' True for the tables of a context's structure: the main table, the child tables (main table + "ST..")
  ''' and the tables related to one of them as their children (such as a case's value tables LANDSL, UIDBEABER).
  ''' </summary>
  Private Shared Function IsRecordTable(table As DataTable, mainTable As String) As Boolean
    Return table.TableName = mainTable OrElse (table.TableName.StartsWith(mainTable & "ST") AndAlso table.TableName.Length > mainTable.Length + 2 AndAlso Char.IsDigit(table.TableName(mainTable.Length + 2))) OrElse
      table.ParentRelations.Cast(Of DataRelation)().Any(Function(r) r.ParentTable IsNot table AndAlso IsRecordTable(r.ParentTable, mainTable))
  End Function

  ''' <summary>The value tables of a main table: its children by the relations of Structures.xsd.</summary>
  Private Function ValueTables(mainTable As String) As IEnumerable(Of String)
    Return From r In _structures.Relations.Cast(Of DataRelation)() Where r.ParentTable.TableName = mainTable Select r.ChildTable.TableName
  End Function

  ''' <summary>The tables a request adds to the record it sends (key filter, server parameters, target): no part of the record.</summary>
  Private Shared ReadOnly RequestTables As String() = {CN_FILTER, CN_PARAMS, "TARGETINFO"}

  ''' <summary>
  ''' The record of the main row: the row and the live rows of the other tables of its DataSet (all
  ''' but the request's own), with the columns of the context's structure that they lack.
  ''' </summary>
  Private Function ToXml(row As DataRow) As String
    Dim ds As New DataSet()
    Dim mainTable = row.Table.Clone()
    mainTable.ImportRow(row)
    ds.Tables.Add(mainTable)
    If row.Table.DataSet IsNot Nothing Then
      For Each child As DataTable In row.Table.DataSet.Tables
        If child IsNot row.Table AndAlso Not RequestTables.Contains(child.TableName) Then
          Dim copy = child.Clone()
          copy.Constraints.Clear()
          For Each childRow As DataRow In child.Rows
            If childRow.RowState <> DataRowState.Deleted Then copy.ImportRow(childRow)
          Next
          ds.Tables.Add(copy)
        End If
      Next
    End If
    ' Each value table holds a row of the record, as the values of its main row (VALUEDB empty where none is set).
    For Each name In ValueTables(mainTable.TableName)
      If Not ds.Tables.Contains(name) Then
        ds.Tables.Add(_structures.Tables(name).Clone())
        ds.Tables(name).Constraints.Clear()
      End If
      If ds.Tables(name).Rows.Count = 0 Then ds.Tables(name).Rows.Add(row("PKEY") & name, row("PKEY"))
    Next
    For Each table As DataTable In ds.Tables
      If _structures.Tables.Contains(table.TableName) Then
        For Each column As DataColumn In _structures.Tables(table.TableName).Columns
          If Not table.Columns.Contains(column.ColumnName) Then table.Columns.Add(column.ColumnName, column.DataType)
        Next
      End If
    Next
    ' As in the database of the real server, an empty text is kept as no value.
    For Each table As DataTable In ds.Tables
      For Each column As DataColumn In table.Columns
        If column.DataType Is GetType(String) Then
          For Each r As DataRow In table.Rows
            If Not r.IsNull(column) AndAlso CStr(r(column)) = "" AndAlso column.ColumnName <> "PKEY" Then r(column) = DBNull.Value
          Next
        End If
      Next
    Next
    ds.AcceptChanges()
    Using sw As New StringWriter()
      ds.WriteXml(sw, XmlWriteMode.WriteSchema)
      Return sw.ToString()
    End Using
  End Function

  Private Shared Function FromXml(xml As String) As DataSet
    Dim ds As New DataSet()
    Using sr As New StringReader(xml)
      ds.ReadXml(sr, XmlReadMode.ReadSchema)
    End Using
    Return ds
  End Function

  ''' <summary>
  ''' An empty record of the context: the tables of Structures.xsd, else those of a stored record,
  ''' else a main table with the key only.
  ''' </summary>
  Public Function EmptyRecord(firm As String, context As String) As DataSet
    Dim mainTable = MainTableName(context)
    Dim ds As New DataSet()
    If _structures.Tables.Contains(mainTable) Then
      For Each table As DataTable In _structures.Tables
        If IsRecordTable(table, mainTable) Then ds.Tables.Add(table.Clone())
      Next
      Return ds
    End If
    Dim xml = Run(Nothing,
      Function(cn, tx)
        Using cmd = Command(cn, tx, "SELECT data FROM records WHERE firm = @p0 AND context = @p1 LIMIT 1", firm, context)
          Return TryCast(cmd.ExecuteScalar(), String)
        End Using
      End Function)
    If xml IsNot Nothing Then
      ds = FromXml(xml)
      ds.Clear()
    Else
      ds.Tables.Add(mainTable).Columns.Add("PKEY", GetType(String))
    End If
    Return ds
  End Function

  Public Function GetRecord(transactionId As String, firm As String, context As String, pKey As String) As DataSet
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
  Public Function Query(transactionId As String, firm As String, context As String, filters As List(Of KeyValuePair(Of String, String()))) As DataSet
    Return Run(transactionId,
      Function(cn, tx)
        Dim sql As New Text.StringBuilder("SELECT r.data FROM records r WHERE r.firm = @p0 AND r.context = @p1")
        Dim values As New List(Of Object) From {firm, context}
        For Each f In filters
          ' A filter matches any of its values.
          Dim conditions As New List(Of String)
          For Each value In f.Value
            Dim op = If(value.IndexOfAny({"*"c, "?"c}) >= 0, "GLOB", "=")
            If String.Equals(f.Key, "PKEY", StringComparison.OrdinalIgnoreCase) Then
              conditions.Add(String.Format("r.pkey {0} @p{1}", op, values.Count))
              values.Add(value)
            Else
              conditions.Add(String.Format("EXISTS (SELECT 1 FROM fields f WHERE f.firm = r.firm AND f.context = r.context AND f.pkey = r.pkey AND f.name = @p{0} AND f.value {1} @p{2})", values.Count, op, values.Count + 1))
              values.Add(f.Key.ToUpperInvariant())
              values.Add(value)
            End If
          Next
          sql.Append(" AND (" & If(conditions.Count = 0, "0", String.Join(" OR ", conditions)) & ")")
        Next
        sql.Append(" ORDER BY r.pkey")
        Dim result As DataSet = Nothing
        Using cmd = Command(cn, tx, sql.ToString(), values.ToArray()), rd = cmd.ExecuteReader()
          While rd.Read()
            Dim ds = FromXml(rd.GetString(0))
            If result Is Nothing Then result = ds.Clone()
            result.Merge(ds, False, MissingSchemaAction.Add)
          End While
        End Using
        Return If(result, EmptyRecord(firm, context))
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
      _transactions.Add(transactionId, Open().BeginTransaction())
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
