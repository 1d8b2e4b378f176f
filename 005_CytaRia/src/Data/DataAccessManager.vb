' Keeps one record's DataSet together with per-table view state (current row index, row filter,
' sort) held in a MetaDataSet, and reads and writes single column values by table name, row index,
' column name and culture. Reads and writes both resolve a DataView first: the shared one, or one
' built from a duplicate of the metadata when ad-hoc row filters or parent row indexes are passed.
' New records are linked to the current row of their nested parent table, seeded from the view's
' row filter and then from caller values, and become the table's current row. The instance answers
' event-bus queries with itself under its uid and serializes only its uid, a flag and its
' metadata. The sub-table helpers work directly on the content DataSet passed at construction, not
' through the metadata views.
Imports System.Activities
Imports System.Globalization
Imports System.Runtime.Serialization
Imports System.Text.RegularExpressions
Imports CytaRia.Common
Imports CytaRia.Contracts
Imports CytaRia.Data
Imports CytaRia.Integration.ServiceInterfaces
Imports CytaRia.P6
Imports CytaRia.P6.Constants
Imports CytaRia.P6.DateFunctions
Imports Lib04.Common.Enums.Enums
Imports Lib04.Data.CommonFunctions
Imports Lib04.EventBus
Imports PatConstants

Namespace Data
  ''' <summary>
  ''' Uses custom serialization: GetObjectData writes UId, IncludeUnchangedData and a plain DataSet
  ''' copy of the metadata, and the protected constructor reads them back. That constructor sets
  ''' neither _dataContext nor _DataSet, so on a deserialized instance Activity and Collection
  ''' return Nothing, GetListFromSubTable returns empty lists and SetSubTable does nothing.
  ''' </summary>
  <Serializable()> _
  Public Class DataAccessManager
    Implements ISerializable
    Implements IDisposable
    Implements IServiceProvider

    ''' <summary>
    ''' Pairs a candidate column with its rank from GetColumn; a lower SortIndex is a better culture
    ''' match, and GetColumn takes the first item after sorting.
    ''' </summary>
    Private Class MULBestFit
      Private _column As DataColumn
      Private _sortIndex As Integer

      Public Sub New(column As DataColumn, sortIndex As Integer)
        _column = column
        _sortIndex = sortIndex
      End Sub

      Public ReadOnly Property Column As DataColumn
        Get
          Return _column
        End Get
      End Property

      Public ReadOnly Property SortIndex As Integer
        Get
          Return _sortIndex
        End Get
      End Property

    End Class

#Region " Local Variables "

    Private _listener As WeakListener
    ''' <summary>
    ''' Created once per instance and passed to WeakListener.CreateInstance by both constructors, so
    ''' the same delegate registers the listener after construction and after deserialization.
    ''' </summary>
    Private ReadOnly _listenerCallback As Func(Of EventArgs, enumEventBusListenerResult) = AddressOf ListenerCallback

    Private _dataContext As DataContextManager

    ''' <summary>
    ''' Declared WithEvents so that _metadata_MainTablePKeyChanged can forward MainTablePKeyChanged
    ''' to this manager's own subscribers.
    ''' </summary>
    Private WithEvents _metadata As MetaDataSet
    Private _uid As String

    ''' <summary>
    ''' When False, GetObjectData leaves content without pending changes out of the serialized
    ''' metadata; set through the write-only IncludeUnchangedData property.
    ''' </summary>
    Private _includeUnchangedData As Boolean = False

    ''' <summary>
    ''' The content DataSet given to the constructor. Only the sub-table helpers use it, and they
    ''' address its tables directly without row filters or current indexes.
    ''' </summary>
    Private _DataSet As DataSet

#End Region

#Region " Constructors/Destructors "

    ''' <summary>
    ''' The metadata is built before the listener is registered, so a reply sent through
    ''' ListenerCallback already finds a working instance.
    ''' </summary>
    Protected Sub New(dataContext As DataContextManager, firm As String, pKey As String, content As DataSet, uid As String)
      ' In Visual Basic, Nothing = "" is True, so a missing uid also gets a fresh 32-character hex
      ' GUID ("N" format).
      If uid = "" Then uid = Guid.NewGuid().ToString("N")
      _dataContext = dataContext
      _metadata = New MetaDataSet(Me, firm, dataContext.Context, dataContext.MainTableName, pKey, content)
      _uid = uid
      _listener = WeakListener.CreateInstance(_listenerCallback, enumEventBusAction.PublicProperty, uid)
      _DataSet = content
    End Sub

    ''' <summary>
    ''' Picks the subclass by the data context's Context string: "P6.ADRS" gives a
    ''' P6AdrsDataAccessManager, and any other value, including Nothing from the null-conditional,
    ''' gives the base class.
    ''' </summary>
    Public Shared Function CreateInstance(dataContext As DataContextManager, firm As String, pKey As String, content As DataSet, uid As String) As DataAccessManager
      Select Case dataContext?.Context
        Case "P6.ADRS"
          Return New P6AdrsDataAccessManager(dataContext, firm, pKey, content, uid)
      End Select
      Return New DataAccessManager(dataContext, firm, pKey, content, uid)
    End Function

    ''' <summary>
    ''' Rebuilds an empty MetaDataSet and merges the serialized DataSet into it, then registers
    ''' again on the event bus under the restored uid.
    ''' </summary>
    Protected Sub New(info As SerializationInfo, context As StreamingContext)
      _metadata = New MetaDataSet(Me)

      _uid = info.GetString("UId")
      _includeUnchangedData = CBool(info.GetValue("IncludeUnchangedData", GetType(Boolean)))
      _metadata.Merge(DirectCast(info.GetValue("Metadata", GetType(DataSet)), DataSet))
      _listener = WeakListener.CreateInstance(_listenerCallback, enumEventBusAction.PublicProperty, _uid)
    End Sub

    ''' <summary>
    ''' Content is kept out of the stream when it is missing, has no tables, or has no pending
    ''' changes while _includeUnchangedData is False. In those cases the content is cleared, a copy
    ''' is taken, and the content is put back. For example, content with three unchanged tables is
    ''' dropped when the flag is False and kept when it is True.
    ''' </summary>
    Protected Overridable Sub GetObjectData(info As SerializationInfo, context As StreamingContext) Implements ISerializable.GetObjectData
      Dim ds As DataSet = Nothing
      With _metadata.Data.Row
        If Not .IsContentNull() Then
          Dim contentSet As DataSet = .Content
          ' Or combines two conditions: content Nothing or without tables, or content unchanged
          ' while unchanged data is excluded. OrElse skips the right side when the first part
          ' holds, so HasChanges is never called on Nothing.
          If Not (contentSet IsNot Nothing AndAlso contentSet.Tables.Count <> 0) OrElse (Not contentSet.HasChanges() And Not _includeUnchangedData) Then
            Dim rowState = .RowState
            .SetContentNull()
            ' If the metadata row was Unchanged before, AcceptChanges here keeps the cleared
            ' content from showing as a modification in the copy. The second AcceptChanges does
            ' the same for the live row after the content is restored.
            If rowState = DataRowState.Unchanged Then .AcceptChanges()
            ds = MetaDataToDataSet()
            .Content = contentSet
            If rowState = DataRowState.Unchanged Then .AcceptChanges()
          End If
        End If
      End With
      ' Reached when content is kept or was already null, so the copy holds the full metadata.
      If ds Is Nothing Then ds = MetaDataToDataSet()
      info.AddValue("UId", _uid)
      info.AddValue("IncludeUnchangedData", _includeUnchangedData, GetType(Boolean))
      info.AddValue("Metadata", ds, GetType(DataSet))
    End Sub

    ''' <summary>
    ''' The copy is a plain DataSet, matching the GetType(DataSet) used when reading it back. Tables
    ''' are created by name first so the copy lists them in the metadata's order before Merge fills
    ''' schema and rows.
    ''' </summary>
    Private Function MetaDataToDataSet() As DataSet
      Dim ds As New DataSet
      For Each dt As DataTable In _metadata.Tables
        ds.Tables.Add(dt.TableName)
      Next
      ds.Merge(_metadata)
      Return ds
    End Function

    ''' <summary>
    ''' Only unregisters the event-bus listener. Clearing the field makes repeated calls harmless.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
      If _listener IsNot Nothing Then
        _listener.RemoveListener()
        _listener = Nothing
      End If
    End Sub

#End Region

#Region " Eventbus "

    ''' <summary>
    ''' Answers every query for this action with the uid and the instance itself. Returning
    ''' NotConsumed lets the event reach other listeners as well.
    ''' </summary>
    Private Function ListenerCallback(e As EventArgs) As enumEventBusListenerResult
      e.Reply(_uid, Me)
      Return enumEventBusListenerResult.NotConsumed
    End Function

#End Region

#Region " IServiceProvider "

    ''' <summary>
    ''' A DataContextManager request goes to GenericDelegateHelper.TryCast, which gets a setter that
    ''' can replace _dataContext; its result is returned when it reports success. Otherwise the
    ''' manager returns itself for any type it can be assigned to, for example its own class, a base
    ''' class, IDisposable or IServiceProvider, and Nothing for unrelated types such as String.
    ''' </summary>
    Public Function GetService(serviceType As Type) As Object Implements System.IServiceProvider.GetService
      If serviceType Is Nothing Then Return Nothing
      Dim res As Object = Nothing
      If GenericDelegateHelper.TryCast(Of DataContextManager)(serviceType, Sub(newDataContext As DataContextManager) _dataContext = newDataContext, res) Then
        Return res
      ElseIf serviceType.IsAssignableFrom(Me.GetType()) Then
        Return Me
      Else
        Return Nothing
      End If
    End Function

    Public Function GetService(Of TService)() As TService Implements IServiceProvider.GetService
      Return DirectCast(GetService(GetType(TService)), TService)
    End Function

#End Region

#Region " Data "

    ''' <summary>
    ''' Returns the column named baseColumnName unchanged unless it exists, carries a MULId and a
    ''' culture is given. For a MUL column every MUL column of the table is ranked, and the lowest
    ''' rank wins. The LINQ ordering is stable, so on a tie the column that comes first in the table
    ''' wins. Each ranking closure keeps -1 for columns that take no part, and the Where clause
    ''' drops them.
    ''' </summary>
    Private Function GetColumn(view As DataView, baseColumnName As String, direction As Common.enumDataDirection, culture As String) As DataColumn
      Dim dt As DataTable = view.Table
      Dim dc As DataColumn = dt.Columns(baseColumnName)
      If dc IsNot Nothing AndAlso culture <> "" AndAlso IsMULColumn(dc) Then
        ' Es ist ein MUL-Feld, also möglichst die Spalte mit dem besten Match finden:
        Dim rankColumn As Func(Of DataColumn, Integer)
        Dim cultureLenght = culture.Length
        ' Writes accept only an exact, case-insensitive culture match. When there is none, a new
        ' column is added below instead of writing into a related culture.
        If direction = Common.enumDataDirection.write Then
          rankColumn = Function(column) If(IsMULColumn(column) AndAlso String.Compare(culture, GetMULId(column), True) = 0, 0, -1)
        Else
          ' For a culture such as "de-CH", the ranks are: exact MULId "de-CH" 0, MULId "de" 1,
          ' another "de-…" MULId 2, and the base column itself 3. With only "de" and "de-DE"
          ' present, "de" wins.
          If cultureLenght > 2 Then
            rankColumn = Function(column)
                           If IsMULColumn(column) Then
                             Dim columnCulture = GetMULId(column)
                             Dim culturePrefix As String = culture.Substring(0, 2)
                             If String.Compare(culture, columnCulture, True) = 0 Then Return 0
                             If String.Compare(culturePrefix, columnCulture, True) = 0 Then Return 1
                             If columnCulture.Length >= 2 AndAlso String.Compare(culturePrefix, columnCulture.Substring(0, 2), True) = 0 Then Return 2
                             If column Is dc Then Return 3
                           End If
                           Return -1
                         End Function
          Else
            ' For a culture of at most two characters, such as "de", the ranks are: exact "de" 0,
            ' any MULId starting with "de" 2, and the base column 3. No rank 1 exists here. The
            ' length guard keeps Substring(0, cultureLenght) within range.
            rankColumn = Function(column)
                           If IsMULColumn(column) Then
                             Dim columnCulture = GetMULId(column)
                             If String.Compare(culture, columnCulture, True) = 0 Then Return 0
                             If columnCulture.Length >= 2 AndAlso String.Compare(culture, columnCulture.Substring(0, cultureLenght), True) = 0 Then Return 2
                             If column Is dc Then Return 3
                           End If
                           Return -1
                         End Function

          End If

        End If

        Dim bestFits As List(Of MULBestFit) = (From column As DataColumn In dt.Columns
                                               Select column, sortIndex = rankColumn(column)
                                               Where sortIndex >= 0
                                               Let item = New MULBestFit(column, sortIndex)
                                               Select item
                                               Order By item.SortIndex).ToList()

        ' An empty result only happens on writes. The new column gets a GUID name and the culture
        ' as MULId, so the next read or write for that culture finds it with rank 0.
        If bestFits.Count = 0 Then
          dc = dt.Columns.Add(Guid.NewGuid().ToString("N"), dc.DataType)
          dc.ExtendedProperties.Add("MULId", culture)
          dc.ExtendedProperties.Add("BaseColumn", baseColumnName)
        Else
          dc = bestFits(0).Column
        End If

      End If
      Return dc
    End Function

    ''' <summary>
    ''' Returns "" when the MULId entry is missing or holds Nothing. CStr(Nothing) gives Nothing,
    ''' which If replaces.
    ''' </summary>
    Private Function GetMULId(column As DataColumn) As String
      Dim mulId As String = CStr(column.ExtendedProperties("MULId"))
      Return If(mulId, "")
    End Function

    ''' <summary>
    ''' Only the presence of the key counts, so a column whose MULId value is Nothing is still
    ''' treated as a MUL column.
    ''' </summary>
    Private Function IsMULColumn(column As DataColumn) As Boolean
      Return column.ExtendedProperties.ContainsKey("MULId")
    End Function

    ''' <summary>
    ''' Makes sure each nested child table of FINoBer kind has a row under parentRow. When none
    ''' exists, a row with a new PKey is created; otherwise the first existing child row is used.
    ''' The row is registered under the child table name and under "&lt;table&gt;.valuedb". Lookups
    ''' ignore case, so callers can pass either spelling as a value key or a ¤FINOBER_ column
    ''' suffix.
    ''' </summary>
    Private Function CreateFINoBerChildRows(parentRow As DataRow) As Dictionary(Of String, DataRow)
      Dim res As New Dictionary(Of String, DataRow)(StringComparer.InvariantCultureIgnoreCase)
      For Each relation As DataRelation In parentRow.Table.ChildRelations
        If relation.Nested AndAlso TableKind(relation.ChildTable) = enumTableKind.FINoBerTable Then
          Dim childRows As DataRow() = parentRow.GetChildRows(relation)
          If childRows Is Nothing OrElse childRows.Length = 0 Then
            Dim r = relation.ChildTable.NewRow()
            r("PKey") = Guid.NewGuid().ToString("N")
            r.SetParentRow(parentRow)
            relation.ChildTable.Rows.Add(r)
            res.Add(relation.ChildTable.TableName, r)
            res.Add(relation.ChildTable.TableName & ".valuedb", r)
          Else
            res.Add(relation.ChildTable.TableName, childRows(0))
            res.Add(relation.ChildTable.TableName & ".valuedb", childRows(0))
          End If
        End If
      Next
      Return res
    End Function

#End Region

#Region " Records "

    ''' <summary>
    ''' Failures are returned as an Exception, not thrown, and success returns Nothing. A rowIndex
    ''' of -1 means the table's current row. The index counts in the filtered and sorted view, not
    ''' in the table. DataRow.Delete removes an Added row at once and marks any other row as
    ''' Deleted.
    ''' </summary>
    Public Function DeleteRecord(tableName As String, Optional rowIndex As Integer = -1) As Exception
      Dim mdr As MetaDataSet.MetaDataRow = _metadata.MetaData.Row(tableName)
      Dim dv As DataView = mdr.DataView
      If rowIndex = -1 Then rowIndex = mdr.CurrentIndex
      If dv Is Nothing Then
        Return New Exception(String.Format(Messages_TableNotFound(), tableName))
      ElseIf rowIndex < 0 OrElse rowIndex >= dv.Count Then
        Return New Exception(Messages_RecordNotFound())
      Else
        Try
          dv(rowIndex).Row.Delete()
          Return Nothing
        Catch ex As Exception
          Return ex
        End Try
      End If
    End Function

    Public Function NewRecord(tableName As String, Optional values As Dictionary(Of String, Object) = Nothing) As Exception
      Dim dv As DataView = DataView(tableName)
      Dim res As Exception = Nothing
      If dv Is Nothing Then
        Return New Exception(String.Format(Messages_TableNotFound(), tableName))
      ElseIf TableKind(dv) = enumTableKind.FINoBerTable Then
        Return New NotSupportedException(String.Format(Messages_CreateRecordFailed(), tableName))
      End If
      Try
        NewRecord(dv, values)
        Return Nothing
      Catch ex As Exception
        Return ex
      End Try
    End Function

    ''' <summary>
    ''' Creates the row, links it to its parent, fills keys, seeds values and moves the table's
    ''' current index to the row. Unlike the public overload, it throws on failure and returns the
    ''' new row.
    ''' </summary>
    Protected Function NewRecord(dv As DataView, Optional values As Dictionary(Of String, Object) = Nothing) As DataRow
      Dim dr As DataRow = dv.Table.NewRow()
      ' The Split helper is handed a classifier that marks keys starting with "Parent." (any case)
      ' and a transform that cuts that prefix, so "Parent.NAME" becomes "NAME". Its result is what
      ' gets passed on when a parent row must be created.
      Dim params As Dictionary(Of String, Object) = If(values IsNot Nothing, _
                Common.CommonFunctions.Split(Of String, Object)(values, _
                  Function(item As KeyValuePair(Of String, Object)) If(item.Key.StartsWith("Parent.", StringComparison.InvariantCultureIgnoreCase), enumSplitMode.Parent, enumSplitMode.None), _
                  Function(key As String) key.Substring("Parent.".Length), _
                  Nothing), Nothing)
      ' Only the first nested parent relation is used; the loop exits after linking.
      For Each parentRelation As DataRelation In dv.Table.ParentRelations
        If parentRelation.Nested Then
          Dim parentMetaDataRow = _metadata.MetaData.Row(parentRelation.ParentTable.TableName)

          Dim parentView As DataView = parentMetaDataRow.DataView
          Dim absoluteRowIndex As Integer = parentMetaDataRow.CurrentIndex
          ' When the parent table has no valid current row, a parent is created recursively. That
          ' call sets the parent's CurrentIndex to its new row, so the next line can read it.
          If absoluteRowIndex < 0 OrElse absoluteRowIndex >= parentView.Count Then NewRecord(parentView, params)
          dr.SetParentRow(parentView(parentMetaDataRow.CurrentIndex).Row, parentRelation)
          Exit For
        End If
      Next
      ' Only string key columns get a GUID; key columns of any other type keep their default or
      ' auto-increment value.
      Dim pkColumns As DataColumn() = dv.Table.PrimaryKey
      If pkColumns IsNot Nothing AndAlso pkColumns.Length > 0 Then
        For Each dc As DataColumn In pkColumns
          If dc.DataType Is GetType(String) Then dr(dc) = Guid.NewGuid().ToString("N")
        Next
      End If
      ' The row goes into the table before its FINoBer child rows are created, so those children
      ' link to a row that is already in the table.
      dv.Table.Rows.Add(dr)

      Dim FiNoBerChildRows = CreateFINoBerChildRows(dr)

      ' The row filter is applied first, so the row fits the current view. Caller values come
      ' afterwards and override any column both set.
      EvaluateRowFilter(dr, dv.RowFilter, FiNoBerChildRows)
      If values IsNot Nothing AndAlso values.Count > 0 Then
        For Each r In values
          Dim col As DataColumn = dv.Table.Columns(r.Key)
          Dim target As DataRow = dr
          ' A key that names no column may name a FINoBer child table, or "<table>.valuedb"; in
          ' that case the child row's VALUEDB column is written. Other unknown keys, including
          ' "Parent." keys, are ignored.
          If col Is Nothing Then
            Dim fiChildRow As DataRow = Nothing
            If FiNoBerChildRows.TryGetValue(r.Key, fiChildRow) Then
              target = fiChildRow
              col = target.Table.Columns("VALUEDB")
            End If
          End If
          ' InversNVL receives the column's DefaultValue as its second argument here, while the
          ' Value setter passes the caller's insteadOfDbNull.
          If col IsNot Nothing Then target(col) = InversNVL(r.Value, col.DefaultValue, col)
        Next
      End If
      Dim drmd As MetaDataSet.MetaDataRow = _metadata.MetaData.Row(dr.Table.TableName)
      If drmd IsNot Nothing Then
        ' Looks for the new row in the filtered and sorted view, starting from the end. If the row
        ' does not pass the filter, CurrentIndex keeps its old value.
        For i As Integer = dv.Count - 1 To 0 Step -1
          If dv(i).Row Is dr Then
            drmd.CurrentIndex = i
            Exit For
          End If
        Next
      End If
      Return dr
    End Function

    ''' <summary>
    ''' Handles only filters made entirely of terms like column = value, column Like value and
    ''' column Is Null, joined by And or Or. Each term's value is written into the new row, so for
    ''' Or every alternative is written. The pattern must match the whole filter text, otherwise
    ''' nothing is set. Column names may be bare words, in backticks, or in brackets with \\ and \]
    ''' escapes.
    ''' </summary>
    Private Sub EvaluateRowFilter(newRow As DataRow, rowFilter As String, fiNoBerChildRows As Dictionary(Of String, DataRow))
      If rowFilter <> "" Then
        Dim re As New Regex("\s*(?<CompareExpressions>(?<CompareExpression>((?<ColumnNameSign>`)(?<ColumnName>[^`]+)`|(?<ColumnNameSign>\[)(?<ColumnName>(\\\\|\\\]|[^\\\]])+)\]|(?<ColumnNameSign>)(?<ColumnName>\w+))\s*((?<Operator>Is)\s+Null(?<Value>)|(?<Operator>(=|Like(?=\s)))\s*(?<Value>('(''|[^'])*'|#.*#|[^\s']+))))(\s+(And|Or)\s+(?<CompareExpression>((?<ColumnNameSign>`)(?<ColumnName>[^`]+)`|(?<ColumnNameSign>\[)(?<ColumnName>(\\\\|\\\]|[^\\\]])+)\]|(?<ColumnNameSign>)(?<ColumnName>\w+))\s*((?<Operator>Is)\s+Null(?<Value>)|(?<Operator>(=|Like(?=\s)))\s*(?<Value>('(''|[^'])*'|#.*#|[^\s']+)))))*)\s*")
        Dim mt As Match = re.Match(rowFilter)
        If mt.Success AndAlso mt.Value = rowFilter Then
          Dim columnNames As Group = mt.Groups("ColumnName")
          Dim columnNameSigns As Group = mt.Groups("ColumnNameSign")
          Dim comparisionOperators As Group = mt.Groups("Operator")
          Dim comparisionValues As Group = mt.Groups("Value")
          ' Every CompareExpression captures exactly one ColumnName, ColumnNameSign, Operator and
          ' Value. Bare names and Is Null add empty captures, so capture n of each group belongs
          ' to term n.
          For expressionNo As Integer = 0 To columnNames.Captures.Count - 1
            Dim columnName As String = columnNames.Captures(expressionNo).Value
            Dim comparisionOperator As String = comparisionOperators.Captures(expressionNo).Value
            Dim comparisionValue As Object = comparisionValues.Captures(expressionNo).Value
            Try
              Dim columnNameSign As String = columnNameSigns.Captures(expressionNo).Value
              Select Case columnNameSign
                Case "["
                  ' Removes escaping inside bracketed names: \] becomes ] and \\ becomes \.
                  columnName = New Regex("(\\\\|\\\])", RegexOptions.Singleline).Replace(columnName, Function(currentMatch As Match) currentMatch.Value.Substring(1))
              End Select
              If newRow.Table.Columns.Contains(columnName) Then
                Dim col As DataColumn = newRow.Table.Columns(columnName)
                Dim target As DataRow = newRow
                ' Computed columns cannot be written. A computed column named ¤FINOBER_<table> is
                ' redirected to the VALUEDB column of that table's child row, looked up in the
                ' dictionary from CreateFINoBerChildRows. Any other computed column is skipped.
                If col.Expression <> "" Then
                  col = Nothing
                  If columnName.StartsWith("¤FINOBER_", True, Nothing) Then
                    Dim fiChildRow As DataRow = Nothing
                    columnName = columnName.Substring("¤FINOBER_".Length)
                    If fiNoBerChildRows.TryGetValue(columnName, fiChildRow) Then
                      target = fiChildRow
                      col = target.Table.Columns("VALUEDB")
                    End If
                  End If
                End If
                ' The first true case wins, so the order matters. Is Null gives DBNull. A quoted
                ' text loses its outer quotes. #…# is parsed as a date, first invariant and then
                ' current culture. Boolean and Integer columns parse their type, and every other
                ' column tries Double. A failed parse leaves the text as it is. For example,
                ' STATUS = 3 on an Integer column writes 3.
                Select Case True
                  Case col Is Nothing
                    comparisionValue = ""
                  Case String.Compare(comparisionOperator, "Is", True) = 0
                    comparisionValue = DBNull.Value
                  Case CStr(comparisionValue) = ""
                    If col.AllowDBNull Then
                      comparisionValue = DBNull.Value
                    ElseIf col.DataType Is GetType(String) Then
                      comparisionValue = ""
                    Else
                      Dim arr As Array = Array.CreateInstance(col.DataType, 1)
                      comparisionValue = arr.GetValue(0)
                    End If
                  Case CStr(comparisionValue).StartsWith("'")
                    comparisionValue = CStr(comparisionValue).Substring(1, CStr(comparisionValue).Length - 2)
                  Case CStr(comparisionValue).StartsWith("#")
                    Dim dateText As String = CStr(comparisionValue).Trim("#"c)
                    Dim dt As DateTime
                    If DateTime.TryParse(dateText, DateTimeFormatInfo.InvariantInfo, DateTimeStyles.None, dt) Then
                      comparisionValue = dt
                    ElseIf DateTime.TryParse(dateText, DateTimeFormatInfo.CurrentInfo, DateTimeStyles.None, dt) Then
                      comparisionValue = dt
                    End If
                  Case col.DataType Is GetType(Boolean)
                    Dim b As Boolean
                    If Boolean.TryParse(CStr(comparisionValue), b) Then
                      comparisionValue = b
                    End If
                  Case col.DataType Is GetType(Integer)
                    Dim i As Integer
                    If Integer.TryParse(CStr(comparisionValue), NumberStyles.Any, NumberFormatInfo.InvariantInfo, i) Then
                      comparisionValue = i
                    ElseIf Integer.TryParse(CStr(comparisionValue), NumberStyles.Any, NumberFormatInfo.CurrentInfo, i) Then
                      comparisionValue = i
                    End If
                  Case Else
                    Dim d As Double
                    If Double.TryParse(CStr(comparisionValue), NumberStyles.Any, NumberFormatInfo.InvariantInfo, d) Then
                      comparisionValue = d
                    ElseIf Double.TryParse(CStr(comparisionValue), NumberStyles.Any, NumberFormatInfo.CurrentInfo, d) Then
                      comparisionValue = d
                    End If
                End Select

                ' Removes * and % wildcards, and bracketed [*], [%], [[ and [] become the literal
                ' character. For example, 'Ab*' writes "Ab" and '50[%]' writes "50%".
                If String.Compare(comparisionOperator, "Like", True) = 0 Then
                  comparisionValue = New Regex("(\[[\[\]\*%]\]|[\*%])", RegexOptions.Singleline).Replace(CStr(comparisionValue), Function(currentMatch As Match) If(currentMatch.Value.Length = 3, currentMatch.Value.Substring(1, 1), Nothing))
                End If

                ' Conversion or assignment errors are swallowed for this term only; the remaining
                ' terms are still applied.
                If col IsNot Nothing Then target(col) = comparisionValue
              End If
            Catch
            End Try
          Next
        End If
      End If
    End Sub

    ''' <summary>
    ''' Without filters or parent indexes, the shared view with the manager's current state is
    ''' returned. Otherwise the filters and indexes are set on a duplicate of the metadata, so the
    ''' manager's own CurrentRowFilter and CurrentIndex stay as they were.
    ''' </summary>
    Private Function GetDataView(tableName As String, rowFilters As Dictionary(Of String, String), parentRowIndexes As Dictionary(Of String, Integer), direction As Common.enumDataDirection) As DataView
      Dim dv As DataView
      If (rowFilters Is Nothing OrElse rowFilters.Count = 0) AndAlso (parentRowIndexes Is Nothing OrElse parentRowIndexes.Count = 0) Then
        dv = DataView(tableName)
      Else
        Dim md As MetaDataSet = _metadata.Duplicate()
        If rowFilters IsNot Nothing Then
          For Each filter As KeyValuePair(Of String, String) In rowFilters
            Dim mdr As MetaDataSet.MetaDataRow = md.MetaData.Row(filter.Key)
            If mdr IsNot Nothing Then mdr.CurrentRowFilter = filter.Value
          Next
        End If
        If parentRowIndexes IsNot Nothing Then
          For Each index In parentRowIndexes
            Dim mdr As MetaDataSet.MetaDataRow = md.MetaData.Row(index.Key)
            If mdr IsNot Nothing Then mdr.CurrentIndex = index.Value
          Next
        End If
        Dim md1 As MetaDataSet.MetaDataRow = md.MetaData.Row(tableName)
        dv = If(md1 Is Nothing, Nothing, md1.DataView)
      End If
      ' On writes, an empty FINoBer view gets one row with a new PKEY, so the setter finds row 0
      ' to write into.
      If dv IsNot Nothing AndAlso TableKind(dv) = enumTableKind.FINoBerTable AndAlso dv.Count = 0 AndAlso direction = Common.enumDataDirection.write Then
        With dv.AddNew()
          .Item("PKEY") = Guid.NewGuid().ToString("N")
          .EndEdit()
        End With

      End If
      Return dv
    End Function

    ''' <summary>
    ''' Read failures are returned as the Exception object instead of being thrown, and write
    ''' failures are swallowed. A returned Exception can also come from the Value getter's access
    ''' check.
    ''' </summary>
    Default Public Property TryValue(tableName As String, columnName As String, Optional insteadOfDbNull As Object = Nothing, Optional format As String = Nothing, Optional rowFilters As Dictionary(Of String, String) = Nothing, Optional parentRowIndexes As Dictionary(Of String, Integer) = Nothing) As Object
      Get
        Try
          Return Me.Value(tableName, columnName, insteadOfDbNull, format, rowFilters, parentRowIndexes)
        Catch ex As Exception
          Return ex
        End Try
      End Get
      Set(newValue As Object)
        Try
          Me.Value(tableName, columnName, insteadOfDbNull, format, rowFilters, parentRowIndexes) = newValue
        Catch
        End Try
      End Set
    End Property

    Default Public Property TryValue(tableName As String, rowIndex As Integer, columnName As String, Optional insteadOfDbNull As Object = Nothing, Optional format As String = Nothing, Optional rowFilters As Dictionary(Of String, String) = Nothing, Optional parentRowIndexes As Dictionary(Of String, Integer) = Nothing) As Object
      Get
        Try
          Return Me.Value(tableName, rowIndex, columnName, insteadOfDbNull, format, rowFilters, parentRowIndexes)
        Catch ex As Exception
          Return ex
        End Try
      End Get
      Set(newValue As Object)
        Try
          Me.Value(tableName, rowIndex, columnName, insteadOfDbNull, format, rowFilters, parentRowIndexes) = newValue
        Catch
        End Try
      End Set
    End Property

    Default Public Property TryValue(tableName As String, rowIndex As Integer, columnName As String, culture As String, Optional insteadOfDbNull As Object = Nothing, Optional format As String = Nothing, Optional rowFilters As Dictionary(Of String, String) = Nothing, Optional parentRowIndexes As Dictionary(Of String, Integer) = Nothing) As Object
      Get
        Try
          Return Me.Value(tableName, rowIndex, columnName, culture, insteadOfDbNull, format, rowFilters, parentRowIndexes)
        Catch ex As Exception
          Return ex
        End Try
      End Get
      Set(newValue As Object)
        Try
          Me.Value(tableName, rowIndex, columnName, culture, insteadOfDbNull, format, rowFilters, parentRowIndexes) = newValue
        Catch
        End Try
      End Set
    End Property

    ''' <summary>
    ''' A column of the current row of the data context's main table.
    ''' </summary>
    Public Property Value(columnName As String) As Object
      Get
        Return Me.Value(_metadata.Data.MainTableName, columnName)
      End Get
      Set(newValue As Object)
        Me.Value(_metadata.Data.MainTableName, columnName) = newValue
      End Set
    End Property

    ''' <summary>
    ''' With filters or parent indexes, the row index is 0, because the view is freshly built from
    ''' duplicated metadata. Without them, the table's current row is used.
    ''' </summary>
    Public Property Value(tableName As String, columnName As String, Optional insteadOfDbNull As Object = Nothing, Optional format As String = Nothing, Optional rowFilters As Dictionary(Of String, String) = Nothing, Optional parentRowIndexes As Dictionary(Of String, Integer) = Nothing) As Object
      Get
        Return Me.Value(tableName, If(rowFilters IsNot Nothing AndAlso rowFilters.Count <> 0 OrElse parentRowIndexes IsNot Nothing AndAlso parentRowIndexes.Count <> 0, 0, _metadata.MetaData.Row(tableName).CurrentIndex), columnName, insteadOfDbNull, format, rowFilters, parentRowIndexes)
      End Get
      Set(newValue As Object)
        Me.Value(tableName, If(rowFilters IsNot Nothing AndAlso rowFilters.Count <> 0 OrElse parentRowIndexes IsNot Nothing AndAlso parentRowIndexes.Count <> 0, 0, _metadata.MetaData.Row(tableName).CurrentIndex), columnName, insteadOfDbNull, format, rowFilters, parentRowIndexes) = newValue
      End Set
    End Property

    ''' <summary>
    ''' An empty culture makes GetColumn return the base column unchanged.
    ''' </summary>
    Public Property Value(tableName As String, rowIndex As Integer, columnName As String, Optional insteadOfDbNull As Object = Nothing, Optional format As String = Nothing, Optional rowFilters As Dictionary(Of String, String) = Nothing, Optional parentRowIndexes As Dictionary(Of String, Integer) = Nothing) As Object
      Get
        Return Me.Value(tableName, rowIndex, columnName, "", insteadOfDbNull, format, rowFilters, parentRowIndexes)
      End Get
      Set(newValue As Object)
        Me.Value(tableName, rowIndex, columnName, "", insteadOfDbNull, format, rowFilters, parentRowIndexes) = newValue
      End Set
    End Property

    Public Property Value(tableName As String, rowIndex As Integer, columnName As String, culture As String, Optional insteadOfDbNull As Object = Nothing, Optional format As String = Nothing, Optional rowFilters As Dictionary(Of String, String) = Nothing, Optional parentRowIndexes As Dictionary(Of String, Integer) = Nothing) As Object
      Get
        ' A null table name, negative row index or empty column name gives no view, so the getter
        ' returns insteadOfDbNull.
        Dim dv As DataView = If(tableName IsNot Nothing AndAlso rowIndex >= 0 AndAlso columnName <> "", GetDataView(tableName, rowFilters, parentRowIndexes, Common.enumDataDirection.read), Nothing)
        If dv Is Nothing OrElse rowIndex >= dv.Count Then
          Return insteadOfDbNull
        ElseIf AccessDenied(dv, rowIndex, columnName, enumConstraints.MELRIDOR_READ) Then
          ' Access denial is reported by returning an Exception instance, not by throwing.
          Return New Exception(Messages_AccessDenied())
        Else
          Dim res As Object = Lib04.Common.CommonFunctions.CommonFunctions.NVL(dv(rowIndex), GetColumn(dv, columnName, Common.enumDataDirection.read, culture), insteadOfDbNull)
          ' format is a composite format string with the value as argument 0, such as "{0:N2}".
          ' With a culture it is applied through a CultureInfo built from ExpandCulture(culture),
          ' otherwise through the current culture.
          If format <> "" Then
            If culture <> "" Then
              res = String.Format(New CultureInfo(ExpandCulture(culture)), format, res)
            Else
              res = String.Format(format, res)
            End If
          End If
          Return res
        End If
      End Get
      Set(newValue As Object)
        ' The write direction can add a culture column in GetColumn or a FINoBer row in
        ' GetDataView. A missing table, row or column, or denied write access, makes the setter do
        ' nothing, without an error.
        Dim dv As DataView = If(tableName IsNot Nothing AndAlso rowIndex >= 0 AndAlso columnName <> "", GetDataView(tableName, rowFilters, parentRowIndexes, Common.enumDataDirection.write), Nothing)
        Dim col As DataColumn = If(dv IsNot Nothing AndAlso rowIndex < dv.Count, GetColumn(dv, columnName, Common.enumDataDirection.write, culture), Nothing)
        If col IsNot Nothing AndAlso Not AccessDenied(dv, rowIndex, columnName, enumConstraints.MELRIDOR_WRITE) Then dv(rowIndex).Row(col) = InversNVL(newValue, insteadOfDbNull, col)
      End Set
    End Property

    Public ReadOnly Property Activity As Activity
      Get
        Return If(_dataContext Is Nothing, Nothing, _dataContext.Activity)
      End Get
    End Property

    Public ReadOnly Property Collection As DataContextManagerCollection
      Get
        Return If(_dataContext Is Nothing, Nothing, _dataContext.Collection)
      End Get
    End Property

    ''' <summary>
    ''' Returns -1 when the table has no view, as distinct from an empty view, which returns 0.
    ''' </summary>
    Public ReadOnly Property Count(tableName As String) As Integer
      Get
        Dim dv As DataView = _metadata.MetaData.Row(tableName).DataView
        Return If(dv Is Nothing, -1, dv.Count)
      End Get
    End Property

    ''' <summary>
    ''' The same index that Value uses for its default row and that NewRecord moves to a newly
    ''' created row.
    ''' </summary>
    Public Property CurrentIndex(tableName As String) As Integer
      Get
        Return _metadata.MetaData.Row(tableName).CurrentIndex
      End Get
      Set(value As Integer)
        _metadata.MetaData.Row(tableName).CurrentIndex = value
      End Set
    End Property

    Public Property CurrentRowFilter(tableName As String) As String
      Get
        Return _metadata.MetaData.Row(tableName).CurrentRowFilter
      End Get
      Set(value As String)
        _metadata.MetaData.Row(tableName).CurrentRowFilter = value
      End Set
    End Property

    Public ReadOnly Property EvaluatedRowFilter(tableName As String) As String
      Get
        Return _metadata.MetaData.Row(tableName).EvaluatedRowFilter
      End Get
    End Property

    Public Property CurrentSort(tableName As String) As String
      Get
        Return _metadata.MetaData.Row(tableName).CurrentSort
      End Get
      Set(value As String)
        _metadata.MetaData.Row(tableName).CurrentSort = value
      End Set
    End Property

    ' überkommt nur noch aus Gründen der Kompatibilität
    Public ReadOnly Property Content As DataSet
      Get
        Return _metadata.Data.Content
      End Get
    End Property

    Public ReadOnly Property DataContext As DataContextManager
      Get
        Return _dataContext
      End Get
    End Property

    Private ReadOnly Property DataView(tableName As String) As DataView
      Get
        Return _metadata.MetaData.Row(tableName).DataView
      End Get
    End Property

    Public ReadOnly Property Firm As String
      Get
        Return _metadata.Data.Firm
      End Get
    End Property

    Public ReadOnly Property PKey As String
      Get
        Return _metadata.Data.PKey
      End Get
    End Property

    Public ReadOnly Property MainTablePKey As String
      Get
        Return _metadata.Data.MainTablePKey
      End Get
    End Property

    ''' <summary>
    ''' Forwards the metadata's event with this manager as sender.
    ''' </summary>
    Private Sub _metadata_MainTablePKeyChanged(sender As Object, e As System.EventArgs) Handles _metadata.MainTablePKeyChanged
      RaiseEvent MainTablePKeyChanged(Me, e)
    End Sub
    Public Event MainTablePKeyChanged As EventHandler

    Public Sub CommitMainTablePKey()
      _metadata.Data.CommitMainTablePKey()
    End Sub

    Public Sub RollbackMainTablePKey()
      _metadata.Data.RollbackMainTablePKey()
    End Sub

    Public ReadOnly Property UId As String
      Get
        Return _uid
      End Get
    End Property

    ''' <summary>
    ''' Table names in the order of the metadata rows.
    ''' </summary>
    Public ReadOnly Property MetaDataTableNames As List(Of String)
      Get
        Return (From row In _metadata.MetaData Select row.TableName).ToList
      End Get
    End Property

    ''' <summary>
    ''' Only affects the next GetObjectData call; the flag is serialized along with it.
    ''' </summary>
    Public WriteOnly Property IncludeUnchangedData As Boolean
      Set(value As Boolean)
        _includeUnchangedData = value
      End Set
    End Property

    ''' <summary>
    ''' Only String, MELRIDOR20Lib_enumValue1, DateTime and Single are converted; any other T gives an
    ''' empty list. The list stays empty when the table or column name is empty or the table is
    ''' missing.
    ''' </summary>
    Public Function GetListFromSubTable(Of T)(iTableName As String, iColumnName As String) As List(Of T)
      Dim retList As New List(Of T)
      Dim columnType As Type = GetType(T)
      If _DataSet IsNot Nothing Then
        Dim tb As DataTable = If(String.IsNullOrEmpty(iTableName) OrElse String.IsNullOrEmpty(iColumnName), Nothing, _DataSet.Tables(iTableName))
        If tb IsNot Nothing Then
          For i As Integer = 0 To tb.Rows.Count - 1
            ' Each row is read by position, with Nothing passed to NVL as the fallback for the
            ' cell.
            Dim cellValue As Object = Lib04.Common.CommonFunctions.CommonFunctions.NVL(tb.AsEnumerable().ElementAtOrDefault(i), iColumnName, Nothing)
            If columnType Is GetType(String) Then
              Dim s As String = String.Empty
              s = TryCast(cellValue, String)
              ' TryCast gives Nothing for non-string cells, so those cells, and missing ones, are
              ' added as String.Empty.
              retList.Add(CType(Convert.ChangeType(If(s = DirectCast(Nothing, String), String.Empty, s), columnType), T))
            ElseIf columnType Is GetType(MELRIDOR20Lib_enumValue1) Then
              retList.Add(CType(Convert.ChangeType(ConvertToThreeStateEnum(cellValue), columnType), T))
            ElseIf columnType Is GetType(DateTime) Then
              retList.Add(CType(Convert.ChangeType(Convert2Date(cellValue), columnType), T))
            ElseIf columnType Is GetType(Single) Then
              Dim f As Single
              ' CStr(Nothing) is "", which fails to parse, so missing or unparsable cells become
              ' 0. Parsing uses the current culture.
              If Not [Single].TryParse(CStr(cellValue), f) Then
                f = 0
              End If
              retList.Add(CType(Convert.ChangeType(f, columnType), T))
            End If
          Next
        End If
      End If
      Return retList
    End Function

    ''' <summary>
    ''' Nothing gives ijUndefined. Convert.ToBoolean maps True or False text and numbers to checked
    ''' or unchecked, for example 0 to ijUnChecked and "True" to ijChecked. Text such as "abc" and
    ''' DBNull.Value throw, which also ends in ijUndefined.
    ''' </summary>
    Private Function ConvertToThreeStateEnum(iValue As Object) As MELRIDOR20Lib_enumValue1
      If iValue Is Nothing Then Return MELRIDOR20Lib_enumValue1.ijUndefined

      Try
        Dim b As Boolean = Convert.ToBoolean(iValue)
        If b = False Then
          Return MELRIDOR20Lib_enumValue1.ijUnChecked
        ElseIf b = True Then
          Return MELRIDOR20Lib_enumValue1.ijChecked
        End If
      Catch ex As Exception
        Return MELRIDOR20Lib_enumValue1.ijUndefined
      End Try
      Return MELRIDOR20Lib_enumValue1.ijUndefined
    End Function


    ''' <summary>
    ''' Without a reference key list, each REFPKEY is set to MainTablePKey.
    ''' </summary>
    Public Function SetSubTable(iListOfColumnValuesItems As List(Of KeyValuePair(Of String, IEnumerable)), iTableName As String) As List(Of String)
      Return SetSubTable(iListOfColumnValuesItems, iTableName, Nothing)
    End Function

    ''' <summary>
    ''' The first pair's key names the driving column, and the number of its values sets the row
    ''' count. Row n is reused when it exists and appended otherwise. IDX gets n, an empty PKEY gets
    ''' a GUID, and REFPKEY gets iRefPKeyList(n) or MainTablePKey. Further pairs fill their columns
    ''' by position. Rows beyond the count are deleted. For example, 3 values on a 5-row table
    ''' update rows 0–2 and delete rows 4 and 3. The returned list holds the PKEYs in row order and
    ''' is empty when the table has no PKEY column.
    ''' </summary>
    Public Function SetSubTable(iListOfColumnValuesItems As List(Of KeyValuePair(Of String, IEnumerable)), iTableName As String, iRefPKeyList As List(Of String)) As List(Of String)
      Dim retList As New List(Of String)
      If _DataSet IsNot Nothing AndAlso iListOfColumnValuesItems IsNot Nothing Then
        Dim specialColumnName As String = If(iListOfColumnValuesItems.Count > 0, iListOfColumnValuesItems.First().Key, String.Empty)
        Dim specColValues As IEnumerable = If(iListOfColumnValuesItems.Count > 0, iListOfColumnValuesItems.First().Value, Nothing)
        Dim tb As DataTable = Nothing
        If Not String.IsNullOrEmpty(iTableName) AndAlso _DataSet.Tables.Contains(iTableName) AndAlso Not String.IsNullOrEmpty(specialColumnName) AndAlso specColValues IsNot Nothing Then
          tb = _DataSet.Tables(iTableName)
        Else
          tb = Nothing
        End If
        If tb IsNot Nothing Then
          Dim idx As Integer = 0
          For Each v In specColValues
            ' Rows are visited in order, so idx equals Rows.Count exactly when the existing rows
            ' are used up and a new row must be appended.
            Dim row As DataRow = If(tb.Rows.Count = idx, tb.NewRow(), tb.Rows(idx))
            If tb.Columns.Contains("IDX") Then
              row("IDX") = idx
            End If
            If tb.Columns.Contains("PKEY") Then
              ' An existing PKEY is kept, so reused rows keep their identity and their key appears
              ' in the returned list.
              Dim rowPKey As String = ObroFen.Common.CommonFunctions.NVL(Of String)(row, "PKEY", "", DataRowVersion.Default)
              If String.IsNullOrEmpty(rowPKey) Then
                rowPKey = Guid.NewGuid().ToString("N")
                row("PKEY") = rowPKey
              End If
              retList.Add(rowPKey)
            End If
            If tb.Columns.Contains("REFPKEY") Then
              Dim RefPKey As String = MainTablePKey
              If iRefPKeyList IsNot Nothing AndAlso iRefPKeyList.Count > idx Then
                RefPKey = iRefPKeyList(idx)
              End If
              row("REFPKEY") = RefPKey
            End If
            ' When the first key is IDX, PKEY or REFPKEY, its values only set the row count, and
            ' those columns keep the values set above.
            If Not New String() {"IDX", "PKEY", "REFPKEY"}.Contains(specialColumnName, StringComparer.OrdinalIgnoreCase) Then
              If tb.Columns.Contains(specialColumnName) Then
                row(specialColumnName) = If(v, DBNull.Value)
              End If
            End If

            For j As Integer = 1 To iListOfColumnValuesItems.Count - 1
              Dim columnName As String = iListOfColumnValuesItems(j).Key
              Dim columnValues As IEnumerable = iListOfColumnValuesItems(j).Value
              If tb.Columns.Contains(columnName) Then
                ' A shorter value list leaves later rows with DBNull in that column, because
                ' ElementAtOrDefault returns Nothing past the end.
                Dim tempVal As Object = columnValues.Cast(Of Object)().ElementAtOrDefault(idx)
                row(columnName) = If(tempVal Is Nothing, DBNull.Value, tempVal)
              End If
            Next
            ' A new row is added only after all its columns are filled; rows that are already in
            ' the table are left in place.
            If row.RowState = DataRowState.Detached Then tb.Rows.Add(row)
            idx += 1
          Next
          ' Deletes from the end so the remaining indexes stay valid. Added rows disappear at
          ' once, and other rows stay in the table marked Deleted until changes are accepted.
          For i As Integer = tb.Rows.Count - 1 To idx Step -1
            tb.Rows(i).Delete()
          Next
        End If
      End If
      Return retList
    End Function


#End Region

  End Class

End Namespace
