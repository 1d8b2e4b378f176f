' Gives model tables that belong to a ModelDocument a shared base: environment queries go to that
' document, and each table gets a status view. A table built with a document takes the document,
' its supported MUL ids and its status view. A table built with a parent table copies the document
' and status view from the parent, so a whole tree of tables shares one status view. When no
' document status view exists, SetStatusView builds a private one-row status table. Column lookups
' by table and column name feed CreateRelation, and data-set exports pass through the document's
' back-conversion keyed by this table's name.
Imports System.ComponentModel
Imports Newtonsoft.Json
Imports ObroFen.Collections
Imports ObroFen.Data.Collections.Generic
Imports ObroFen.Data.Specialized.Interfaces

Namespace Data.Specialized

    Partial Public MustInherit Class ModelTable
        Inherits Data.ModelTable
        Implements ObroFen.Interfaces.IStatusViewProvider
        Implements IDataEnvironment

        Public Shared Shadows ReadOnly initialPrimaryKeyValue As String = String.Empty ' to differenciate from null value

        ''' <summary>
        ''' Set by the document constructor or copied from the parent table; it stays Nothing for
        ''' the name-only constructor and for a table built with a Nothing parent.
        ''' </summary>
        Private Shadows ReadOnly _document As ModelDocument

        Public ReadOnly Shadows Property Document As ModelDocument
            Get
                Return Me._document
            End Get
        End Property

        ''' <summary>
        ''' Shared by reference: a child table receives its parent's instance, and a status table
        ''' built in SetStatusView is pointed at the same view that wraps it.
        ''' </summary>
        Private _statusView As StatusView

        ' The table's environment is its document's.
        Private ReadOnly Property IDataEnvironment_Dispatcher As System.Windows.Threading.Dispatcher Implements IDataEnvironment.Dispatcher
            Get
                ' The null-conditional yields Nothing when the table has no document instead of
                ' throwing.
                Return CType(Document, IDataEnvironment)?.Dispatcher
            End Get
        End Property

        Private ReadOnly Property IDataEnvironment_IsGUICompatible As Boolean Implements IDataEnvironment.IsGUICompatible
            Get
                ' A table without a document reports False.
                Return Document IsNot Nothing AndAlso Document.IsGUICompatible
            End Get
        End Property

        Private Function IDataEnvironment_CreateMetadataEnvironment() As IDataEnvironment Implements IDataEnvironment.CreateMetadataEnvironment
            ' Nothing when there is no document.
            Return Document?.CreateMetadataEnvironment()
        End Function

        Public ReadOnly Property StatusView As StatusView Implements ObroFen.Interfaces.IStatusViewProvider.StatusView
            Get
                Return _statusView
            End Get
        End Property

        ''' <summary>
        ''' Constructs a ModelTable without parent table.
        ''' </summary>
        ''' <param name="name">Table name</param>
        Protected Sub New(ByVal name As String)
            ' No document is known, so SetStatusView builds a standalone status table for this
            ' table.
            MyBase.New(name, Nothing)
            SetStatusView(Nothing)
        End Sub

        Protected Sub New(ByVal name As String, ByVal document As ModelDocument)
            MyBase.New(name, Nothing)
            Me._document = document
            ' If() falls back to a new empty collection when there is no document or the document
            ' returns Nothing.
            Me._supportedMULIds = If(Me._document?.SupportedMULIds, New MULIdCollection())
            ' Runs after _document is set, so a document that already has a status view has that
            ' view reused.
            SetStatusView(document)
        End Sub

        ''' <summary>
        ''' Constructs a ModelTable with specified parent table.
        ''' </summary>
        ''' <param name="name">Table name</param>
        ''' <param name="parentTable">Parent table</param>
        Protected Sub New(ByVal name As String, ByVal parentTable As ModelTable)
            MyBase.New(name, parentTable)
            ' A Nothing parent behaves like the name-only constructor; otherwise document and
            ' status view come from the parent, and _supportedMULIds is not assigned here.
            If parentTable Is Nothing Then
                SetStatusView(Nothing)
            Else
                Me._document = parentTable._document
                Me._statusView = parentTable._statusView
            End If
        End Sub

        Private Sub SetStatusView(document As ModelDocument)
            Dim changingSaved As Boolean = False
            ' StatusTable is itself a ModelTable, so building one below re-enters this method
            ' through its constructor; skipping status tables stops that recursion.
            If Not TypeOf Me Is StatusView.StatusTable Then
                ' True both when there is no document and when the document has no status view;
                ' either way a fresh one-row status table is built.
                If document?.StatusView Is Nothing Then
                    Dim statusTable As StatusView.StatusTable = New StatusView.StatusTable(document)
                    Try
                        ' The Finally calls ExitLoading only if changingSaved came back True from
                        ' EnterLoading, so loading state is undone only when this call set it.
                        statusTable.EnterLoading(changingSaved)
                        statusTable.BeginInit()
                        Try
                            ' The single row is added between BeginInit and EndInit, and EndInit
                            ' runs even if adding the row throws.
                            statusTable.AddRow(statusTable.NewRow)
                        Finally
                            statusTable.EndInit()
                        End Try
                    Finally
                        If changingSaved Then statusTable.ExitLoading()
                    End Try
                    Me._statusView = New StatusView(ObroFen.Common.CommonFunctions.Self(statusTable))
                    ' Gives the status table the same view as this table, so it shares the view
                    ' instead of owning a separate one.
                    statusTable._statusView = Me._statusView
                    statusTable = Nothing
                    ' Returning here keeps the following assignment from reading a document that
                    ' may be Nothing.
                    Return
                End If
                Me._statusView = document.StatusView
            End If
        End Sub

        Protected Overridable Sub InitClass()
            ' Sets the synchronization flag to False, keyed by whether an IDX column exists;
            ' USERDATZUIDBERTable calls this after adding all its columns, so its IDX column is
            ' already counted.
            Me._rows.AllowIdxSynchronization(_columns.ContainsColumn("IDX")) = False
        End Sub

        ''' <summary>
        ''' Brings a clone's columns into line with this table. For positions the clone already has,
        ''' each MUL column's name is mapped onto the clone's base column. Columns only this table
        ''' has are copied with filters cleared, appended and mapped the same way. Extended
        ''' properties are copied last. Example: with 5 columns here and 3 in the clone, indices 0–2
        ''' are remapped and 3–4 are copied.
        ''' </summary>
        Protected Overridable Function InitClone(ByVal cloneOfMine As ModelTable) As ModelTable
            Dim cloneColumns As ModelColumnCollection(Of ModelColumn) = cloneOfMine._columns
            Dim column As ModelColumn, cloneColumn As ModelColumn
            For columnIndex As Integer = 0 To cloneColumns.Count - 1
                column = Me._columns(columnIndex)
                If column.IsMULColumn Then cloneColumns(column.MULBaseColumn.Name).MULColumnName(column.MULId) = column.Name
            Next
            For columnIndex As Integer = cloneColumns.Count To Me._columns.Count - 1
                column = Me._columns(columnIndex)
                cloneColumn = column.Copy()
                cloneColumn.Filters.Clear()
                cloneColumns.Add(cloneColumn)
                If column.IsMULColumn Then cloneColumns(column.MULBaseColumn.Name).MULColumnName(column.MULId) = cloneColumn.Name
            Next
            Me.ExtendedProperties.CopyTo(cloneOfMine.ExtendedProperties)
            Return cloneOfMine
        End Function

        ''' <summary>
        ''' listAccessors is ignored; the descriptors always describe RowType.
        ''' </summary>
        Public Overrides Function GetItemProperties(ByVal listAccessors() As PropertyDescriptor) As PropertyDescriptorCollection
            Return Me.GetItemProperties(Me.RowType)
        End Function

        ''' <summary>
        ''' Builds and caches the descriptors a binding sees, per row type. Columns are entered from
        ''' last to first, so of two columns whose names differ only by case the lower index wins.
        ''' The row type's own properties then overwrite any column of the same name, ignoring case.
        ''' Example: a column "value" and a row property "VALUE" leave only the property descriptor.
        ''' The lock guards the cache, so concurrent callers do not build the same row type twice.
        ''' </summary>
        Friend Overrides Function GetItemProperties(ByVal rowType As Type) As PropertyDescriptorCollection
            SyncLock Me._getItemPropertiesResults
                Dim result As PropertyDescriptorCollection = Nothing
                If Not Me._getItemPropertiesResults.TryGetValue(rowType, result) Then
                    Dim columnCount As Integer = Me._columns.Count
                    Dim properties As PropertyDescriptorCollection = TypeDescriptor.GetProperties(rowType)
                    ' Capacity covers every column plus every property, the largest number of
                    ' entries possible.
                    Dim propertiesDict As Dictionary(Of String, PropertyDescriptor) = New Dictionary(Of String, PropertyDescriptor)(columnCount + properties.Count, StringComparer.OrdinalIgnoreCase)
                    Dim descriptor As PropertyDescriptor
                    For i As Integer = columnCount - 1 To 0 Step -1
                        descriptor = Me._columns(i).ToPropertyDescriptor()
                        propertiesDict.Item(descriptor.Name) = descriptor
                    Next
                    For Each propertyDescriptor As PropertyDescriptor In properties
                        propertiesDict.Item(propertyDescriptor.Name) = propertyDescriptor
                    Next
                    result = New PropertyDescriptorCollection(System.Linq.Enumerable.ToArray(propertiesDict.Values))
                    Me._getItemPropertiesResults(rowType) = result
                End If
                Return result
            End SyncLock
        End Function

        Protected Overrides Function DataSetConvert(result As DataSet) As DataSet
            ' Both conversions delegate to ModelDocument's shared routines, keyed by this table's
            ' name.
            Return ModelDocument.DataSetConvert(result, Me.Name)
        End Function

        Private Function DataSetConvertBack(result As DataSet) As DataSet
            Return ModelDocument.DataSetConvertBack(result, Me.Name)
        End Function

        ''' <summary>
        ''' The table's name, as Column(TableName, columnName) takes it.
        ''' </summary>
        Public ReadOnly Property TableName As String
            Get
                Return Me.Name
            End Get
        End Property

        Public Const RowIdentifierColumnName As String = ModelColumn.RowIdentifierColumnName
        Public Const ParentRowIdentifierColumnName As String = ModelColumn.ParentRowIdentifierColumnName
        Public Const RowIndexColumnName As String = ModelColumn.RowIndexColumnName

        Default Public ReadOnly Property Column(tableName As String, columnName As String) As ModelColumn
            Get
                Dim table As Data.ModelTable = Me.Tables(tableName)
                ' When the table lookup yields Nothing, the result is Nothing rather than an
                ' exception, which CreateRelation tolerates.
                Return If(table Is Nothing, Nothing, table.Columns(columnName))
            End Get
        End Property

        Protected Function CreateRelation(ByVal name As String, ByVal parentColumn As ModelColumn, ByVal childColumn As ModelColumn, Optional ByVal nested As Boolean = False) As ModelRelation
            Dim result As ModelRelation
            ' The relation is created and added only when both columns exist; otherwise Nothing is
            ' returned and Relations is unchanged, so callers can pass Column(...) results
            ' directly.
            If parentColumn IsNot Nothing AndAlso childColumn IsNot Nothing Then
                result = New ModelRelation(name, parentColumn, childColumn, nested)
                Me.Relations.Add(result)
            Else
                result = Nothing
            End If
            Return result
        End Function

        Public Overrides Sub EndEdit()
            MyBase.EndEdit()
            ' Indices are rearranged only after the base edit has been committed.
            IndexManager.RearrangeIndices(Me)
        End Sub

        Protected Overrides Sub SetDefaultPropertyChangedHandler(container As ModelRowContainer)
            ' The document's row-change handler is registered before the base handler, and only
            ' when the table has a document.
            If Me._document IsNot Nothing Then container.AddHandler(_document._rowPropertyChanged, CType(Nothing, ModelRowBase), CType(Nothing, ModelColumn))
            MyBase.SetDefaultPropertyChangedHandler(container)
        End Sub

        Public Overrides Function ToDataSet() As DataSet
            ' Every data-set export runs back through the document's conversion under this table's
            ' name.
            Return DataSetConvertBack(MyBase.ToDataSet())
        End Function

        Public Overrides Function ToDataSet(converter As ModelRowContainer.ToDataTableConverter) As DataSet
            Return DataSetConvertBack(MyBase.ToDataSet(converter))
        End Function

        Public Overrides Sub ToJSON(ByRef writer As JsonTextWriter, ByRef relationWriter As JsonTextWriter)
            ' JSON export is forwarded unchanged; unlike ToDataSet, no back-conversion is applied.
            MyBase.ToJSON(writer, relationWriter)
        End Sub

        Public Overrides Sub ToJSON(converter As ModelRowContainer.ToJsonTableConverter, ByRef writer As JsonTextWriter, ByRef relationWriter As JsonTextWriter)
            MyBase.ToJSON(converter, writer, relationWriter)
        End Sub

    End Class

End Namespace
