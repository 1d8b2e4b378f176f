' Provides the GUI-side runtime document, listing and info classes for a list document, built on
' the base runtime types. ListDocument loads a DataTable through its DataSet, supplies a WPF
' dispatcher captured at construction, and builds its main view as a LISTINGVIEW over a new root
' LISTINGTable. Child tables are created as LISTINGTable as well. When a child loads, it flags its
' parent as having sub-lists and raises change notifications. Each table lazily resolves a list
' definition row, and column linking and visibility checks read that definition. LISTINFOVIEW
' repeats the view/table/row pattern without any of that linking.
Imports PO7DataClassLibrary
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.DataSource
Imports PO7DataClassLibrary.PS.LIST
Imports ObroFen.Data.Specialized, ObroFen.Common.Enums
Imports PO7DataClassLibrary.BaseTypes

Namespace Runtime

    Public Class ListDocument
        Inherits PO7DataClassLibrary.BaseTypes.Runtime.ListDocument
        Implements ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment

        ''' <summary>
        ''' Set by the field initializer when the document is constructed, so the Dispatcher
        ''' property returns this same instance for the document's whole lifetime.
        ''' </summary>
        Private _Dispatcher As System.Windows.Threading.Dispatcher = ObroFen.Data.Specialized.ModelDocument.GetDispatcher()

        ''' <summary>
        ''' Passes the table's own DataSet when it has one, so sibling tables and relations load
        ''' with it; otherwise a new DataSet holding only this table is loaded. Being Shadows, a
        ''' call made through a base-typed reference reaches the base Load instead.
        ''' </summary>
        Public Shadows Sub Load(ByVal dt As DataTable)
            Dim d = dt.DataSet
            If d Is Nothing Then
                d = New DataSet
                d.Tables.Add(dt)
            End If
            MyBase.Load(d)
        End Sub

        ''' <summary>
        ''' The metadata environment is built around this document instance.
        ''' </summary>
        Public Overrides Function CreateMetadataEnvironment() As ObroFen.Data.Specialized.Interfaces.IDataEnvironment
            Return New ObroFen.Data.Specialized.ModelDocument.GUIMetadataEnvironment(Me)
        End Function

        ''' <summary>
        ''' The main view starts from a fresh root LISTINGTable for this document, so every later
        ''' child table is also a LISTINGTable.
        ''' </summary>
        Protected Overrides Function CreateMainViewCore() As ObroFen.Data.Specialized.ModelView
            Return New LISTINGVIEW(Me)
        End Function

        Public Shadows ReadOnly Property Dispatcher As System.Windows.Threading.Dispatcher Implements ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment.Dispatcher
            Get
                Return _Dispatcher
            End Get
        End Property

        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Listing view whose tables and rows are the LISTINGTable and LISTINGRow types below, with
    ''' rows surfaced as LISTINGRowView.
    ''' </summary>
    Public Class LISTINGVIEW
        Inherits PO7DataClassLibrary.BaseTypes.Runtime.LISTINGView

        Public Sub New(document As ListDocument)
            Me.New(New LISTINGTable(document))
        End Sub

        Public Sub New(ByVal mt As LISTINGTable)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' Builds a view of a child row set reached through a relation. This overload and the next
        ''' take either the row view or the underlying row.
        ''' </summary>
        Public Sub New(ByVal parentRow As LISTINGRowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As LISTINGTable.LISTINGRow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' DirectCast throws InvalidCastException if the inner row is not a LISTINGRow.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New LISTINGRowView(Me, DirectCast(innerRow, LISTINGTable.LISTINGRow))
        End Function

        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(LISTINGRowView)
            End Get
        End Property

        Protected Overrides Sub CreateColumns()
            MyBase.CreateColumns()
            ' Runs after the base has built the columns. It assumes the view is based on a
            ' LISTINGTable, and any other table type throws here.
            DirectCast(BasedOn, LISTINGTable).RefreshColumns()
        End Sub

        Public Class LISTINGTable
            Inherits PO7DataClassLibrary.BaseTypes.Runtime.LISTINGView.LISTINGTable

            ''' <summary>
            ''' Empty constructor for clone.
            ''' </summary>
            Protected Sub New()
            End Sub

            Public Sub New(ByVal document As ListDocument)
                MyBase.New(document)
            End Sub

            ''' <summary>
            ''' Builds a child table from a JSON provider table template, with parentTable as its
            ''' parent.
            ''' </summary>
            Public Sub New(ByVal parentTable As LISTINGTable, ByVal dtTemplate As JSONProvider.Table)
                MyBase.New(parentTable, dtTemplate)
            End Sub

            Public Sub New(ByVal parentTable As LISTINGTable, ByVal dtTemplate As DataTable)
                MyBase.New(parentTable, dtTemplate)
            End Sub

            ''' <summary>
            ''' Uses the empty protected constructor, then lets InitClone copy the state into the
            ''' new instance.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New LISTINGTable)
            End Function

            ''' <summary>
            ''' Both child table overloads return LISTINGTable, so sub-lists keep the ListDefinition
            ''' fallback and the column linking of this class.
            ''' </summary>
            Protected Overrides Function CreateNewChildTable(ByVal child As JSONProvider.Table) As ListHelper.ModelTable
                Return New LISTINGTable(Me, child)
            End Function

            Protected Overrides Function CreateNewChildTable(ByVal child As DataTable) As ListHelper.ModelTable
                Return New LISTINGTable(Me, child)
            End Function

            ''' <summary>
            ''' The base value wins. Only when it is null or empty does the key come from the
            ''' document's ListInfo, and it becomes Nothing if ListInfo is Nothing. For example, a
            ''' base value of "" and a ListInfo key K gives K.
            ''' </summary>
            Public Overrides ReadOnly Property ListPKey As String
                Get
                    Dim lpk As String = MyBase.ListPKey
                    If String.IsNullOrEmpty(lpk) Then
                        lpk = Document.ListInfo?.LISTINFO_ListPKey
                    End If
                    Return lpk
                End Get
            End Property

            Public Shadows ReadOnly Property Document As ListDocument
                Get
                    Return DirectCast(MyBase.Document, ListDocument)
                End Get
            End Property

            ''' <summary>
            ''' A LISTINGRow parent yields a view filtered through the relation. Any other parent,
            ''' including Nothing, yields an unfiltered view of the whole table, and parentRelation
            ''' is then ignored.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If TypeOf parentRow Is LISTINGTable.LISTINGRow Then
                    Return New LISTINGView(DirectCast(parentRow, LISTINGTable.LISTINGRow), parentRelation)
                Else
                    Return New LISTINGView(Me)
                End If
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return MyBase.InitRow(New LISTINGTable.LISTINGRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(LISTINGTable.LISTINGRow)
                End Get
            End Property

            Protected Overrides Sub OnLoaded(sender As Object, e As EventArgs, Optional pcea As ObroFen.ComponentModel.PropertyChangedEventArgs(Of enumTriState) = Nothing)
                MyBase.OnLoaded(sender, e, pcea)
                ' Having parent relations marks this as a child table, so the parent is flagged.
                ' Both properties are announced by hand because the HasSubLists setter raises
                ' nothing. ParentTable must be a LISTINGTable or the cast throws.
                If ParentRelations.Length > 0 Then
                    DirectCast(ParentTable, LISTINGVIEW.LISTINGTable).HasSubLists = True
                    DirectCast(ParentTable, LISTINGVIEW.LISTINGTable).OnPropertyChanged("HasSubLists")
                    DirectCast(ParentTable, LISTINGVIEW.LISTINGTable).OnPropertyChanged("HasVisibleSubLists")
                End If
                ' Runs for every loaded table, root and children alike.
                RefreshColumns()
            End Sub

            ''' <summary>
            ''' Stays False until some child table of this table finishes loading.
            ''' </summary>
            Private _HasSubLists As Boolean = False
            Public Property HasSubLists As Boolean
                Get
                    Return _HasSubLists
                End Get
                Set(ByVal value As Boolean)
                    _HasSubLists = value
                End Set
            End Property

            ''' <summary>
            ''' True as soon as any LISTST02 detail row is not marked HIDDENDETAILS. With no
            ''' definition, or with all rows hidden, the getter ends without Return and yields
            ''' False. For example, rows marked hidden=True and hidden=False give True.
            ''' </summary>
            Public ReadOnly Property HasVisibleSubLists As Boolean
                Get
                    If ListDefinition IsNot Nothing Then
                        For Each st02row In CType(ListDefinition, ModelRowBase).DetailView("LIST_LISTST02").Rows
                            If Not DirectCast(st02row, LISTST02View.LISTST02RowView).LISTST02_HIDDENDETAILS Then
                                Return True
                            End If
                        Next
                    End If
                End Get
            End Property

            ''' <summary>
            ''' A table is hidden only when its own LISTST02 row exists and marks details hidden, so
            ''' a table with no matching row counts as visible.
            ''' </summary>
            Public ReadOnly Property IsVisible As Boolean
                Get
                    Return ListSt02Row Is Nothing OrElse Not ListSt02Row.LISTST02_HIDDENDETAILS
                End Get
            End Property

            ''' <summary>
            ''' For each column, it looks for the first LISTST01 row whose caption matches the
            ''' column name ignoring case and whose REFPKEYMAIN equals the ListPKey of the column's
            ''' container. Rows with a Nothing caption are skipped. A column with no match keeps
            ''' whatever ListDefinition it already had.
            ''' </summary>
            Friend Sub RefreshColumns()
                If ListDefinition IsNot Nothing Then
                    For Each col In Me.Columns
                        ' The loop variable is copied to a local so that the query refers to this
                        ' iteration's column.
                        Dim c = col
                        Dim cname As String = c.Name
                        ' FirstOrDefault returns Nothing when nothing matches. For example, column
                        ' "Amount" matches caption "AMOUNT" only if the REFPKEYMAIN value equals
                        ' the container's key.
                        Dim rows = (From st01row In ListDefinition.DetailView("LIST_LISTST01").Rows
                                Let thest01row = DirectCast(st01row, PO7DataClassLibrary.PS.LIST.LISTST01View.LISTST01RowView)
                                Where thest01row.LISTST01_CAPTION IsNot Nothing AndAlso thest01row.LISTST01_CAPTION.ToLowerInvariant = cname.ToLowerInvariant AndAlso thest01row.BasedOn!REFPKEYMAIN = CType(c.Container, ListHelper.ModelTable).ListPKey
                                Select thest01row).FirstOrDefault
                        If rows IsNot Nothing Then
                            If TypeOf c Is Interfaces.IModelColumn Then
                                CType(c, PO7DataClassLibrary.Interfaces.IModelColumn).ListDefinition = rows
                            End If
                        End If
                    Next
                End If
            End Sub

            Private _listDef As LISTView.LISTRowView = Nothing
            Public ReadOnly Property ListDefinition As LISTView.LISTRowView
                Get
                    If _listDef Is Nothing Then
                        ' Resolution order is the "ListDef" extended property, then the root
                        ' table's definition for non-root tables, then for the root Nothing. The
                        ' fallback to the root table means child tables share the root's
                        ' definition unless they carry their own.
                        _listDef = DirectCast(If(ExtendedProperties("ListDef"), If(Me Is Root, Nothing, DirectCast(Root, LISTINGTable).ListDefinition)), LISTView.LISTRowView)
                        ' Last resort is a lookup by ListPKey. The result is cached only when it
                        ' is non-Nothing, so a missing definition is looked up again on every
                        ' read.
                        If _listDef Is Nothing AndAlso Not String.IsNullOrEmpty(ListPKey) Then
                            _listDef = Document.ListDefinitions(ListPKey)
                        End If
                    End If
                    Return _listDef
                End Get
            End Property

            Private _listSt02Row As LISTST02View.LISTST02RowView
            Public ReadOnly Property ListSt02Row As LISTST02View.LISTST02RowView
                Get
                    If _listSt02Row Is Nothing AndAlso ListDefinition IsNot Nothing Then
                        ' Picks the LISTST02 row whose DETAILLIST equals this table's ListPKey,
                        ' which is the parent definition's entry for this sub-list. Like
                        ' ListDefinition, it is cached only once it is found.
                        _listSt02Row = DirectCast((From st02row In ListDefinition.DetailView("LIST_LISTST02").Rows
                            Where DirectCast(st02row, LISTST02View.LISTST02RowView).LISTST02_DETAILLIST = ListPKey).FirstOrDefault, LISTST02View.LISTST02RowView)
                    End If
                    Return _listSt02Row
                End Get
            End Property

            ''' <summary>
            ''' Public so that a child table's OnLoaded can raise notifications on its parent. It
            ''' passes Nothing for both the old and the new value.
            ''' </summary>
            Public Shadows Sub OnPropertyChanged(ByVal propertyName As String)
                MyBase.OnPropertyChanged(Of Object)(propertyName, Nothing, Nothing)
            End Sub

            Public Class LISTINGRow
                Inherits PO7DataClassLibrary.BaseTypes.Runtime.LISTINGView.LISTINGTable.LISTINGRow

                Public Sub New(ByVal table As LISTINGTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Reloaded data can change the key values, so the cached child collections are
                ''' dropped and rebuilt on the next access, and bindings are told HasChildRows may
                ''' differ.
                ''' </summary>
                Protected Overrides Sub OnDataLoaded(source As DataRow)
                    MyBase.OnDataLoaded(source)
                    _childRowsCollections = Nothing
                    MyBase.OnPropertyChanged("HasChildRows")
                End Sub

                Private _childRowsCollections As Dictionary(Of String, ModelRowCollection)
                Public ReadOnly Property ChildRowsCollections As Dictionary(Of String, ModelRowCollection)
                    Get
                        If _childRowsCollections Is Nothing Then
                            ' For each child relation, it takes the index on the relation's child
                            ' column over current rows and selects the rows keyed by this row's
                            ' parent-column value. The key is the row's container name, "_", and
                            ' the collection's container name, for example "LIST_DETAIL".
                            ' ToDictionary throws ArgumentException if two relations produce the
                            ' same key.
                            _childRowsCollections = (From rel In Table.ChildRelations
                                                     Let index = CType(Table, ModelRowContainer).IndexContainer.GetIndex(DataViewRowState.CurrentRows, New ModelColumn() {rel.ChildColumn})
                                                     Let rows = index.Rows(Me.Item(rel.ParentColumn))
                                                     Select rows).ToDictionary(Function(mrc) CStr(Me.Container.Name() + "_" + mrc.Container.Name), Function(mrc) mrc)
                        End If
                        Return _childRowsCollections
                    End Get
                End Property

                Public ReadOnly Property HasChildRows As Boolean
                    Get
                        ' True when at least one child collection holds a row. An empty dictionary
                        ' gives False.
                        Return (From rc In ChildRowsCollections.Values Where rc.Count > 0).FirstOrDefault IsNot Nothing
                    End Get
                End Property

                ''' <summary>
                ''' Default property: an unknown relation key returns Nothing instead of throwing
                ''' KeyNotFoundException.
                ''' </summary>
                Default Public Shadows ReadOnly Property SubRows(ByVal childRelation As String) As ModelRowCollection
                    Get
                        If ChildRowsCollections.ContainsKey(childRelation) Then
                            Return ChildRowsCollections(childRelation)
                        Else
                            Return Nothing
                        End If
                    End Get
                End Property
            End Class
        End Class

        ''' <summary>
        ''' Row view wrapper that pairs a LISTINGVIEW with one LISTINGRow.
        ''' </summary>
        Public Class LISTINGRowView
            Inherits PO7DataClassLibrary.BaseTypes.Runtime.LISTINGView.LISTINGRowView

            Public Sub New(ByVal container As LISTINGVIEW, ByVal innerRow As LISTINGTable.LISTINGRow)
                MyBase.New(container, innerRow)
            End Sub

        End Class
    End Class

    ''' <summary>
    ''' Info view following the same view/table/row pattern as LISTINGVIEW, without sub-list
    ''' tracking or column linking.
    ''' </summary>
    Public Class LISTINFOVIEW
        Inherits PO7DataClassLibrary.BaseTypes.Runtime.LISTINFOView

        Public Sub New(document As ListDocument)
            Me.New(New LISTINFOTable(document))
        End Sub

        Public Sub New(ByVal mt As LISTINFOTable)
            MyBase.New(mt)
        End Sub

        Public Sub New(ByVal parentRow As LISTINFORowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As LISTINFOTable.LISTINFORow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' DirectCast throws InvalidCastException if the inner row is not a LISTINFORow.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New LISTINFORowView(Me, DirectCast(innerRow, LISTINFOTable.LISTINFORow))
        End Function

        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(LISTINFORowView)
            End Get
        End Property


        Public Class LISTINFOTable
            Inherits PO7DataClassLibrary.BaseTypes.Runtime.LISTINFOView.LISTINFOTable

            ''' <summary>
            ''' Empty constructor for clone.
            ''' </summary>
            Protected Sub New()
            End Sub

            Public Sub New(document As ListDocument)
                MyBase.New(CType(document, Runtime.ListDocument))
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New LISTINFOTable)
            End Function

            ''' <summary>
            ''' Both arguments are ignored, so every view created here is an unfiltered view of this
            ''' table.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                Return New LISTINFOVIEW(Me)
            End Function

            ''' <summary>
            ''' InitRow prepares the new LISTINFORow for this table before it is returned.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return MyBase.InitRow(New LISTINFOTable.LISTINFORow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(LISTINFOTable.LISTINFORow)
                End Get
            End Property

            ''' <summary>
            ''' Row type created by LISTINFOTable.NewRow. It adds nothing to its base.
            ''' </summary>
            Public Class LISTINFORow
                Inherits PO7DataClassLibrary.BaseTypes.Runtime.LISTINFOView.LISTINFOTable.LISTINFORow

                Public Sub New(ByVal table As LISTINFOTable)
                    MyBase.New(table)
                End Sub

            End Class
        End Class

        ''' <summary>
        ''' Row view wrapper that pairs a LISTINFOVIEW with one LISTINFORow.
        ''' </summary>
        Public Class LISTINFORowView
            Inherits PO7DataClassLibrary.BaseTypes.Runtime.LISTINFOView.LISTINFORowView

            Public Sub New(ByVal container As LISTINFOVIEW, ByVal innerRow As LISTINFOTable.LISTINFORow)
                MyBase.New(container, innerRow)
            End Sub

        End Class
    End Class
End Namespace
