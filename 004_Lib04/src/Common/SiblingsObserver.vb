' Keeps helper columns of a DataTable filled from sibling rows. Each watched column of a row may
' hold a reference of the form {P:name}. The matching helper column then receives the
' observed-column value of the first row whose selected-by column equals that name, limited to
' rows with the same REFPKEY when that column exists; when nothing matches, it receives the
' watched text itself. Observe adds missing helper columns, creates one SiblingsObserver per
' existing row, and creates an AddRowObserver that adds one for each later row. Each observer
' keeps one filtered DataView per watched column, recomputes when a view's list or its own watched
' column changes, and releases its views once its row is detached.
Namespace Common
Public Class SiblingsObserver
  ''' <summary>
  ''' Stays alive only through its handler on the table's RowChanged event; no field holds it.
  ''' </summary>
  Private Class AddRowObserver
    Private _autoValueColumns As Dictionary(Of String, String)
    Private WithEvents _dt As DataTable
    Private _selectedByColumn As String
    Private _observedColumn As String
    Public Sub New(ByVal dt As DataTable, ByVal selectedByColumn As String, ByVal observedColumn As String, ByVal autoValueColumns As Dictionary(Of String, String))
      _dt = dt
      _selectedByColumn = selectedByColumn
      _observedColumn = observedColumn
      _autoValueColumns = autoValueColumns
    End Sub
    Private Sub _dt_RowChanged(ByVal sender As Object, ByVal e As System.Data.DataRowChangeEventArgs) Handles _dt.RowChanged
      If e.Action = DataRowAction.Add Then
        ' The new observer is not stored anywhere, because its own table event handlers keep it
        ' reachable.
        Dim so As New SiblingsObserver(e.Row, _selectedByColumn, _observedColumn, _autoValueColumns)
      End If
    End Sub
  End Class
  ''' <summary>
  ''' Pairs one watched column name with the DataView of the siblings it refers to. Any list change
  ''' in that view becomes a RefreshAuxiliaryValue event, so the owning observer can recompute.
  ''' </summary>
  Private Class DVHelper
    Private _columnName As String
    Public Sub New(ByVal columnName As String)
      _columnName = columnName
    End Sub
    Public ReadOnly Property ColumnName() As String
      Get
        Return _columnName
      End Get
    End Property
    Private WithEvents _dataView As DataView
    Public Property DataView() As DataView
      Get
        Return _dataView
      End Get
      Set(ByVal value As DataView)
        ' Because the field is WithEvents, assigning a new view moves the ListChanged handler to
        ' it, and assigning Nothing unhooks it.
        _dataView = value
      End Set
    End Property
    Private Sub _dataView_ListChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ListChangedEventArgs) Handles _dataView.ListChanged
      RaiseEvent RefreshAuxiliaryValue(Me, New System.EventArgs())
    End Sub
    Public Event RefreshAuxiliaryValue As System.EventHandler
  End Class
  Private _autoValueColumns As Dictionary(Of String, String)
  ''' <summary>
  ''' Set when the row is deleted. While it is True, helper columns are not rewritten, and the row's
  ''' next RowChanged rebuilds the views.
  ''' </summary>
  Private _broken As Boolean
  Private _dvHelpers As Dictionary(Of String, DVHelper)
  Private WithEvents _dt As DataTable
  Private _observedColumn As String
  Private _row As DataRow
  Private _selectedByColumn As String
  ''' <summary>
  ''' Matches a reference such as {P: Width } and captures Width as Property. The name stops at
  ''' whitespace or a closing brace, and surrounding text is allowed because the pattern is not
  ''' anchored.
  ''' </summary>
  Private Shared _regEx As New System.Text.RegularExpressions.Regex("\s*\{P\s*\:\s*(?<Property>[^\s\}]+)\s*\}", System.Text.RegularExpressions.RegexOptions.Singleline)
  Public Overloads Shared Sub Observe(ByVal dt As DataTable, ByVal selectedByColumn As String, ByVal observedColumn As String, ByVal ParamArray autoValueColumns() As String)
    ' Default helper column names are the ¤ sign followed by a new GUID in 32-digit form, giving
    ' each watched column a distinct name.
    Observe(dt, selectedByColumn, observedColumn, Function(x) "¤" & System.Guid.NewGuid.ToString("N"), autoValueColumns)
  End Sub
  Public Overloads Shared Sub Observe(ByVal dt As DataTable, ByVal selectedByColumn As String, ByVal observedColumn As String, ByVal getAuxiliaryColumnName As Func(Of String, String), ByVal ParamArray autoValueColumns() As String)
    If autoValueColumns IsNot Nothing AndAlso autoValueColumns.Length > 0 Then
      ' Maps each watched column to its helper column name, and ToDictionary throws on a repeated
      ' watched column name. An empty or missing list does nothing.
      Observe(dt, selectedByColumn, observedColumn, autoValueColumns.ToDictionary(Function(x) x, Function(y) getAuxiliaryColumnName(y)))
    End If
  End Sub
  Public Overloads Shared Sub Observe(ByVal dt As DataTable, ByVal selectedByColumn As String, ByVal observedColumn As String, ByVal autoValueColumns As Dictionary(Of String, String))
    ' A missing table or column, or an empty map, makes the call a silent no-op.
    If dt Is Nothing OrElse selectedByColumn = "" OrElse dt.Columns(selectedByColumn) Is Nothing OrElse observedColumn = "" OrElse _
     dt.Columns(observedColumn) Is Nothing OrElse autoValueColumns Is Nothing OrElse autoValueColumns.Count = 0 Then Return
    For Each kvp As KeyValuePair(Of String, String) In autoValueColumns
      ' Helper columns are created only when absent, so a second Observe with the same names
      ' reuses them.
      If dt.Columns(kvp.Value) Is Nothing Then dt.Columns.Add(kvp.Value)
    Next
    ' Created before the loop, so rows added afterwards are observed as well.
    Dim AddRowObserver As New AddRowObserver(dt, selectedByColumn, observedColumn, autoValueColumns)
    For Each row As DataRow In dt.Rows
      Dim so As New SiblingsObserver(row, selectedByColumn, observedColumn, autoValueColumns)
    Next
  End Sub
  Private Sub New(ByVal row As DataRow, ByVal selectedByColumn As String, ByVal observedColumn As String, ByVal autoValueColumns As Dictionary(Of String, String))
    _row = row
    _selectedByColumn = selectedByColumn
    _observedColumn = observedColumn
    _autoValueColumns = autoValueColumns
    _dvHelpers = New Dictionary(Of String, DVHelper)
    For Each kvp As KeyValuePair(Of String, String) In autoValueColumns
      Dim dv As New DVHelper(kvp.Key)
      AddHandler dv.RefreshAuxiliaryValue, AddressOf _dvHelper_RefreshAuxiliaryValue
      _dvHelpers.Add(kvp.Key, dv)
    Next
    ' Helpers are registered before InitClass runs, because InitClass looks them up by watched
    ' column name.
    If row IsNot Nothing Then InitClass()
  End Sub
  Private Sub _dvHelper_RefreshAuxiliaryValue(ByVal sender As Object, ByVal e As System.EventArgs)
    RefreshAuxiliaryValue(sender)
  End Sub
  Private Sub RefreshAuxiliaryValue(ByVal helper As DVHelper)
    If Not _broken Then
      Dim auxColName As String = _autoValueColumns(helper.ColumnName)
      ' Example: if the first matching sibling's observed value is Red, the helper column becomes
      ' Red. If no sibling matches or that read comes out empty, the row's own watched text is
      ' used instead.
      Dim newAuxiliaryValue As String = If(helper.DataView Is Nothing OrElse helper.DataView.Count = 0, Nothing, CommonFunctions.NVL(helper.DataView(0), _observedColumn, Nothing))
      If newAuxiliaryValue = "" Then newAuxiliaryValue = CommonFunctions.NVL(_row, helper.ColumnName, Nothing)
      ' The row is written only when the value differs, which avoids a redundant write and the
      ' change events it would raise.
      If newAuxiliaryValue <> CommonFunctions.NVL(_row, auxColName, Nothing) Then _row(auxColName) = newAuxiliaryValue
    End If
  End Sub
  Private Function CreateFilterExpression(ByVal fieldName As String, ByVal value As String) As String
    ' Single quotes are doubled for DataView filter syntax, so the value O'Neil gives Name =
    ' 'O''Neil'. An empty or Nothing value gives Name = ''.
    Return fieldName & " = '" & If(value = "", "", value.Replace("'", "''")) & "'"
  End Function
  Private Sub InitClass(ByVal ParamArray columnNames() As String)
    _broken = False
    _dt = _row.Table
    ' With no column names, every watched column is rebuilt. ColumnChanged passes a single name so
    ' that only that column is rebuilt.
    If columnNames Is Nothing OrElse columnNames.Length = 0 Then
      columnNames = _autoValueColumns.Select(Function(kvp) kvp.Key).ToArray()
    End If
    For Each colName In columnNames
      Dim dv = _dvHelpers(colName)
      Dim property_key_string As String = CommonFunctions.NVL(_row, colName, Nothing)
      Dim m As System.Text.RegularExpressions.Match = If(property_key_string = "", Nothing, _regEx.Match(property_key_string))
      If m IsNot Nothing AndAlso m.Success Then
        ' Example: with a REFPKEY column and the reference {P:Width}, the filter reads REFPKEY =
        ' 'k' And Sel = 'Width'. Here k is read from this row's REFPKEY and Sel is the selected-by
        ' column.
        Dim filterExpression As String = If(_dt.Columns("REFPKEY") IsNot Nothing, CreateFilterExpression("REFPKEY", CommonFunctions.NVL(_row, "REFPKEY", Nothing)) & " And ", Nothing) & CreateFilterExpression(_selectedByColumn, m.Groups.Item("Property").Value)
        dv.DataView = New DataView(_dt, filterExpression, Nothing, DataViewRowState.CurrentRows)
      Else
        ' Text that is not a reference clears the view, so the refresh below falls back to the
        ' row's own watched value.
        dv.DataView = Nothing
      End If
      RefreshAuxiliaryValue(dv)
    Next
  End Sub
  Private Sub _dt_ColumnChanged(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) Handles _dt.ColumnChanged
    ' Only edits to this row's watched columns rebuild views. Edits to sibling rows reach this
    ' observer through the DataView ListChanged path instead.
    If e.Row Is _row Then If _autoValueColumns.ContainsKey(e.Column.ColumnName) Then InitClass(e.Column.ColumnName)
  End Sub
  Private Sub _dt_RowChanged(ByVal sender As Object, ByVal e As System.Data.DataRowChangeEventArgs) Handles _dt.RowChanged
    ' A detached row releases its views. A row left broken by a delete that changes again, for
    ' example through a rollback, is rebuilt.
    If e.Row Is _row AndAlso _row.RowState = DataRowState.Detached Then
      Release()
    ElseIf e.Row Is _row AndAlso _broken Then
      InitClass()
    End If
  End Sub
  Private Sub _dt_RowDeleted(ByVal sender As Object, ByVal e As System.Data.DataRowChangeEventArgs) Handles _dt.RowDeleted
    If e.Row Is _row Then
      ' The row is marked broken first, so list changes caused by the delete do not write to the
      ' deleted row.
      _broken = True
      If _row.RowState = DataRowState.Detached Then Release()
    End If
  End Sub
  Private Sub Release()
    For Each helper As DVHelper In _dvHelpers.Values
      If helper.DataView IsNot Nothing Then helper.DataView.Dispose()
      helper.DataView = Nothing
    Next
    ' Clearing the WithEvents field removes this observer's table handlers, so the table no longer
    ' holds references into it.
    _dt = Nothing
  End Sub
End Class
End Namespace
