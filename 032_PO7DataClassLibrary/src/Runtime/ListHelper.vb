' Attaches list metadata to WPF elements and supplies the table, column and row types behind an
' editable list. ModelTable owns the rows, the quick-view filters and the colour rules;
' ModelColumn turns colour definitions into row filter expressions; ModelRow tracks transactions,
' server conflicts and save state. An edit on a modified row flows from ModelRow.OnPropertyChanged
' into CellValueChanged, which calls CreateTransactionId to raise BeginTransaction on the main
' row's table so a subscriber can supply a transaction id; if none is supplied, the edit is rolled
' back. Colour rules are stored per column and emphasis in ModelTable.ColumnsNotifiedByExpressions
' and read back by CellAppearance, which posts its results to the dispatcher of a registered cell
' editor. Rows commit only through ModelTable.AcceptChanges.
Imports System.ComponentModel
Imports System.Threading
Imports System.Windows
Imports System.Windows.Media
Imports PO7DataClassLibrary.Interfaces
Imports PO7DataClassLibrary.PS.LIST
Imports PO7DataClassLibrary.PS.QUVI
Imports PatConstants
Imports PatConstants.TableDefs
Imports ObroFen.Collections
Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Expressions

Namespace Runtime
Public Class ListHelper

  ''' <summary>
  ''' Attached Boolean, False by default, read and written through the two accessors below; like
  ''' every attached-property accessor in this class, both throw ArgumentNullException for a null
  ''' element.
  ''' </summary>
  Public Shared ReadOnly InstanceEnabledProperty As DependencyProperty = DependencyProperty.RegisterAttached("InstanceEnabled", GetType(Boolean), GetType(ListHelper), New FrameworkPropertyMetadata(False, AddressOf InstanceEnabledPropertyChanged))
  Public Shared Function GetInstanceEnabled(ByVal element As DependencyObject) As Boolean
    If element Is Nothing Then Throw New ArgumentNullException("element")
    Return CBool(element.GetValue(InstanceEnabledProperty))
  End Function

  Public Shared Sub SetInstanceEnabled(ByVal element As DependencyObject, ByVal value As Boolean)
    If element Is Nothing Then Throw New ArgumentNullException("element")
    element.SetValue(InstanceEnabledProperty, value)
  End Sub
  Private Shared Sub InstanceEnabledPropertyChanged(ByVal sender As DependencyObject, ByVal e As DependencyPropertyChangedEventArgs)
  End Sub
  ''' <summary>
  ''' Attached Boolean, False by default, stored on an element beside the ServerConflictProperty
  ''' value below.
  ''' </summary>
  Public Shared ReadOnly HasServerConflictProperty As DependencyProperty = DependencyProperty.RegisterAttached("HasServerConflict", GetType(Boolean), GetType(ListHelper), New PropertyMetadata(False))
  Public Shared Function GetHasServerConflict(ByVal element As DependencyObject) As Boolean
    If element Is Nothing Then Throw New ArgumentNullException("element")
    Return CBool(element.GetValue(HasServerConflictProperty))
  End Function

  Public Shared Sub SetHasServerConflict(ByVal element As DependencyObject, ByVal value As Boolean)
    If element Is Nothing Then Throw New ArgumentNullException("element")
    element.SetValue(HasServerConflictProperty, value)
  End Sub

  ''' <summary>
  ''' Attached ServerConflictElement, Nothing by default; the element carries the field name, server
  ''' value and user value as recorded by ModelRow.ServerConflictObject.
  ''' </summary>
  Public Shared ReadOnly ServerConflictProperty As DependencyProperty = DependencyProperty.RegisterAttached("ServerConflict", GetType(ModelRow.ServerConflictObject.ServerConflictElement), GetType(ListHelper), New PropertyMetadata(Nothing))
  Public Shared Function GetServerConflict(ByVal element As DependencyObject) As ModelRow.ServerConflictObject.ServerConflictElement
    If element Is Nothing Then Throw New ArgumentNullException("element")
    Return CType(element.GetValue(ServerConflictProperty), ModelRow.ServerConflictObject.ServerConflictElement)
  End Function

  Public Shared Sub SetServerConflict(ByVal element As DependencyObject, ByVal value As ModelRow.ServerConflictObject.ServerConflictElement)
    If element Is Nothing Then Throw New ArgumentNullException("element")
    element.SetValue(ServerConflictProperty, value)
  End Sub


  ''' <summary>
  ''' Looks for the owning table first on the list itself and then on its first item, so a plain
  ''' list of rows still yields their table. A null list gives Nothing, as does an empty list that
  ''' carries no table itself. The CType throws if TryGetModelTable returns a table of another kind.
  ''' </summary>
  Public Shared Function GetModelTable(ByVal list As IList) As ModelTable
    If list Is Nothing Then Return Nothing

    Dim mt As ModelTable = CType(CommonFunctions.TryGetModelTable(list), ModelTable)
    If mt Is Nothing Then
      Dim el = list.GetEnumerator
      If el.MoveNext Then
        mt = CType(CommonFunctions.TryGetModelTable(el.Current), ModelTable)
      End If
    End If
    Return mt
  End Function

  ''' <summary>
  ''' The column's ValueList extended property names an entry in its container's ValueLists. Nothing
  ''' is returned when the property is absent, when the container or its lists are missing, or when
  ''' the name is not found, because TryGetValue then leaves vlRows as Nothing.
  ''' </summary>
  Public Shared Function GetValueList(ByVal col As ModelColumn) As IEnumerable
    If col.ExtendedProperties.ContainsKey("ValueList") Then
      Dim vlName = CStr(col.ExtendedProperties("ValueList"))
      If col.Container IsNot Nothing AndAlso col.Container.ValueLists IsNot Nothing Then
        Dim vlRows As ObroFen.Data.Collections.ModelRowCollection = Nothing
        col.Container.ValueLists.TryGetValue(vlName, vlRows)
        Return vlRows
      End If
    End If
    Return Nothing
  End Function

  ''' <summary>
  ''' Attached Appearance; when it changes, the handler hands the cell editor to the new appearance
  ''' so that the appearance learns the editor's dispatcher.
  ''' </summary>
  Public Shared ReadOnly AppearanceProperty As DependencyProperty = DependencyProperty.RegisterAttached("Appearance", GetType(Appearance), GetType(ListHelper), New FrameworkPropertyMetadata(Nothing, AddressOf AppearancePropertyChangedHandler))

  Public Shared Function GetAppearance(ByVal element As DependencyObject) As Appearance
    If element Is Nothing Then Throw New ArgumentNullException("element")
    Return CType(element.GetValue(AppearanceProperty), Appearance)
  End Function

  Public Shared Sub SetAppearance(ByVal element As DependencyObject, ByVal value As Appearance)
    If element Is Nothing Then Throw New ArgumentNullException("element")
    element.SetValue(AppearanceProperty, value)
  End Sub

  ''' <summary>
  ''' Acts only when the element's runtime type is named LightweightCellEditor and the new value is
  ''' an Appearance; for a CellAppearance this also triggers an immediate UpdateAppearance. The old
  ''' value is not unregistered.
  ''' </summary>
  Private Shared Sub AppearancePropertyChangedHandler(sender As Object, e As DependencyPropertyChangedEventArgs)
    If sender.GetType().Name = "LightweightCellEditor" Then
      If TypeOf e.NewValue Is Appearance Then
        DirectCast(e.NewValue, Appearance).RegisterLightweightCellEditor(CType(sender, FrameworkElement))
      End If
    End If
  End Sub

  ''' <summary>
  ''' Attached String, Nothing by default, with no change callback.
  ''' </summary>
  Public Shared ReadOnly EditorIdProperty As DependencyProperty = DependencyProperty.RegisterAttached("EditorId", GetType(String), GetType(ListHelper), New PropertyMetadata(Nothing))

  Public Shared Function GetEditorId(ByVal element As DependencyObject) As String
    If element Is Nothing Then Throw New ArgumentNullException("element")
    Return CType(element.GetValue(EditorIdProperty), String)
  End Function

  Public Shared Sub SetEditorId(ByVal element As DependencyObject, ByVal value As String)
    If element Is Nothing Then Throw New ArgumentNullException("element")
    element.SetValue(EditorIdProperty, value)
  End Sub

  ''' <summary>
  ''' Attached Boolean, False by default.
  ''' </summary>
  Public Shared ReadOnly IsEditorVisibleProperty As DependencyProperty = DependencyProperty.RegisterAttached("IsEditorVisible", GetType(Boolean), GetType(ListHelper), New PropertyMetadata(False, AddressOf IsEditorVisiblePropertyChangedHandler))
  Public Shared Function GetIsEditorVisible(ByVal element As DependencyObject) As Boolean
    If element Is Nothing Then Throw New ArgumentNullException("element")
    Return CBool(element.GetValue(IsEditorVisibleProperty))
  End Function

  Public Shared Sub SetIsEditorVisible(ByVal element As DependencyObject, ByVal value As Boolean)
    If element Is Nothing Then Throw New ArgumentNullException("element")
    element.SetValue(IsEditorVisibleProperty, value)
  End Sub

  Private Shared Sub IsEditorVisiblePropertyChangedHandler(sender As FrameworkElement, e As DependencyPropertyChangedEventArgs)
  End Sub

  ''' <summary>
  ''' Gives a row the transaction id of its main (topmost) row. If that id is empty and both the
  ''' main row's table and the row's table have key columns, it raises BeginTransaction on the main
  ''' row's table with the main row's original key, then copies whatever id a subscriber set onto
  ''' both rows. An empty original main key, or no subscriber setting an id, leaves the id empty,
  ''' which Delete and CellValueChanged treat as failure. Returns Nothing for a null row or a row
  ''' without a table.
  ''' </summary>
  Public Shared Function CreateTransactionId(ByVal row As ModelRow) As String
    If row?.Table IsNot Nothing Then
      ' The id is always copied from the main row first, so a child row never keeps an id that
      ' differs from its main row's.
      row.TransactionId = row.MainRow.TransactionId

      If String.IsNullOrEmpty(row.TransactionId) Then
        Dim table = CType(row.MainRow.Table, ModelTable)
        If table.GetKeyColumn IsNot Nothing AndAlso row.Table.GetKeyColumn IsNot Nothing Then
          Dim currentPkey = CStr(row(row.Table.GetKeyColumn, DataRowVersion.Original))
          ' The Original version is read, so a pending unsaved key edit does not change the key
          ' passed to subscribers.
          Dim parentPkey = CStr(row.MainRow(table.GetKeyColumn, DataRowVersion.Original))
          If Not String.IsNullOrEmpty(parentPkey) Then
            Dim bt As New ListHelper.BeginTransactionEventArgs(parentPkey)
            table.OnBeginTransaction(bt)
            row.TransactionId = bt.TransactionId
            row.MainRow.TransactionId = bt.TransactionId
          End If
        End If
      End If
      Return row.TransactionId
    End If
    Return Nothing
  End Function

  ''' <summary>
  ''' Base for list tables. Adds read-only state shared with the parent table, quick-view filters,
  ''' colour-rule bookkeeping, and the events that rows use to start transactions and report cell
  ''' changes. Subclasses supply the target context and the list key.
  ''' </summary>
  Public MustInherit Class ModelTable
    Inherits ObroFen.Data.Specialized.ModelTable


    Public MustOverride ReadOnly Property [TargetContext] As String
    Public MustOverride ReadOnly Property [ListPKey] As String
    ''' <summary>
    ''' Commits in two steps: first each row's DoAcceptChanges (the row's own AcceptChanges override
    ''' does nothing), then the base table. The rows are copied to an array under the _rows lock, so
    ''' the loop runs over a fixed snapshot even if the collection changes meanwhile.
    ''' </summary>
    Public Overrides Sub AcceptChanges()
      Dim rows() As ListHelper.ModelRow
      SyncLock _rows
        rows = _rows.Cast(Of ListHelper.ModelRow).ToArray
      End SyncLock
      For i = 0 To rows.Length - 1
        rows(i).DoAcceptChanges()
      Next
      MyBase.AcceptChanges()
    End Sub
    Private _IsRejecting As Boolean = False
    Public ReadOnly Property IsRejecting As Boolean
      Get
        Return _IsRejecting
      End Get
    End Property

    ''' <summary>
    ''' IsRejecting is True only while the base reject runs. ModelRow.OnPropertyChanged checks it,
    ''' so values restored by the reject do not start new transactions.
    ''' </summary>
    Public Overrides Sub RejectChanges()
      _IsRejecting = True
      MyBase.RejectChanges()
      _IsRejecting = False
    End Sub

    ''' <summary>
    ''' Before a writable table adds one of its own rows, the row is given a transaction id, either
    ''' its main row's or a new one from BeginTransaction. Read-only tables and other row types add
    ''' the row without one.
    ''' </summary>
    Public Overrides Function AddRow(row As ModelRowBase) As Integer
      If TypeOf row Is ModelRow AndAlso Not IsReadOnly Then
        Dim newPkey = CreateTransactionId(CType(row, ModelRow))
      End If
      Return MyBase.AddRow(row)
    End Function

    Protected Sub New(ByVal name As String)
      MyBase.New(name, CType(Nothing, ObroFen.Data.Specialized.ModelTable))
    End Sub
    Protected Sub New(ByVal name As String, document As ObroFen.Data.Specialized.ModelDocument)
      MyBase.New(name, document)
    End Sub
    Protected Sub New(ByVal name As String, parentTable As ListHelper.ModelTable)
      MyBase.New(name, CType(parentTable, ObroFen.Data.Specialized.ModelTable))
    End Sub

    Private ReadOnly _dispatcher As System.Windows.Threading.Dispatcher = ObroFen.Data.Specialized.ModelDocument.GetDispatcher

    ''' <summary>
    ''' A new top-level table starts read-only until it is set writable.
    ''' </summary>
    Private _isReadOnly As Boolean = True
    ''' <summary>
    ''' The getter asks the parent chain up to the top, so a child table always reports the top
    ''' table's state. The setter writes the value on this table and on every ancestor, so setting
    ''' it at any level changes the whole chain.
    ''' </summary>
    Public Property IsReadOnly() As Boolean
      Get
        If TypeOf ParentTable Is ModelTable Then
          Return DirectCast(ParentTable, ModelTable).IsReadOnly
        Else
          Return _isReadOnly
        End If
      End Get
      Set(value As Boolean)
        _isReadOnly = value
        If TypeOf ParentTable Is ModelTable Then
          DirectCast(ParentTable, ModelTable).IsReadOnly = value
        End If
      End Set
    End Property

    ''' <summary>
    ''' Returns the first column whose ColFunction extended property equals DESC, or Nothing; the
    ''' columns are scanned again on each access.
    ''' </summary>
    Public ReadOnly Property DescColumn As ModelColumn
      Get
        For Each column As ModelColumn In MyBase.Columns
          If column.ExtendedProperties.ContainsKey("ColFunction") AndAlso
             (column.ExtendedProperties("ColFunction") = "DESC") Then
            Return column
          End If
        Next
        Return Nothing
      End Get
    End Property

    Private _desc As String
    ''' <summary>
    ''' Cached text: the Caption of the first parent relation, else the table's Bezeichnung extended
    ''' property, else ListPKey. Once the value is non-null it is never recomputed, so later changes
    ''' to those sources are not seen. If all three give Nothing, the next read tries again.
    ''' </summary>
    Public ReadOnly Property ListDescription As String
      Get
        If _desc Is Nothing Then
          If MyBase.ParentRelations.Length > 0 AndAlso MyBase.ParentRelations(0).ExtendedProperties.ContainsKey("Caption") Then _desc = CStr(MyBase.ParentRelations(0).ExtendedProperties("Caption"))
          If String.IsNullOrEmpty(_desc) AndAlso MyBase.ExtendedProperties.ContainsKey("Bezeichnung") Then _desc = CStr(MyBase.ExtendedProperties("Bezeichnung"))
          If String.IsNullOrEmpty(_desc) Then _desc = ListPKey
        End If
        Return _desc
      End Get
    End Property


    ''' <summary>
    ''' Returns the QueryKey extended property as text, or Nothing when the property is absent.
    ''' </summary>
    Public ReadOnly Property QueryPKey As String
      Get
        If ExtendedProperties.ContainsKey("QueryKey") Then
          Return CStr(ExtendedProperties("QueryKey"))
        Else
          Return Nothing
        End If
      End Get
    End Property

    ''' <summary>
    ''' Set once SetQuickViewExpression has run, so the quick-view filters are added to this table
    ''' only one time.
    ''' </summary>
    Private _quviExpressionSet As Boolean = False
    Private _defaultQuViPkey As String
    Public ReadOnly Property DefaultQuViPkey As String
      Get
        Return _defaultQuViPkey
      End Get
    End Property

    ''' <summary>
    ''' Builds quick-view filters from the QUVIST01 rows, at once if that table is loaded and
    ''' otherwise on its Loaded event. Rows are taken in IDX order. A row without a CONDITION
    ''' becomes DefaultQuViPkey, and the last such row wins. Each other row adds a hidden row filter
    ''' expression tagged with its PKEY. ModelRow.QuViPkey later picks the first tagged expression
    ''' that is true for a row. Later calls do nothing, even with another table.
    ''' </summary>
    Public Sub SetQuickViewExpression(quviSt01Table As QUVIST01View.QUVIST01Table)
      If Not _quviExpressionSet Then
        Dim loadedHandler As EventHandler =
          Sub(sender As Object, ev As EventArgs)
            ' The handler detaches itself, so a second Loaded event does not add the filters
            ' again.
            RemoveHandler quviSt01Table.Loaded, loadedHandler

            For Each quviSt01row In quviSt01Table.Rows.Select(Function(r) CType(r, QUVIST01View.QUVIST01Table.QUVIST01Row)).OrderBy(Function(r) r.IDX).Select(Function(r) r)
              Dim condition As String = quviSt01row.CONDITION
              If String.IsNullOrEmpty(condition) Then
                'The row with the PKEY that does not have a CONDITION acts as bare bones QuickView
                _defaultQuViPkey = quviSt01row.PKEY
              Else
                Dim quvi = Me.AddExpression(RowFilterExpression.CreateRowFilterExpression(Me, condition, False))
                ' This tag is how ModelRow.QuViPkey tells these expressions apart from the table's
                ' other expressions.
                quvi.ExtendedProperties.Add("QUVIST01PKEY", quviSt01row.PKEY)
                quvi.ExtendedProperties.Add("Hidden", True)
              End If
            Next
          End Sub
        ' Only the tri-state value true counts as loaded; any other state waits for the Loaded
        ' event.
        If quviSt01Table.IsLoaded = ObroFen.Common.Enums.enumTriState.true Then
          loadedHandler.Invoke(quviSt01Table, EventArgs.Empty)
        Else
          AddHandler quviSt01Table.Loaded, loadedHandler
        End If
        ' Set right after the handler is invoked or attached, so a second call while the QUVIST01
        ' table is still loading does not attach a second handler.
        _quviExpressionSet = True
      End If
    End Sub

    ''' <summary>
    ''' New rows are ListHelper.ModelRow instances, which the casts in AcceptChanges and in the row
    ''' members rely on.
    ''' </summary>
    Public Overloads Overrides Function NewRow() As ModelRowBase
      Return InitRow(New ModelRow(Me))
    End Function
    Public Class CellValueChangedEventArgs
      Inherits EventArgs

      Public Property Row As ModelRow

      Private _PropertyName As String
      Public Property PropertyName As String
        Get
          Return _PropertyName
        End Get
        Set(value As String)
          _PropertyName = value
        End Set
      End Property

      Private _Value As Object
      Public Property Value As Object
        Get
          Return _Value
        End Get
        Set(value As Object)
          _Value = value
        End Set
      End Property
    End Class

    Public Event CellValueChanged(ByVal sender As ModelTable, ByVal e As ModelTable.CellValueChangedEventArgs)

    ''' <summary>
    ''' Wraps the row, property name and value into new event arguments and raises CellValueChanged
    ''' for subscribers.
    ''' </summary>
    Public Sub OnCellValueChanged(ByVal row As ModelRow, ByVal propertyName As String, ByVal value As Object)
      RaiseEvent CellValueChanged(Me, New ModelTable.CellValueChangedEventArgs With {.Row = row, .PropertyName = propertyName, .Value = value})
    End Sub

    Public Event BeginTransaction(sender As ModelTable, e As ListHelper.BeginTransactionEventArgs)
    ''' <summary>
    ''' Raised by CreateTransactionId on the main row's table. A subscriber supplies the id by
    ''' setting e.TransactionId, and BeginTransactionEventArgs keeps only the first non-empty value.
    ''' </summary>
    Public Sub OnBeginTransaction(e As ListHelper.BeginTransactionEventArgs)
      RaiseEvent BeginTransaction(Me, e)
    End Sub

    Public Class RefreshEditControlEventArgs
      Inherits EventArgs

      Public Property Row As ModelRow

      Private _Value As Object
      Public Property Value As Object
        Get
          Return _Value
        End Get
        Set(value As Object)
          _Value = value
        End Set
      End Property
    End Class

    Public Event RefreshEditControl(ByVal sender As ModelTable, ByVal e As ModelTable.RefreshEditControlEventArgs)

    ''' <summary>
    ''' Raises RefreshEditControl with the row and the value.
    ''' </summary>
    Public Sub OnRefreshEditControl(row As ModelRow, value As Object)
      RaiseEvent RefreshEditControl(Me, New RefreshEditControlEventArgs With {.Row = row, .Value = value})
    End Sub

    ''' <summary>
    ''' Ranks colour rules. Primary rules come from a column's own field colour definition and
    ''' secondary rules from the list's row colour definition. CellAppearance applies secondary
    ''' first and primary after, so a primary rule wins where both match.
    ''' </summary>
    Public Enum ColorEmphasis As Integer
      primary
      secondary
    End Enum

    ''' <summary>
    ''' Maps a column name to its colour rule expressions, grouped by emphasis.
    ''' ModelColumn.AppendColors fills it; CellAppearance and ModelRow.OnPropertyChanged read it. A
    ''' column's cell is refreshed on a value change only if the column has an entry here.
    ''' </summary>
    Public Property ColumnsNotifiedByExpressions As New Dictionary(Of String, Dictionary(Of ColorEmphasis, List(Of ModelExpression)))

    ''' <summary>
    ''' Appearances for even and odd rows. Both start as Nothing, and AppendColors fills each at
    ''' most once from a [¤RowIndex] rule. CellAppearance uses the entry chosen by the row's
    ''' EvenOddOp as its base layer.
    ''' </summary>
    Public Property Appearance As New Dictionary(Of PatConstants.enumFieldColorOperands, Appearance) From {{enumFieldColorOperands.even, Nothing}, {enumFieldColorOperands.odd, Nothing}}

    Private _expressionAdded As Boolean = False
    ''' <summary>
    ''' Clones the table structure and imports each row's ItemArray, so the copy holds new rows
    ''' rather than the original row objects.
    ''' </summary>
    Public Function Copy() As ModelTable
      Dim newTable As ModelTable = CType(Me.Clone, ModelTable)
      For Each row As ModelRow In Me.Rows
        newTable.ImportRow(row.ItemArray)
      Next
      Return newTable
    End Function

  End Class

  ''' <summary>
  ''' Creates typed columns. Each data type gets one ModelColumnFactoryGeneric(Of T) instance,
  ''' cached in _factories, whose overrides build ModelColumn(Of T) or RelatedModelColumn(Of T).
  ''' </summary>
  Public MustInherit Class ModelColumnFactory
    Protected MustOverride Function CreateModelColumnCore(ByVal column As Object, ByVal isPKey As Boolean) As ModelColumn
    Protected MustOverride Function CreateModelColumnCore(ByVal column As ModelColumn, ByVal parentColumnName As String) As ModelColumn
    Private Shared _factories As New Dictionary(Of Type, ModelColumnFactory)
    Private Shared _syncObject As New Object

    ''' <summary>
    ''' Builds the generic factory for a type by reflection on its parameterless constructor. The
    ''' first lookup runs outside the lock. If two threads miss at the same time, both build a
    ''' factory, only the first is stored, and each thread returns its own; the two behave alike
    ''' because the generic factory has no fields.
    ''' </summary>
    Public Shared ReadOnly Property Factory(ByVal dataType As Type) As ModelColumnFactory
      Get
        If _factories.ContainsKey(dataType) Then Return _factories(dataType)
        Dim newFactory As ModelColumnFactory
        Dim genericType As Type = GetType(ModelColumnFactoryGeneric(Of Object)).GetGenericTypeDefinition.MakeGenericType(dataType)
        newFactory = DirectCast(genericType.GetConstructor(New Type(-1) {}).Invoke(New Object(-1) {}), ModelColumnFactory)
        SyncLock _syncObject
          If Not _factories.ContainsKey(dataType) Then _factories.Add(dataType, newFactory)
        End SyncLock
        Return newFactory
      End Get
    End Property

    ''' <summary>
    ''' The name is passed as an Object, so it takes the String branch of the generic
    ''' CreateModelColumnCore and yields a column with no default value.
    ''' </summary>
    Public Shared Function CreateModelColumn(ByVal name As String, ByVal type As Type, ByVal isPKey As Boolean) As ModelColumn
      Return Factory(type).CreateModelColumnCore(name, isPKey)
    End Function

    ''' <summary>
    ''' Reads the data type from a ModelColumn, a JSON provider column or a DataColumn; any other
    ''' object, including Nothing, yields Nothing.
    ''' </summary>
    Public Shared Function CreateModelColumn(ByVal column As Object, ByVal isPKey As Boolean) As ModelColumn
      Dim columnType As Type = Nothing
      If TypeOf column Is ModelColumn Then
        columnType = DirectCast(column, ModelColumn).PropertyType
      ElseIf TypeOf column Is DataSource.JSONProvider.Column Then
        columnType = DirectCast(column, DataSource.JSONProvider.Column).DataType
      ElseIf TypeOf column Is DataColumn Then
        columnType = DirectCast(column, DataColumn).DataType
      End If
      If columnType IsNot Nothing Then Return Factory(columnType).CreateModelColumnCore(column, isPKey)
      Return Nothing
    End Function

    ''' <summary>
    ''' Builds a RelatedModelColumn of the same property type, which reads its value from the named
    ''' column of the parent container.
    ''' </summary>
    Public Shared Function CreateModelColumn(mc As ModelColumn, parentColumnName As String) As ModelColumn
      Return Factory(mc.PropertyType).CreateModelColumnCore(mc, parentColumnName)
    End Function

    Private Class ModelColumnFactoryGeneric(Of TProperty)
      Inherits ModelColumnFactory
      ''' <summary>
      ''' A String makes a bare column with that name. For other inputs the name is taken from the
      ''' source column. A column named ¤RowIdentifier (in any case) becomes a GuidColumn whatever
      ''' TProperty is; the rest are copied into a ModelColumn(Of TProperty) with IsPKey set. An
      ''' input of any other type gives Nothing.
      ''' </summary>
      Protected Overrides Function CreateModelColumnCore(ByVal column As Object, ByVal isPKey As Boolean) As ModelColumn
        If TypeOf column Is String Then
          Return New ModelColumn(Of TProperty)(CStr(column), Nothing)
        End If
        Dim name As String = ""
        If TypeOf column Is ModelColumn Then
          name = CType(column, ModelColumn).Name
        ElseIf TypeOf column Is DataSource.JSONProvider.Column Then
          name = CType(column, DataSource.JSONProvider.Column).ColumnName
        ElseIf TypeOf column Is DataColumn Then
          name = CType(column, DataColumn).ColumnName
        End If
        If String.Compare(name, "¤RowIdentifier", True) = 0 Then
          Return New GuidColumn(name)
        Else
          If TypeOf column Is ModelColumn Then
            Return New ModelColumn(Of TProperty)(CType(column, ModelColumn)) With {.IsPKey = isPKey}
          ElseIf TypeOf column Is DataSource.JSONProvider.Column Then
            Return New ModelColumn(Of TProperty)(CType(column, DataSource.JSONProvider.Column)) With {.IsPKey = isPKey}
          ElseIf TypeOf column Is DataColumn Then
            Return New ModelColumn(Of TProperty)(CType(column, DataColumn)) With {.IsPKey = isPKey}
          End If
        End If
        Return Nothing
      End Function

      Protected Overrides Function CreateModelColumnCore(ByVal column As ModelColumn, ByVal parentColumnName As String) As ModelColumn
        Return New RelatedModelColumn(Of TProperty)(column, parentColumnName)
      End Function
    End Class

  End Class

  ''' <summary>
  ''' Typed column used by list tables. Adds visibility, caption and value-list lookup. When it
  ''' receives its list definition, it turns colour definitions into row filter expressions
  ''' registered on the table.
  ''' </summary>
  Public Class ModelColumn(Of TProperty)
    Inherits ObroFen.Data.Generic.ModelColumn(Of TProperty)
    Implements IModelColumn

    Private _listDef As LISTST01View.LISTST01RowView
    Private _dataType As Type
    Private _valueList As IEnumerable = Nothing


    Public Sub New(ByVal name As String, ByVal defaultValue As Object, ParamArray filters() As ModelColumnFilter)
      MyBase.New(name, CType(defaultValue, TProperty), filters)
    End Sub
    Public Sub New(ByVal column As ModelColumn)
      ' A DBNull default becomes Nothing before conversion, so it turns into TProperty's default
      ' value instead of failing the cast.
      MyBase.New(column.Name, CType(If(column.DefaultValue Is DBNull.Value, Nothing, column.DefaultValue), TProperty), New ModelColumnFilter() {})
    End Sub
    Public Sub New(ByVal column As DataSource.JSONProvider.Column)
      ' A JSON provider column carries no default here, so the column starts with Nothing.
      MyBase.New(column.ColumnName, Nothing, New ModelColumnFilter() {})
    End Sub
    Public Sub New(ByVal column As DataColumn)
      MyBase.New(column.ColumnName, CType(If(column.DefaultValue Is DBNull.Value, Nothing, column.DefaultValue), TProperty), New ModelColumnFilter() {})
    End Sub

    Public ReadOnly Property IsVisible As Boolean Implements IModelColumn.IsVisible
      Get
        ' Names starting with ¤ mark internal columns and are never visible; other columns are
        ' hidden only when the Hidden extended property is True.
        Return Not Name.StartsWith("¤") AndAlso
               Not (ExtendedProperties.ContainsKey("Hidden") AndAlso CBool(ExtendedProperties("Hidden")))
      End Get
    End Property

    Public ReadOnly Property HasValueList As Boolean Implements IModelColumn.HasValueList
      Get
        Return Me.ValueList IsNot Nothing
      End Get
    End Property

    Public ReadOnly Property ValueList As IEnumerable Implements IModelColumn.ValueList
      Get
        ' The result is cached after the first non-null lookup. A Nothing result is looked up
        ' again on every read, so a value list registered later is still found.
        If _valueList Is Nothing Then _valueList = ListHelper.GetValueList(Me)
        Return _valueList
      End Get
    End Property


    Public Shadows ReadOnly Property PropertyType As Type Implements IModelColumn.PropertyType
      Get
        Return MyBase.PropertyType
      End Get
    End Property

    ''' <summary>
    ''' Casts the container to LISTINGTable; the cast throws for any other container type.
    ''' AppendColors and ListDefinition rely on this property.
    ''' </summary>
    Public ReadOnly Property Table As LISTINGVIEW.LISTINGTable
      Get
        Return CType(Container, LISTINGVIEW.LISTINGTable)
      End Get
    End Property

    Public ReadOnly Property Caption As String Implements IModelColumn.Caption
      Get
        Dim captionText As String = CStr(ExtendedProperties("HeaderCaption"))
        ' An empty HeaderCaption falls back to the column name.
        If String.IsNullOrEmpty(captionText) Then captionText = Name
        Return captionText
      End Get
    End Property
    ''' <summary>
    ''' Besides storing the definition, the setter installs colour rules for visible columns: the
    ''' column's own field colour definition as primary, and the list's row colour definition as
    ''' secondary. Each set calls AppendColors again.
    ''' </summary>
    Public Property ListDefinition As ModelRowBase Implements IModelColumn.ListDefinition
      Get
        Return _listDef
      End Get
      Set(value As ModelRowBase)
        _listDef = CType(value, LISTST01View.LISTST01RowView)
        If IsVisible Then
          If _listDef IsNot Nothing Then
            AppendColors(_listDef.LISTST01_FIELDCOLORDEF, True)
          End If
          If Table.ListDefinition IsNot Nothing AndAlso Not String.IsNullOrEmpty(Table.ListDefinition.LIST_ROWCOLORDEF) Then
            AppendColors(Table.ListDefinition.LIST_ROWCOLORDEF, False)
          End If
        End If
      End Set
    End Property

    Public Property Tag As Object Implements IModelColumn.Tag

    Public Shadows ReadOnly Property ExtendedProperties As ExtendedPropertiesCollection Implements IModelColumn.ExtendedProperties
      Get
        Return MyBase.ExtendedProperties
      End Get
    End Property

    ''' <summary>
    ''' Parses colorDef as XML into a LISTCOLORDEFDataTable. Each live row with an OPERAND becomes a
    ''' row filter expression on the table, tagged with an Appearance and registered under this
    ''' column's name and the given emphasis. The filter compares SOURCE, or this column when SOURCE
    ''' is empty, with VALUE1 and VALUE2, using the data type of the compared column. Any exception
    ''' ends the loop without a report, and the rules added so far stay.
    ''' </summary>
    Public Sub AppendColors(colorDef As String, primary As Boolean) Implements IModelColumn.AppendColors
      If Not String.IsNullOrEmpty(colorDef) Then
        Try
          Dim ldt As New LISTCOLORDEFDataTable
          Dim colDef As Byte() = Text.UTF8Encoding.UTF8.GetBytes(colorDef.ToCharArray)
          Dim ms As New IO.MemoryStream(colDef)
          Dim eb As New ExpressionBuilder(Table)
          ' Primary for the column's own definition, secondary for the row definition, as
          ' ListDefinition passes them.
          Dim colorMod = If(primary, ModelTable.ColorEmphasis.primary, ModelTable.ColorEmphasis.secondary)
          ldt.ReadXml(ms)
          For Each ldr As LISTCOLORDEFRow In ldt.Rows
            With ldr
              If Not .IsOPERANDNull AndAlso
                      Not (ldr.RowState = DataRowState.Deleted OrElse ldr.RowState = DataRowState.Detached) Then

                'Bedingung und evtl. Vergleichswert auswerten
                Dim operand As PatConstants.enumFieldColorOperands = CType(.OPERAND, PatConstants.enumFieldColorOperands)
                ' A missing back colour means transparent and a missing fore colour means black.
                Dim BackColor As Brush = If(.IsBACKCOLORNull, Brushes.Transparent, GetColor(.BACKCOLOR))
                Dim foreColor As Brush = If(.IsFORECOLORNull, Brushes.Black, GetColor(.FORECOLOR))
                Dim fontStyleValue As FontStyle = If(Not .IsITALICNull AndAlso CBool(.ITALIC), FontStyles.Italic, FontStyles.Normal)
                Dim fontWeightValue As FontWeight = If(Not .IsBOLDNull AndAlso CBool(.BOLD), FontWeights.Bold, FontWeights.Normal)
                Dim source As String = If(.IsSOURCENull, Nothing, .SOURCE)

                Dim dataType As Type = Nothing
                Dim isMultiOpExpression As Boolean = False
                Dim m_SOURCE As String = ""
                ' An empty or missing SOURCE compares this column with its own type. Otherwise
                ' placeholders such as {0} or {PName} are first replaced by bracketed column
                ' names.
                If source = "" Then
                  m_SOURCE = Me.Name
                  dataType = Me.PropertyType
                Else
                  m_SOURCE = eb.Replace(source)
                  Dim mc As ModelColumn = Nothing
                  ' [¤RowIndex] with an even or odd operand sets the table-wide even/odd
                  ' appearance, but only if it is not set yet. Through isMultiOpExpression, no
                  ' filter is built for it.
                  If m_SOURCE = "[¤RowIndex]" Then
                    If (.OPERAND = enumFieldColorOperands.even OrElse .OPERAND = enumFieldColorOperands.odd) Then
                      If Table.Appearance(CType(.OPERAND, PatConstants.enumFieldColorOperands)) Is Nothing Then
                        Table.Appearance(CType(.OPERAND, PatConstants.enumFieldColorOperands)) = New Appearance With {
                            .Background = BackColor,
                            .Foreground = foreColor,
                            .FontStyle = fontStyleValue,
                            .FontWeight = fontWeightValue
                          }
                      End If
                      isMultiOpExpression = True
                    End If
                  End If
                  ' The data type comes from the column named in SOURCE, with the brackets
                  ' stripped. If no such column exists, dataType stays Nothing and no filter is
                  ' built.
                  If Table.Columns.ContainsColumn(m_SOURCE.Trim("["c, "]"c)) Then
                    mc = Table.Columns(m_SOURCE.Trim("["c, "]"c))
                  End If
                  If mc IsNot Nothing Then dataType = mc.PropertyType
                End If
                ' Names holding any character other than letters, digits, umlauts or ß are
                ' bracketed. Example: "Amount" stays as it is, while "Due Date" becomes "[Due
                ' Date]". A name already bracketed, as ExpressionBuilder gives, stays as it is.
                Dim nonIdentifierChar = New Text.RegularExpressions.Regex("[^A-Z0-9ÄÖÜß]", Text.RegularExpressions.RegexOptions.IgnoreCase).Match(m_SOURCE)
                If nonIdentifierChar.Success AndAlso Not (m_SOURCE.StartsWith("[") AndAlso m_SOURCE.EndsWith("]")) Then
                  m_SOURCE = "[" & m_SOURCE & "]"
                End If
                Dim rowFilter As String = ""
                ' Select Case True takes the first matching flag in the order written, so an
                ' operand that carries both between and after is treated as between.
                If Not isMultiOpExpression AndAlso dataType IsNot Nothing Then
                  If dataType Is GetType(Date) Then
                    ' VALUE1 is parsed by GetDate, so it may be a literal date or text handed to
                    ' StringHelper.CalcDate. The dates are joined into the filter as quoted text
                    ' through Visual Basic's string conversion.
                    Dim val1 As Date = If(.IsVALUE1Null, Nothing, GetDate(CStr(.VALUE1)))
                    Select Case True
                      Case (operand And enumFieldColorOperands.between) > 0
                        Dim val2 As Date = If(.IsVALUE2Null, Nothing, GetDate(CStr(.VALUE2)))
                        ' Between is inclusive at both ends: '<val1>' <= X AND X <= '<val2>'.
                        rowFilter = "'" & val1 & "' <= " & m_SOURCE & " AND " & m_SOURCE & " <= '" & val2 & "'"
                      Case (operand And enumFieldColorOperands.after) > 0
                        If (operand And enumFieldColorOperands.andEquals) > 0 Then
                          rowFilter = m_SOURCE & " >= " & "'" & val1 & "'"
                        Else
                          rowFilter = m_SOURCE & " > " & "'" & val1 & "'"
                        End If
                      Case (operand And enumFieldColorOperands.before) > 0
                        If (operand And enumFieldColorOperands.andEquals) > 0 Then
                          rowFilter = m_SOURCE & " <= " & "'" & val1 & "'"
                        Else
                          rowFilter = m_SOURCE & " < " & "'" & val1 & "'"
                        End If
                      Case (operand And enumFieldColorOperands.equals) > 0
                        If (operand And enumFieldColorOperands.not) = enumFieldColorOperands.not Then
                          rowFilter = m_SOURCE & " <> " & "'" & val1 & "'"
                        Else
                          rowFilter = m_SOURCE & " = " & "'" & val1 & "'"
                        End If
                    End Select

                  ElseIf dataType Is GetType(Boolean) Then
                    ' The true flag selects = VALUE1 and its absence selects <> VALUE1; a missing
                    ' VALUE1 compares with False.
                    Dim val1 As Boolean = If(.IsVALUE1Null, Nothing, CBool(.VALUE1))
                    If (operand And enumFieldColorOperands.true) > 0 Then
                      rowFilter = m_SOURCE & " = " & "'" & val1 & "'"
                    Else
                      rowFilter = m_SOURCE & " <> " & "'" & val1 & "'"
                    End If
                  ElseIf dataType.IsPrimitive Then
                    ' Numeric values are read as Double, and a missing value counts as 0. The
                    ' evenvalue and oddvalue flags test the value modulo 2. Example: when all
                    ' oddvalue bits are set on a column Qty, the filter is Qty % 2 <> 0.
                    Select Case True
                      Case (operand And enumFieldColorOperands.between) > 0
                        Dim val1 As Double = If(.IsVALUE1Null, 0, CDbl(.VALUE1))
                        Dim val2 As Double = If(.IsVALUE2Null, 0, CDbl(.VALUE2))
                        rowFilter = "'" & val1 & "' <= " & m_SOURCE & " AND " & m_SOURCE & " <= " & "'" & val2 & "'"
                      Case (operand And enumFieldColorOperands.after) > 0
                        Dim val1 As Double = If(.IsVALUE1Null, 0, CDbl(.VALUE1))
                        If (operand And enumFieldColorOperands.andEquals) > 0 Then
                          rowFilter = m_SOURCE & " >= " & "'" & val1 & "'"
                        Else
                          rowFilter = m_SOURCE & " > " & "'" & val1 & "'"
                        End If
                      Case (operand And enumFieldColorOperands.before) > 0
                        Dim val1 As Double = If(.IsVALUE1Null, 0, CDbl(.VALUE1))
                        If (operand And enumFieldColorOperands.andEquals) > 0 Then
                          rowFilter = m_SOURCE & " <= " & "'" & val1 & "'"
                        Else
                          rowFilter = m_SOURCE & " < " & "'" & val1 & "'"
                        End If
                      Case (operand And enumFieldColorOperands.equals) > 0
                        Dim val1 As Double = If(.IsVALUE1Null, 0, CDbl(.VALUE1))
                        If (operand And enumFieldColorOperands.not) = enumFieldColorOperands.not Then
                          rowFilter = m_SOURCE & " <> " & "'" & val1 & "'"
                        Else
                          rowFilter = m_SOURCE & " = " & "'" & val1 & "'"
                        End If
                      Case (operand And enumFieldColorOperands.evenvalue) > 0
                        If (operand And enumFieldColorOperands.evenvalue) = enumFieldColorOperands.evenvalue Then
                          rowFilter = m_SOURCE & " % 2 = 0"
                        Else
                          rowFilter = m_SOURCE & " % 2 <> 0"
                        End If
                      Case (operand And enumFieldColorOperands.oddvalue) > 0
                        If (operand And enumFieldColorOperands.oddvalue) = enumFieldColorOperands.oddvalue Then
                          rowFilter = m_SOURCE & " % 2 <> 0"
                        Else
                          rowFilter = m_SOURCE & " % 2 = 0"
                        End If
                    End Select
                  Else
                    ' For types that are neither date, Boolean nor primitive, an operand exactly
                    ' equal to even or odd tests the value modulo 2. Any other operand treats
                    ' VALUE1 as a list of words separated by |, with the outer bars trimmed.
                    If operand = enumFieldColorOperands.even Then
                      If (operand And enumFieldColorOperands.evenvalue) = enumFieldColorOperands.evenvalue Then
                        rowFilter = m_SOURCE & " % 2 = 0"
                      Else
                        rowFilter = m_SOURCE & " % 2 <> 0"
                      End If
                    ElseIf operand = enumFieldColorOperands.odd Then
                      If (operand And enumFieldColorOperands.oddvalue) = enumFieldColorOperands.oddvalue Then
                        rowFilter = m_SOURCE & " % 2 <> 0"
                      Else
                        rowFilter = m_SOURCE & " % 2 = 0"
                      End If
                    Else
                      Dim val1 As String
                      If .IsVALUE1Null Then
                        val1 = ""
                      Else
                        val1 = If(.VALUE1 Is Nothing, "", CStr(.VALUE1))
                      End If
                      ' Example: VALUE1 |ab|cd| splits into ab and cd. On a column Name, contains
                      ' then gives Name ANY ('*ab*','*cd*'), startswith gives Name ANY
                      ' ('ab*','cd*'), and endswith gives Name ANY ('*ab','*cd'). An empty VALUE1
                      ' gives one empty word.
                      Dim words = val1.Trim("|"c).Split("|"c)
                      Select Case True
                        Case (operand And enumFieldColorOperands.contains) > 0
                          rowFilter = m_SOURCE & " ANY ('*" & String.Join("*','*", words) & "*')"
                        Case (operand And enumFieldColorOperands.startswith) > 0
                          rowFilter = m_SOURCE & " ANY ('" & String.Join("*','", words) & "*')"
                        Case (operand And enumFieldColorOperands.endswith) > 0
                          rowFilter = m_SOURCE & " ANY ('*" & String.Join("','*", words) & "')"
                        Case (operand And enumFieldColorOperands.between) > 0
                          Dim val2 As String
                          If .IsVALUE2Null Then
                            val2 = ""
                          Else
                            val2 = If(.VALUE2 Is Nothing, "", CStr(.VALUE2))
                          End If
                          If Not val2 = "" Then
                            ' The upper bound becomes exclusive by raising its last character.
                            ' Example: VALUE2 M becomes N, so between A and M keeps Mxyz, which
                            ' sorts below N. An empty VALUE2 stays empty.
                            val2 = val2.Substring(0, val2.Length - 1) & ChrW(AscW(val2(val2.Length - 1)) + 1)
                          End If
                          rowFilter = "'" & val1 & "' <= " & m_SOURCE & " AND " & m_SOURCE & " < " & "'" & val2 & "'"
                        Case (operand And enumFieldColorOperands.after) > 0
                          If (operand And enumFieldColorOperands.andEquals) > 0 Then
                            ' With andEquals, an empty VALUE1 makes the second term '' = '' true,
                            ' so every row matches.
                            rowFilter = m_SOURCE & " >= " & "'" & val1 & "'" & " OR " & "'" & val1 & "'" & " = ''"
                          Else
                            rowFilter = m_SOURCE & " > " & "'" & val1 & "'"
                          End If
                        Case (operand And enumFieldColorOperands.before) > 0
                          If (operand And enumFieldColorOperands.andEquals) > 0 Then
                            rowFilter = m_SOURCE & " <= " & "'" & val1 & "'"
                          Else
                            rowFilter = m_SOURCE & " < " & "'" & val1 & "'"
                          End If
                        Case (operand And enumFieldColorOperands.equals) > 0
                          ' One word compares with VALUE1 as given, bars included; several words
                          ' build an IN list. The not flag negates either form. Example: a|b with
                          ' not gives NOT (Name IN ('a','b')).
                          If words.Length = 1 Then
                            If (operand And enumFieldColorOperands.not) = enumFieldColorOperands.not Then
                              rowFilter = m_SOURCE & " <> " & "'" & val1 & "'"
                            Else
                              rowFilter = m_SOURCE & " = " & "'" & val1 & "'"
                            End If
                          Else
                            rowFilter = m_SOURCE & " IN ('" & String.Join("','", words) & "')"
                            If (operand And enumFieldColorOperands.not) = enumFieldColorOperands.not Then
                              rowFilter = "NOT (" & rowFilter & ")"
                            End If
                          End If
                      End Select
                    End If
                  End If

                End If

                ' If the returned expression already carries an Appearance, that Appearance is
                ' kept. The expression is added to this column's list for the emphasis only once,
                ' and that list is where CellAppearance and OnPropertyChanged find it.
                If Not String.IsNullOrEmpty(rowFilter) Then
                  Dim e As ModelExpression = Table.AddExpression(RowFilterExpression.CreateRowFilterExpression(Table, rowFilter, False))
                  If e IsNot Nothing Then
                    If Not e.ExtendedProperties.ContainsKey("Appearance") Then
                      e.ExtendedProperties.Add("Appearance", New Appearance With {
                            .Background = BackColor,
                            .Foreground = foreColor,
                            .FontStyle = fontStyleValue,
                            .FontWeight = fontWeightValue
                          })
                    End If
                    If Not Table.ColumnsNotifiedByExpressions.ContainsKey(Me.Name) Then Table.ColumnsNotifiedByExpressions.Add(Me.Name, New Dictionary(Of ModelTable.ColorEmphasis, List(Of ModelExpression)))
                    If Not Table.ColumnsNotifiedByExpressions(Me.Name).ContainsKey(colorMod) Then Table.ColumnsNotifiedByExpressions(Me.Name).Add(colorMod, New List(Of ModelExpression))
                    If Not Table.ColumnsNotifiedByExpressions(Me.Name)(colorMod).Contains(e) Then Table.ColumnsNotifiedByExpressions(Me.Name)(colorMod).Add(e)
                  End If
                End If
              End If
            End With
          Next
        Catch ex As Exception
        End Try
      End If
    End Sub

    ''' <summary>
    ''' A numeric string is read as a packed ARGB integer through System.Drawing. Anything else goes
    ''' to the WPF ColorConverter, so names such as Red and hex forms such as #FF0000 work. Text
    ''' that cannot be parsed throws, and AppendColors catches it.
    ''' </summary>
    Private Function GetColor(ByVal color As String) As Brush
      If IsNumeric(color) Then
        Dim col = System.Drawing.Color.FromArgb(CInt(color))
        Return New System.Windows.Media.SolidColorBrush(System.Windows.Media.Color.FromArgb(col.A, col.R, col.G, col.B))
      Else
        Return New System.Windows.Media.SolidColorBrush(CType(System.Windows.Media.ColorConverter.ConvertFromString(color), System.Windows.Media.Color))
      End If
    End Function

    ''' <summary>
    ''' An empty string gives the default Date, and text that IsDate accepts is converted directly;
    ''' anything else is left to StringHelper.CalcDate.
    ''' </summary>
    Private Function GetDate(ByVal input As String) As Date
      If input = "" Then
        Return Nothing
      ElseIf IsDate(input) Then
        Return CDate(input)
      Else
        Return StringHlp.StringHelper.CalcDate(input)
      End If
    End Function

    ''' <summary>
    ''' Drops the references to the list definition and the container after the base disposal.
    ''' </summary>
    Protected Overrides Sub Dispose(disposing As Boolean)
      MyBase.Dispose(disposing)
      _listDef = Nothing
      _container = Nothing
    End Sub

    ''' <summary>
    ''' Replaces placeholders in a colour rule SOURCE with bracketed column names of the table. {n}
    ''' selects the column at index n, and {PName} selects the column Name or, failing that, ¤Name;
    ''' whitespace inside the braces is allowed. Placeholders that cannot be resolved are left as
    ''' written.
    ''' </summary>
    Private Class ExpressionBuilder
      Private _mt As ModelTable
      Private Shared ReadOnly _regEx As New Text.RegularExpressions.Regex("\{\s*((?<Index>\d+)|P(?<ParameterName>[^\s\}]+))\s*\}", Text.RegularExpressions.RegexOptions.ExplicitCapture Or Text.RegularExpressions.RegexOptions.Singleline)
      Public Sub New(ByVal mt As ModelTable)
        _mt = mt
      End Sub

      Public Function Replace(ByVal input As String) As String
        Return _regEx.Replace(input, AddressOf Evaluate)
      End Function
      Private Function Evaluate(ByVal match As Text.RegularExpressions.Match) As String
        If match IsNot Nothing AndAlso match.Success Then
          Dim name As String = Nothing
          Dim groupIndex As Text.RegularExpressions.Group = match.Groups("Index")
          If groupIndex IsNot Nothing AndAlso groupIndex.Success Then
            Dim index As Integer = CInt(match.Groups("Index").Value)
            ' Example: with columns Id and Amount, {1} becomes [Amount] while {5} stays {5}.
            If _mt.Columns.Count > index AndAlso index >= 0 Then
              name = _mt.Columns(index).Name
            End If
          Else
            groupIndex = match.Groups("ParameterName")
            If groupIndex IsNot Nothing AndAlso groupIndex.Success Then
              name = groupIndex.Value
              ' Example: {PTotal} becomes [Total] if that column exists, [¤Total] if only the
              ' internal one exists, and otherwise stays unchanged.
              If _mt.Columns(name) Is Nothing Then
                name = "¤" & name
                If _mt.Columns(name) Is Nothing Then name = Nothing
              End If
            End If
          End If
          If name <> "" Then
            Return "[" & name & "]"
          End If
        End If
        Return match.Value
      End Function
    End Class

  End Class

  ''' <summary>
  ''' Column of a nested relation whose value comes from a column of the parent container, named by
  ''' parentColumnName.
  ''' </summary>
  Private Class RelatedModelColumn(Of TProperty)
    Inherits ModelColumn(Of TProperty)
    Implements ObroFen.Interfaces.IBuildInNestedRelationColumn

    Private _parentColumnName As String
    Public Sub New(ByVal column As ModelColumn, ByVal parentColumnName As String)
      MyBase.New(column)
      _parentColumnName = parentColumnName
    End Sub

    ''' <summary>
    ''' On attach, links ParentColumn to the parent container's column of that name when it exists;
    ''' a container without a parent leaves the link unset.
    ''' </summary>
    Public Overrides Property Container As ModelRowContainer
      Get
        Return MyBase.Container
      End Get
      Set(value As ModelRowContainer)
        MyBase.Container = value
        Dim parentColumn = _container.ParentContainer?.Columns(_parentColumnName)
        If parentColumn IsNot Nothing Then MyBase.ParentColumn = parentColumn
      End Set
    End Property

    ''' <summary>
    ''' Reads the value from the row that this row is based on, using that row's container column of
    ''' the stored name; returns Nothing when the column is absent.
    ''' </summary>
    Public Function GetValue(ByVal row As ModelRowBase) As Object Implements ObroFen.Interfaces.IBuildInNestedRelationColumn.GetValue

      Dim mainRow As ModelRowBase = row.BasedOn
      Dim parentColumn As ModelColumn = mainRow.Container.Columns(_parentColumnName)
      If parentColumn IsNot Nothing Then
        Return mainRow(parentColumn)
      End If
      Return Nothing
    End Function
  End Class

  ''' <summary>
  ''' Row type used by list tables. Edits on a modified row run through CellValueChanged under a
  ''' transaction id obtained from CreateTransactionId. Server reloads through LoadDataRow record
  ''' per-field conflicts. SaveMode marks rows and their ancestors for saving. Cell appearances are
  ''' cached per column and refreshed on status, state and value changes.
  ''' </summary>
  Public Class ModelRow
    Inherits ObroFen.Data.ModelRow
    Private _deleted As Boolean = False
    Private Shared _syncObject As Object = New Object

    ''' <summary>
    ''' Deletes only when the row is new or a transaction id could be obtained. The key is read
    ''' before and after the transaction starts, and the delete goes ahead only if the
    ''' BeginTransaction subscribers left the key unchanged. A successful delete sets IsDeleted and
    ''' marks SaveMode as modified.
    ''' </summary>
    Public Overrides Sub Delete()
      Dim oldPkey = CStr(Me(Me.Table.GetKeyColumn))
      If Me.RowState <> DataRowState.Added Then
        CreateTransactionId(Me)
      End If
      Dim currentPkey = CStr(Me(Me.Table.GetKeyColumn))
      If Not String.IsNullOrEmpty(Me.TransactionId) OrElse Me.RowState = DataRowState.Added Then
        If oldPkey = currentPkey Then
          MyBase.Delete()
          If Me.RowState = DataRowState.Deleted Then
            _deleted = True
            Me.SaveMode = enumSaveMode.modified
          End If
        End If
      End If
    End Sub
    Public ReadOnly Property IsDeleted As Boolean
      Get
        Return _deleted
      End Get
    End Property

    Public Sub New(ByVal t As ObroFen.Data.ModelTable)
      MyBase.New(t)
      ' Any change of the ¤Status column refreshes all cell appearances of this row.
      MyBase.AddHandler(New System.ComponentModel.PropertyChangedEventHandler(AddressOf StatusChanged), New String() {"¤Status"})
    End Sub

    ''' <summary>
    ''' Key read as text from the table's primary key column, or Nothing when there is none; only
    ''' this assembly can set it.
    ''' </summary>
    Public Property PKey() As String
      Get
        If Table.PrimaryKeyColumn IsNot Nothing Then
          Return CStr(Me(Table.PrimaryKeyColumn))
        End If
        Return Nothing
      End Get
      Friend Set(ByVal value As String)
        If Table.PrimaryKeyColumn IsNot Nothing Then
          Me(Table.PrimaryKeyColumn) = value
        End If
      End Set
    End Property

    Private _appearance As New Appearance
    Public ReadOnly Property Appearance As Appearance
      Get
        Return _appearance
      End Get
    End Property
    ''' <summary>
    ''' Selects which of the table's even/odd appearances the row uses as its base layer. It starts
    ''' at even, and a change refreshes the row's cells.
    ''' </summary>
    Private _evenOddOp As PatConstants.enumFieldColorOperands = enumFieldColorOperands.even
    Public Property EvenOddOp As PatConstants.enumFieldColorOperands
      Get
        Return _evenOddOp
      End Get
      Set(value As PatConstants.enumFieldColorOperands)
        If _evenOddOp <> value Then
          _evenOddOp = value
          UpdateRowAppearance()
        End If
      End Set
    End Property

    ''' <summary>
    ''' Returns the key of the first expression tagged with QUVIST01PKEY (see
    ''' SetQuickViewExpression) that is true for this row, in the table's expression order;
    ''' otherwise the table's default quick-view key.
    ''' </summary>
    Public ReadOnly Property QuViPkey As String
      Get
        For Each e In Table.Expressions
          If e.ExtendedProperties.ContainsKey("QUVIST01PKEY") AndAlso
             Me(e) = True Then
            Return CStr(e.ExtendedProperties("QUVIST01PKEY"))
          End If
        Next
        Return CType(Table, ModelTable).DefaultQuViPkey
      End Get
    End Property
    Private Sub StatusChanged(sender As Object, e As System.ComponentModel.PropertyChangedEventArgs)
      UpdateRowAppearance()
    End Sub
    Protected Overrides Sub OnRowStateChanged(ByVal e As ObroFen.ComponentModel.PropertyChangedEventArgs(Of System.Data.DataRowState))
      MyBase.OnRowStateChanged(e)
      UpdateRowAppearance()
    End Sub

    ''' <summary>
    ''' Refreshes every column's cell appearance, creating missing ones through CellAppearances;
    ''' detached rows are skipped.
    ''' </summary>
    Private Sub UpdateRowAppearance()
      If Not Me.RowState = DataRowState.Detached Then
        For Each column As ModelColumn In Table.Columns
          CellAppearances(column.Name).UpdateAppearance()
        Next
      End If
    End Sub
    ''' <summary>
    ''' The base handler always runs, because PropertyChangedHandlerDefined is overridden to True.
    ''' For table columns not starting with ¤, a column with colour rules refreshes its cell. A user
    ''' edit then starts CellValueChanged only when the row is Modified and has no transaction id,
    ''' the row is not busy, and the table is neither rejecting nor loading. Example: the first edit
    ''' of a loaded row starts a transaction, while further edits made while the id is set are not
    ''' routed again.
    ''' </summary>
    Protected Overrides Sub OnPropertyChanged(ByVal e As ObroFen.Data.ComponentModel.PropertyChangedEventArgs)
      If MyBase.PropertyChangedHandlerDefined(e.Column) Then
        MyBase.OnPropertyChanged(e)
      End If
      If Table.Columns.ContainsColumn(e.PropertyName) AndAlso Not e.PropertyName.StartsWith("¤") Then
        If CType(Table, ModelTable).ColumnsNotifiedByExpressions.ContainsKey(e.PropertyName) Then
          CellAppearances(e.PropertyName)?.UpdateAppearance()
        End If
        If Not Busy AndAlso
           Not CType(Table, ModelTable).IsRejecting AndAlso
           Not CType(Table, ModelTable).IsLoading AndAlso
           String.IsNullOrEmpty(TransactionId) AndAlso
           Me.RowState = DataRowState.Modified Then

          CellValueChanged(Me, e.PropertyName, e.OldValue, e.NewValue)
        End If
      End If
    End Sub
    Protected Overrides ReadOnly Property PropertyChangedHandlerDefined(Optional ByVal column As ModelColumn = Nothing) As Boolean
      Get
        Return True
      End Get
    End Property

    Private _transId As String

    ''' <summary>
    ''' Raises a property change only when the id actually changes; DoAcceptChanges clears it.
    ''' </summary>
    Public Property TransactionId As String
      Get
        Return _transId
      End Get
      Set(value As String)
        If value <> _transId Then
          Dim old As Object = _transId
          _transId = value
          OnPropertyChanged(Of String)(NameOf(TransactionId), CStr(old), value)
        End If
      End Set
    End Property

    ''' <summary>
    ''' Topmost ancestor, found by following ParentRow; a row without a parent is its own main row.
    ''' </summary>
    Public ReadOnly Property MainRow As ModelRow
      Get
        If Me.ParentRow Is Nothing Then
          Return Me
        Else
          Return CType(Me.ParentRow, ModelRow).MainRow
        End If
      End Get
    End Property

    ''' <summary>
    ''' True while CellValueChanged's work for this row runs, so the writes that work makes do not
    ''' re-enter it through OnPropertyChanged.
    ''' </summary>
    Private _busy As Boolean

    Public ReadOnly Property Busy As Boolean
      Get
        Return _busy
      End Get
    End Property

    ''' <summary>
    ''' Obtains a transaction id for an edit and applies the new value under it. It acts only on
    ''' Added or Modified rows whose main table is not loading and whose field is not internal (¤).
    ''' If the main row already has an id, the id is copied and the value is written. Otherwise the
    ''' work runs synchronously when async is False or when the thread is not thread 1, and
    ''' asynchronously by BeginInvoke in the remaining case; Busy stays True until the work ends.
    ''' </summary>
    Public Sub CellValueChanged(row As ModelRow, ByVal fieldName As String, ByVal oldValue As Object, ByVal newValue As Object, Optional async As Boolean = True, Optional resultProcessor As Action(Of Object) = Nothing)

      If Not (Not {DataRowState.Added, DataRowState.Modified}.Contains(row.RowState) OrElse row.MainRow.Table.IsLoading OrElse fieldName.StartsWith("¤")) AndAlso
         row.MainRow IsNot Nothing AndAlso row.Table IsNot Nothing Then
        row.TransactionId = row.MainRow.TransactionId

        If String.IsNullOrEmpty(row.TransactionId) Then
          _busy = True
          Dim rowSet As New Action(Of ModelRow, String, Object, Object)(
            Sub(r As ModelRow, field As String, oldVal As Object, newVal As Object)
              Dim currentPkey As String, parentPkey As String
              Try
                currentPkey = CStr(r(r.Table.GetKeyColumn, DataRowVersion.Original))
                parentPkey = CStr(r.MainRow(r.MainRow.Table.GetKeyColumn, DataRowVersion.Original))

                ' No id means the transaction was refused: the old value is put back, the row's
                ' changes are rejected, and TransactionFailedEvent and CancelEditRow are raised.
                Dim pKey = ListHelper.CreateTransactionId(r)
                If String.IsNullOrEmpty(pKey) Then
                  r.TransactionId = Nothing
                  If Not String.IsNullOrEmpty(field) Then
                    r(field) = oldVal
                  End If
                  r.RejectChanges()
                  r.RaiseTransactionFailedEvent(r, parentPkey)
                  r.RaiseCancelEditRow()
                Else
                  If Not String.IsNullOrEmpty(field) Then
                    If r.RowState = DataRowState.Added Then
                      r.ServerConflict.Remove(field)
                    Else
                      ' The value the row holds once the transaction has started is compared with
                      ' the edit. Example: old A, user B and row now C record a conflict with
                      ' server C and user B, while a row value of A or B removes any conflict. A
                      ' row value of Nothing is a conflict when both old and new are set. For an
                      ' Added row the field's conflict is simply removed.
                      Dim serverValue = r(field)

                      If serverValue Is Nothing AndAlso Not oldVal Is Nothing AndAlso Not newVal Is Nothing Then
                        r.ServerConflict.Add(field, r(field), newVal)
                      ElseIf Not serverValue Is Nothing AndAlso
                             Not serverValue.Equals(oldVal) AndAlso
                             Not serverValue.Equals(newVal) Then
                        r.ServerConflict.Add(field, r(field), newVal)
                      Else
                        r.ServerConflict.Remove(field)
                      End If
                    End If
                    ' The user's value is written last, so it wins on the row while the server
                    ' value stays in ServerConflict.
                    r(field) = newVal
                  End If
                  ' An edit on an Unchanged row still marks it modified, and SetModified also
                  ' marks an Unchanged parent.
                  If r.RowState = DataRowState.Unchanged Then r.SetModified()
                  If Not String.IsNullOrEmpty(field) Then
                    If resultProcessor IsNot Nothing Then
                      ' resultProcessor receives the field's value after the write.
                      resultProcessor(r(field))
                    End If
                  End If
                End If
              Catch ex As Exception
                ' Any exception ends the operation. Listeners are told through TransactionFailedEvent,
                ' whose key is Nothing when the throw came before the main row's key was read. The
                ' row is left as it is, and the busy flag is reset.
                r.RaiseTransactionFailedEvent(r, parentPkey)
                _busy = False
              End Try
            End Sub)

          ' Thread 1 is treated as the UI thread: only there, and only with async, is the work
          ' pushed off by BeginInvoke, whose callback resets Busy.
          If Not async OrElse Thread.CurrentThread.ManagedThreadId > 1 Then
            rowSet.Invoke(row, fieldName, oldValue, newValue)
            _busy = False
          Else
            rowSet.BeginInvoke(row, fieldName, oldValue, newValue,
                               Sub(ar)
                                 _busy = False
                               End Sub, Me)
          End If
        Else
          ' With an existing id, the value is written directly without a conflict check.
          If Not String.IsNullOrEmpty(fieldName) Then
            row(fieldName) = newValue
          End If
          _busy = False

        End If
      End If

    End Sub

    ''' <summary>
    ''' Loads values from a DataRow. With keyColumnName, columns are matched through their column
    ''' function rather than by name. Otherwise, matched by name: an Added row keeps its values and
    ''' drops conflicts; a Modified row keeps the user's values and records a conflict where the
    ''' server value differs from both original and current; any other row takes the server value.
    ''' Example: original 5, current 7 and server 9 give a conflict with server 9 and user 7, while
    ''' server 5 or 7 removes it. OnDataLoaded runs for every non-null source.
    ''' </summary>
    Public Overrides Sub LoadDataRow(ByVal source As DataRow, Optional ByVal keyColumnName As String = Nothing)
      If source IsNot Nothing Then
        If keyColumnName IsNot Nothing Then
          Dim columns As New ObroFen.Collections.Generic.PeerToPeerDictionary(Of String, ModelColumn)(StringComparer.OrdinalIgnoreCase)
          For Each col As ModelColumn In MyBase.Container.Columns
            columns.Add(CommonFunctions.GetColumnFunction(col.GetEffectiveColumn(Me), keyColumnName), col)
          Next
          For Each column As DataColumn In source.Table.Columns
            Dim mc = columns(CommonFunctions.GetColumnFunction(column, source))
            If mc IsNot Nothing Then
              Me(mc) = CommonFunctions.NVL(source, column, mc.DefaultValue)
            End If
          Next
        Else
          For Each column As DataColumn In source.Table.Columns
            Dim mc = MyBase.Container.Columns(column.ColumnName)
            If mc IsNot Nothing Then
              If Me.RowState = DataRowState.Added Then
                Me.ServerConflict.Remove(column.ColumnName)
              ElseIf Me.RowState = DataRowState.Modified Then
                Dim serverValue = Lib04.Common.CommonFunctions.CommonFunctions.NVL(source, column, Nothing)
                ' A missing server value is replaced by the value GetDefaultInsteadOfDbNull gives
                ' for the column type before the comparison.
                If serverValue Is Nothing Then serverValue = Lib04.Common.CommonFunctions.CommonFunctions.GetDefaultInsteadOfDbNull(column.DataType)
                Dim currentValue = Me(mc, DataRowVersion.Current)
                Dim originalValue = Me(mc, DataRowVersion.Original)
                If serverValue Is Nothing AndAlso Not originalValue Is Nothing AndAlso Not currentValue Is Nothing Then
                  Me.ServerConflict.Add(column.ColumnName, serverValue, currentValue)
                ElseIf Not serverValue Is Nothing AndAlso
                         Not serverValue.Equals(originalValue) AndAlso
                         Not serverValue.Equals(currentValue) Then

                  Me.ServerConflict.Add(column.ColumnName, serverValue, currentValue)
                Else
                  Me.ServerConflict.Remove(column.ColumnName)
                End If
              Else
                Me(mc) = CommonFunctions.NVL(source, column, mc.DefaultValue)
              End If
            End If
          Next
        End If
        OnDataLoaded(source)
      End If
    End Sub

    ''' <summary>
    ''' Created on first access; HasServerConflict reads the field directly and does not create it.
    ''' </summary>
    Private _serverConflict As ServerConflictObject
    Public ReadOnly Property ServerConflict As ServerConflictObject
      Get
        If _serverConflict Is Nothing Then
          _serverConflict = New ServerConflictObject(Me)
        End If
        Return _serverConflict
      End Get
    End Property

    Public ReadOnly Property HasServerConflict As Boolean
      Get
        Return _serverConflict IsNot Nothing AndAlso _serverConflict.Count > 0
      End Get
    End Property

    Public Class ServerConflictObject

      ''' <summary>
      ''' Maps a field name to its ServerConflictElement; there is one entry per field, and a later
      ''' Add replaces the earlier one.
      ''' </summary>
      Private _internal As New Hashtable

      Public Class ServerConflictElement

        Public Property FieldName As String
        Public Property ServerValue As Object
        Public Property UserValue As Object
        Public Property Row As ModelRow
        Public Property CellEditor As FrameworkElement

      End Class

      Default Public ReadOnly Property Item(ByVal fieldName As String) As ServerConflictElement
        Get
          Return CType(_internal(fieldName), ServerConflictElement)
        End Get
      End Property

      Public ReadOnly Property Count As Integer
        Get
          Return _internal.Count
        End Get
      End Property

      Private _row As ModelRow
      Public Sub New(row As ModelRow)
        _row = row
      End Sub
      ''' <summary>
      ''' Replaces any earlier conflict of the field and reports the old and new elements through
      ''' the row's ServerConflictOccured event and a ServerConflict property change.
      ''' </summary>
      Public Sub Add(ByVal fieldName As String, ByVal serverValue As Object, ByVal userValue As Object)
        Dim e As New ServerConflictOccuredEventArgs With {
        .OldValue = CType(_internal(fieldName), ServerConflictElement)
      }
        _internal(fieldName) = New ServerConflictElement With {
        .FieldName = fieldName,
        .ServerValue = serverValue,
        .Row = _row,
        .UserValue = userValue
      }
        e.NewValue = CType(_internal(fieldName), ServerConflictElement)
        _row.OnServerConflictOccured(e)
      End Sub
      ''' <summary>
      ''' Raises the events even when the field had no conflict, with Nothing as both the old and
      ''' the new value.
      ''' </summary>
      Public Sub Remove(ByVal fieldName As String)
        Dim e As New ServerConflictOccuredEventArgs With {
           .OldValue = CType(_internal(fieldName), ServerConflictElement)
        }
        _internal.Remove(fieldName)
        e.NewValue = Nothing
        _row.OnServerConflictOccured(e)
      End Sub

      ''' <summary>
      ''' Removes the fields one by one from the end, so each removal raises its events; the key
      ''' list is read again after each removal.
      ''' </summary>
      Public Sub RemoveAll()
        For i = _internal.Keys.Count - 1 To 0 Step -1
          Remove(CStr(_internal.Keys.Cast(Of Object)().ElementAt(i)))
        Next
        _internal.Clear()
      End Sub
    End Class

    Public Class ServerConflictOccuredEventArgs
      Inherits EventArgs

      Public Property OldValue As ServerConflictObject.ServerConflictElement
      Public Property NewValue As ServerConflictObject.ServerConflictElement
    End Class

    Public Delegate Sub ServerConflictOccuredEventHandler(sender As Object, e As EventArgs)

    Public Event ServerConflictOccured As ServerConflictOccuredEventHandler

    ''' <summary>
    ''' Raises the event first, then a property change on ServerConflict that carries the same old
    ''' and new elements.
    ''' </summary>
    Friend Sub OnServerConflictOccured(ByVal e As ServerConflictOccuredEventArgs)
      RaiseEvent ServerConflictOccured(Me, e)
      OnPropertyChanged(Of ServerConflictObject.ServerConflictElement)(NameOf(ServerConflict), e.OldValue, e.NewValue)
    End Sub

    ''' <summary>
    ''' SaveMode starts as unchanged and returns to it in DoAcceptChanges; edits, state changes and
    ''' deletion set modified.
    ''' </summary>
    Public Enum enumSaveMode As Integer
      modified = 0
      pending = 1
      unchanged = 2
    End Enum
    Private _saveMode As enumSaveMode = enumSaveMode.unchanged
    ''' <summary>
    ''' Setting modified propagates up through every ancestor ModelRow, and each one raises its own
    ''' change. A property change is raised even when the value is the same.
    ''' </summary>
    Public Property SaveMode As enumSaveMode
      Get
        Return _saveMode
      End Get
      Set(value As enumSaveMode)
        Dim oldMode = _saveMode
        _saveMode = value
        If value = enumSaveMode.modified AndAlso TypeOf Me.ParentRow Is ModelRow Then
          DirectCast(Me.ParentRow, ModelRow).SaveMode = enumSaveMode.modified
        End If
        OnPropertyChanged(New ObroFen.ComponentModel.PropertyChangedEventArgs(Of enumSaveMode)(NameOf(SaveMode), oldMode, value))
      End Set
    End Property

    ''' <summary>
    ''' Also marks an Unchanged parent Modified, so a child edit makes the parent appear changed
    ''' too.
    ''' </summary>
    Public Overrides Sub SetModified()
      MyBase.SetModified()
      If Not Me.ParentRow Is Nothing AndAlso Me.ParentRow.RowState = DataRowState.Unchanged Then
        Me.ParentRow.SetModified()
      End If
      Me.SaveMode = enumSaveMode.modified
    End Sub
    ''' <summary>
    ''' Any state other than Detached or Unchanged also sets SaveMode to modified.
    ''' </summary>
    Protected Overrides Sub SetRowState(ByVal value As DataRowState)
      MyBase.SetRowState(value)
      If value <> DataRowState.Detached AndAlso
         value <> DataRowState.Unchanged Then
        Me.SaveMode = enumSaveMode.modified
      End If
    End Sub

    Public Overrides Sub SetAdded()
      MyBase.SetAdded()
      If Not Me.ParentRow Is Nothing AndAlso Me.ParentRow.RowState = DataRowState.Unchanged Then
        Me.ParentRow.SetModified()
      End If
      Me.SaveMode = enumSaveMode.modified
    End Sub
    ''' <summary>
    ''' Left empty, so accepting a single row has no effect. Rows commit only through
    ''' DoAcceptChanges, which ModelTable.AcceptChanges calls.
    ''' </summary>
    Public Overrides Sub AcceptChanges()
    End Sub
    ''' <summary>
    ''' Commits the row, resets SaveMode and clears the transaction id, so the next edit starts a
    ''' new transaction.
    ''' </summary>
    Public Sub DoAcceptChanges()
      MyBase.AcceptChanges()
      Me.SaveMode = enumSaveMode.unchanged
      Me.TransactionId = Nothing
    End Sub

    Public Event InitNewRowEvent As EventHandler(Of InitNewRowEventArgs)
    Public Event TransactionFailedEvent As EventHandler(Of TransactionEventArgs)
    Public Event WriteDataEvent As EventHandler(Of TransactionEventArgs)

    Public Delegate Sub CancelEditRowEventHandler()
    Public Event CancelEditRow As CancelEditRowEventHandler

    Public Delegate Sub RefreshRowEventHandler()
    Public Event RefreshRow As RefreshRowEventHandler

    Public Delegate Sub ValidateRowEventHandler(ByVal row As ModelRow)
    Public Event ValidateRow As ValidateRowEventHandler

    Friend Sub RaiseCancelEditRow()
      RaiseEvent CancelEditRow()
    End Sub
    Friend Sub RaiseTransactionFailedEvent(ByVal r As ModelRow, mainPkey As String)
      RaiseEvent TransactionFailedEvent(r, New TransactionEventArgs(mainPkey))
    End Sub

    Private _cellAppearances As Dictionary(Of String, CellAppearance) = New Dictionary(Of String, CellAppearance)

    ''' <summary>
    ''' Created on demand for each column name and computed once when created; returns Nothing after
    ''' Dispose.
    ''' </summary>
    Public ReadOnly Property CellAppearances(col As String) As CellAppearance
      Get
        If _cellAppearances IsNot Nothing Then
          Dim result As CellAppearance = Nothing
          If Not _cellAppearances.TryGetValue(col, result) Then
            result = New CellAppearance(Me, col)
            _cellAppearances.Add(col, result)
            result.UpdateAppearance()
          End If
          Return result
        End If
        Return Nothing
      End Get
    End Property

    ''' <summary>
    ''' Disposes and removes every cell appearance, then detaches the ¤Status handler attached in
    ''' the constructor.
    ''' </summary>
    Protected Overrides Sub Dispose(disposing As Boolean)
      MyBase.Dispose(disposing)
      If _cellAppearances IsNot Nothing Then
        For i = _cellAppearances.Count - 1 To 0 Step -1
          _cellAppearances(_cellAppearances.Keys(i)).Dispose()
          _cellAppearances.Remove(_cellAppearances.Keys(i))
        Next
        _cellAppearances.Clear()
        _cellAppearances = Nothing
      End If

      MyBase.RemoveHandler(New System.ComponentModel.PropertyChangedEventHandler(AddressOf StatusChanged), New String() {"¤Status"})
    End Sub
  End Class

  ''' <summary>
  ''' Appearance of one cell, computed from the table's even/odd appearance, the column definition
  ''' and the column's colour rules. Updates are posted to the dispatcher obtained when a cell
  ''' editor is registered; without a dispatcher nothing is applied.
  ''' </summary>
  Public Class CellAppearance
    Inherits Appearance

    Private _col As String
    Private _row As ModelRow

    Public Sub New()
    End Sub

    Public Sub New(ByVal row As ModelRow, ByVal col As String)
      _row = row
      _col = col
    End Sub
    Private ReadOnly Property ColumnDefinition As LISTST01View.LISTST01RowView
      Get
        ' Column definition set through IModelColumn.ListDefinition, or Nothing.
        If TypeOf (ModelColumn) Is IModelColumn Then
          Return CType(CType(ModelColumn, IModelColumn).ListDefinition, LISTST01View.LISTST01RowView)
        End If
        Return Nothing
      End Get
    End Property
    Private ReadOnly Property ModelColumn As ModelColumn
      Get
        Return _row?.Table.Columns(_col)
      End Get
    End Property
    ''' <summary>
    ''' Registering an editor supplies the dispatcher, so the appearance is computed right away.
    ''' </summary>
    Public Overrides Sub RegisterLightweightCellEditor(lwc As FrameworkElement)
      MyBase.RegisterLightweightCellEditor(lwc)
      UpdateAppearance()
    End Sub
    ''' <summary>
    ''' Works only for loaded tables. On thread 1 the work moves to a pool thread; on any other
    ''' thread it runs inline. Either way UpdateAppearanceCore posts the actual change to the
    ''' dispatcher.
    ''' </summary>
    Public Sub UpdateAppearance()
      If _row?.Table.IsLoaded = ObroFen.Common.Enums.enumTriState.true Then
        If Thread.CurrentThread.ManagedThreadId = 1 Then
          ObroFen.Threading.ThreadPool.Execute(Sub()
                                                             UpdateAppearanceCore()
                                                           End Sub)
        Else
          UpdateAppearanceCore()
        End If
      End If
    End Sub

    ''' <summary>
    ''' Posts the computation at Render priority, starting from the current values. The layers are
    ''' the table's even/odd appearance, then the column definition when its CELLAPPEARANCE is 1,
    ''' then the colour rules, secondary before primary so that a matching primary rule wins; within
    ''' one list the last true rule wins. If no layer applies, IsValid ends False and the values
    ''' stay as they were.
    ''' </summary>
    Private Sub UpdateAppearanceCore()
      If Dispatcher IsNot Nothing Then
        SyncLock Me
          Dispatcher.BeginInvoke(
            Sub(bc As Brush, fc As Brush, fs As FontStyle, fw As FontWeight, u As Boolean, s As Boolean, row As ModelRow, col As String)

              Dim BackgroundValue As Brush = bc
              Dim ForegroundValue As Brush = fc
              Dim FontStyleValue As FontStyle = fs
              Dim FontWeightValue As FontWeight = fw
              Dim UnderlineValue As Boolean = u
              Dim StrikethroughValue As Boolean = s
              ' IsValid is False while the values are computed and stays False when no layer
              ' applied.
              IsValid = False
              If row IsNot Nothing Then
                Dim ValueSetBySpecialRowCalc As Boolean = False
                If CType(row.Table, ModelTable).Appearance(row.EvenOddOp) IsNot Nothing Then
                  ValueSetBySpecialRowCalc = True
                  With CType(row.Table, ModelTable).Appearance(row.EvenOddOp)
                    BackgroundValue = .Background
                    ForegroundValue = .Foreground
                    FontStyleValue = .FontStyle
                    FontWeightValue = .FontWeight
                    UnderlineValue = .Underline
                    StrikethroughValue = .Strikethrough
                  End With
                End If

                If ColumnDefinition IsNot Nothing Then
                  If ColumnDefinition.LISTST01_CELLAPPEARANCE = 1 Then
                    ' The column definition's colours are parsed by ColorConverter; this layer
                    ' does not set strikethrough.
                    BackgroundValue = New System.Windows.Media.SolidColorBrush(CType(System.Windows.Media.ColorConverter.ConvertFromString(ColumnDefinition.LISTST01_BACKGROUND), System.Windows.Media.Color))
                    ForegroundValue = New System.Windows.Media.SolidColorBrush(CType(System.Windows.Media.ColorConverter.ConvertFromString(ColumnDefinition.LISTST01_FOREGROUND), System.Windows.Media.Color))
                    FontStyleValue = If(ColumnDefinition.LISTST01_ITALIC, System.Windows.FontStyles.Italic, System.Windows.FontStyles.Normal)
                    FontWeightValue = If(ColumnDefinition.LISTST01_BOLD, System.Windows.FontWeights.Bold, System.Windows.FontWeights.Normal)
                    UnderlineValue = ColumnDefinition.LISTST01_UNDERLINE
                    ValueSetBySpecialRowCalc = True
                  End If
                End If

                If CType(row.Table, ModelTable).ColumnsNotifiedByExpressions.ContainsKey(col) Then
                  Dim emphasis = {ModelTable.ColorEmphasis.secondary, ModelTable.ColorEmphasis.primary}
                  For Each colorMod In emphasis
                    If CType(row.Table, ModelTable).ColumnsNotifiedByExpressions(col).ContainsKey(colorMod) Then
                      For Each e In CType(row.Table, ModelTable).ColumnsNotifiedByExpressions(col)(colorMod)
                        If CBool(row(e)) Then
                          ValueSetBySpecialRowCalc = True
                          Dim exprAppearance = CType(e.ExtendedProperties("Appearance"), Appearance)
                          BackgroundValue = exprAppearance.Background
                          ForegroundValue = exprAppearance.Foreground
                          FontStyleValue = exprAppearance.FontStyle
                          FontWeightValue = exprAppearance.FontWeight
                          UnderlineValue = exprAppearance.Underline
                          StrikethroughValue = exprAppearance.Strikethrough
                        End If
                      Next
                    End If
                  Next
                End If

                If ValueSetBySpecialRowCalc Then
                  ' A Nothing brush marks that colour invalid and leaves the old brush in place.
                  If BackgroundValue IsNot Nothing Then
                    Background = BackgroundValue
                    BackgroundIsValid = True
                  Else
                    BackgroundIsValid = False
                  End If
                  If ForegroundValue IsNot Nothing Then
                    Foreground = ForegroundValue
                    ForegroundIsValid = True
                  Else
                    ForegroundIsValid = False
                  End If
                  FontStyle = FontStyleValue
                  FontWeight = FontWeightValue
                  Underline = UnderlineValue
                  Strikethrough = StrikethroughValue
                  IsValid = True
                End If
              End If
            End Sub,
            System.Windows.Threading.DispatcherPriority.Render, Background, Foreground, FontStyle, FontWeight, _underline, _strikethrough, _row, _col)
        End SyncLock
      End If

    End Sub

    ''' <summary>
    ''' Drops the row, so later updates do nothing; ModelRow.Dispose calls it.
    ''' </summary>
    Public Sub Dispose()
      _row = Nothing
    End Sub
  End Class

  ''' <summary>
  ''' Bindable set of cell styling values. Each setter raises PropertyChanged only when the value
  ''' differs. Brushes are frozen when set, so a brush built on another thread can be used on the
  ''' dispatcher thread.
  ''' </summary>
  Public Class Appearance
    Implements INotifyPropertyChanged

    Protected _isValid As Boolean = False
    Public Property IsValid As Boolean
      Get
        Return _isValid
      End Get
      Set(value As Boolean)
        If value <> _isValid Then
          _isValid = value
          OnPropertyChanged(NameOf(IsValid))
        End If
      End Set
    End Property

    Private _backgroundIsValid As Boolean = False
    Public Property BackgroundIsValid As Boolean
      Get
        Return _backgroundIsValid
      End Get
      Set(value As Boolean)
        If value <> _backgroundIsValid Then
          _backgroundIsValid = value
          OnPropertyChanged(NameOf(BackgroundIsValid))
        End If
      End Set
    End Property

    ''' <summary>
    ''' Both brushes start transparent. AppendColors defaults a missing fore colour to black
    ''' instead. The WPF values are held as Object and made on first use, so that the type loads
    ''' and is made where there is no WPF (Mono).
    ''' </summary>
    Protected _background As Object
    Public Property Background As Brush
      Get
        If _background Is Nothing Then _background = System.Windows.Media.Brushes.Transparent
        Return CType(_background, Brush)
      End Get
      Set(value As Brush)
        If value IsNot Background Then
          _background = value
          value.Freeze()
          OnPropertyChanged(NameOf(Background))
        End If
      End Set
    End Property

    Private _foregroundIsValid As Boolean = False
    Public Property ForegroundIsValid As Boolean
      Get
        Return _foregroundIsValid
      End Get
      Set(value As Boolean)
        If value <> _foregroundIsValid Then
          _foregroundIsValid = value
          OnPropertyChanged(NameOf(ForegroundIsValid))
        End If
      End Set
    End Property

    Protected _foreground As Object
    Public Property Foreground As Brush
      Get
        If _foreground Is Nothing Then _foreground = System.Windows.Media.Brushes.Transparent
        Return CType(_foreground, Brush)
      End Get
      Set(value As Brush)
        If Not value Is Foreground Then
          _foreground = value
          value.Freeze()
          OnPropertyChanged(NameOf(Foreground))
        End If
      End Set
    End Property

    Protected _fontWeight As Object
    Public Property FontWeight As FontWeight
      Get
        If _fontWeight Is Nothing Then _fontWeight = FontWeights.Normal
        Return CType(_fontWeight, FontWeight)
      End Get
      Set(value As FontWeight)
        If value <> FontWeight Then
          _fontWeight = value
          OnPropertyChanged(NameOf(FontWeight))
        End If
      End Set
    End Property

    Protected _fontStyle As Object
    Public Property FontStyle As FontStyle
      Get
        If _fontStyle Is Nothing Then _fontStyle = FontStyles.Normal
        Return CType(_fontStyle, FontStyle)
      End Get
      Set(value As FontStyle)
        If value <> FontStyle Then
          _fontStyle = value
          OnPropertyChanged(NameOf(FontStyle))
        End If
      End Set
    End Property

    Protected _underline As Boolean = False
    Public Property Underline As Boolean
      Get
        Return _underline
      End Get
      Set(value As Boolean)
        If value <> _underline Then
          _underline = value
          OnPropertyChanged(NameOf(Underline))
        End If
      End Set
    End Property
    Protected _strikethrough As Boolean = False
    Public Property Strikethrough As Boolean
      Get
        Return _strikethrough
      End Get
      Set(value As Boolean)
        If value <> _strikethrough Then
          _strikethrough = value
          OnPropertyChanged(NameOf(Strikethrough))
        End If
      End Set
    End Property

    ''' <summary>
    ''' Takes the editor's dispatcher; a Nothing editor leaves the current dispatcher in place.
    ''' </summary>
    Public Overridable Sub RegisterLightweightCellEditor(lwc As FrameworkElement)
      If lwc IsNot Nothing Then
        Dispatcher = lwc.Dispatcher
      End If
    End Sub
    Public Property Dispatcher As System.Windows.Threading.Dispatcher

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Private Sub OnPropertyChanged(ByVal name As String)
      RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(name))
    End Sub
  End Class

  Public Class BeginTransactionEventArgs
    Inherits TransactionEventArgs

    Public Sub New(ByVal pKey As String)
      'Leave TransactionId attribute Nothing
      MyBase.New(pKey)
    End Sub

    'TransactionId must be set by subscriber to receive right batchIds in subsequent collected column updates
    Public Shadows Property TransactionId As String
      Get
        Return _transactionId
      End Get
      Set(ByVal value As String)
        ' Only the first non-empty id is kept, so a later subscriber cannot overwrite it.
        If _transactionId = "" Then
          _transactionId = value
        End If
      End Set
    End Property
  End Class

  ''' <summary>
  ''' Carries the main row key and, from the two-argument constructor, a transaction id; that
  ''' constructor takes the id first and the key second.
  ''' </summary>
  Public Class TransactionEventArgs
    Inherits EventArgs

    Private _pKey As String
    Public ReadOnly Property PKey As String
      Get
        Return _pKey
      End Get
    End Property
    Public Sub New(ByVal pKey As String)
      _pKey = pKey
    End Sub
    Public Sub New(ByVal transactionId As String, ByVal pkey As String)
      Me.New(pkey)
      _transactionId = transactionId
    End Sub

    Protected _transactionId As String
    Public ReadOnly Property TransactionId As String
      Get
        Return _transactionId
      End Get
    End Property

  End Class

  Public Class InitNewRowEventArgs
    Inherits EventArgs

    Private _transactionId As String
    Private _row As DataRow

    Private _pKeyColIndex As Integer

    Public Property TransactionId As String
      Get
        Return _transactionId
      End Get
      Set(value As String)
        ' Only the first non-empty id is kept.
        If _transactionId = "" Then
          _transactionId = value
        End If
      End Set
    End Property

    Public ReadOnly Property Row As DataRow
      Get
        Return _row
      End Get
    End Property

    Public ReadOnly Property PKeyColIndex As Integer
      Get
        Return _pKeyColIndex
      End Get
    End Property
    ''' <summary>
    ''' PKeyColIndex becomes -1 when the flag is True and 0 when it is False.
    ''' </summary>
    Public Sub New(ByVal row As DataRow, ByVal pKeyColIndex As Boolean)
      _row = row
      _pKeyColIndex = If(pKeyColIndex, -1, 0)
    End Sub
  End Class

End Class
End Namespace
