' Maps the K270AKTE record and the rows attached to it onto typed tables, typed rows and a view.
' K270AKTETable is the master table. Its document constructor builds the three child tables
' BV_BEZFEGRUBER, USERDATAENIDBER and USERDATZUIDBER with itself as parent, then links each
' child's REFPKEY column to its own PKEY. K270AKTERow reads and writes its ten columns through the
' column fields of its owning table. It reaches child rows by querying the child table's REFPKEY
' index with its own PKEY, and creates missing child rows on demand. K270AKTEView wraps the master
' table, exposes each table column as a prefixed view column built in CreateColumns, and hands out
' K270AKTERowView objects that read through those view columns.
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Schema.Generic
Imports ObroFen.Collections.Generic
Imports PO7DataClassLibrary.BaseTypes.P6

Namespace BaseTypes.P6.K270AKTE

    Partial Public Class K270AKTEView
        Inherits ObroFen.Data.Specialized.ModelView


        ''' <summary>
        ''' Master table of the view. It owns the ten column objects as instance fields, registers
        ''' them in AddColumns, and in its document constructor sets up the child tables and the
        ''' relations that the row accessors depend on.
        ''' </summary>
        Public Class K270AKTETable
            Inherits ObroFen.Data.Specialized.ModelTable

#Region "   columns of table K270AKTE"
            ''' <summary>
            ''' Primary key column, flagged by IsPKey. The string columns of this table all start
            ''' with Nothing as their default, and InitRow writes the shared initial key value into
            ''' the primary key of every row that NewRow makes.
            ''' </summary>
            Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {}) With {.IsPKey = True}
            ''' <summary>
            ''' Date columns default to DateTime.MinValue because DateTime is a value type and
            ''' cannot hold Nothing. A row whose date was never set therefore reads back as MinValue
            ''' rather than as an empty value.
            ''' </summary>
            Public ReadOnly DATUMÄN1Column As ObroFen.Data.Generic.ModelColumn(Of System.DateTime) = New ObroFen.Data.Generic.ModelColumn(Of System.DateTime)("DATUMÄN1", System.DateTime.MinValue, New ObroFen.Data.ModelColumnFilter() {})
            Public ReadOnly USERÄN1Column As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("USERÄN1", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Public ReadOnly DATUMÄN2Column As ObroFen.Data.Generic.ModelColumn(Of System.DateTime) = New ObroFen.Data.Generic.ModelColumn(Of System.DateTime)("DATUMÄN2", System.DateTime.MinValue, New ObroFen.Data.ModelColumnFilter() {})
            Public ReadOnly USERÄN2Column As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("USERÄN2", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Public ReadOnly DATUMÄN3Column As ObroFen.Data.Generic.ModelColumn(Of System.DateTime) = New ObroFen.Data.Generic.ModelColumn(Of System.DateTime)("DATUMÄN3", System.DateTime.MinValue, New ObroFen.Data.ModelColumnFilter() {})
            Public ReadOnly USERÄN3Column As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("USERÄN3", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Public ReadOnly DATUMZUColumn As ObroFen.Data.Generic.ModelColumn(Of System.DateTime) = New ObroFen.Data.Generic.ModelColumn(Of System.DateTime)("DATUMZU", System.DateTime.MinValue, New ObroFen.Data.ModelColumnFilter() {})
            Public ReadOnly USERZUColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("USERZU", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Public ReadOnly BEZEICHNUNGColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("BEZEICHNUNG", Nothing, New ObroFen.Data.ModelColumnFilter() {})
#End Region

#Region "K270AKTETable c'tors"
            ''' <summary>
            ''' Bare constructor used by Clone. It adds the same ten columns and runs InitClass, but
            ''' builds no child tables and creates no relations, so by itself it sets up none of the
            ''' parent/child links that the document constructor creates.
            ''' </summary>
            Protected Sub New()
                MyBase.New("K270AKTE")
                Me.AddColumns()
                Me.InitClass()
            End Sub 'New


            ''' <summary>
            ''' Builds the full master table inside the given document. The order is columns, then
            ''' child tables, then the three relations, and InitClass last. CreateRelation looks up
            ''' each child's REFPKEY column by table name, so the child tables must already exist
            ''' when it runs.
            ''' </summary>
            Public Sub New(document As K270AKTEDocument)
                MyBase.New("K270AKTE", document)
                Me.AddColumns()
                Me.CreateChildTables()
                ' Each relation ties this table's PKEY to a child table's REFPKEY. The row
                ' accessors below use the same pairing when they match child rows where REFPKEY
                ' equals this row's PKEY.
                MyBase.CreateRelation("K270AKTE_BV_BEZFEGRUBER", MyBase.Columns.Column("PKEY"), MyBase.Column("BV_BEZFEGRUBER", "REFPKEY"), True)
                MyBase.CreateRelation("K270AKTE_USERDATAENIDBER", MyBase.Columns.Column("PKEY"), MyBase.Column("USERDATAENIDBER", "REFPKEY"), True)
                MyBase.CreateRelation("K270AKTE_USERDATZUIDBER", MyBase.Columns.Column("PKEY"), MyBase.Column("USERDATZUIDBER", "REFPKEY"), True)
                Me.InitClass()
            End Sub


#End Region
            ''' <summary>
            ''' Creates a fresh instance through the protected constructor and lets InitClone fill
            ''' it. The copy is a K270AKTETable, so code that casts a clone back to this type keeps
            ''' working.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New K270AKTETable)
            End Function 'Clone


            'columns
            Protected Sub AddColumns()
                ' Field initializers run right after MyBase.New returns, so all ten column objects
                ' exist by the time either constructor calls this.
                Me.Columns.Add(PKEYColumn)
                Me.Columns.Add(DATUMÄN1Column)
                Me.Columns.Add(USERÄN1Column)
                Me.Columns.Add(DATUMÄN2Column)
                Me.Columns.Add(USERÄN2Column)
                Me.Columns.Add(DATUMÄN3Column)
                Me.Columns.Add(USERÄN3Column)
                Me.Columns.Add(DATUMZUColumn)
                Me.Columns.Add(USERZUColumn)
                Me.Columns.Add(BEZEICHNUNGColumn)
            End Sub 'AddColumns


            'tables
            Protected Overridable Sub CreateChildTables()
                ' Each child table receives Me as its parent table through its constructor. The
                ' row accessors later find these tables by name through
                ' GetSafeChildTableProperties, not through these locals. The document constructor
                ' needs these tables to exist before it creates the relations.
                Dim bv_bezfegruber As BV_BEZFEGRUBERView.BV_BEZFEGRUBERTable = New BV_BEZFEGRUBERView.BV_BEZFEGRUBERTable(Me)
                Dim userdataenidber As K270AKTEView.USERDATAENIDBERTable = New K270AKTEView.USERDATAENIDBERTable(Me)
                Dim userdatzuidber As K270AKTEView.USERDATZUIDBERTable = New K270AKTEView.USERDATZUIDBERTable(Me)
            End Sub 'CreateChildTables


            'view
            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                ' Returns a view over this table built by the K270AKTEView(mt) constructor.
                ' parentRelation and parentRow are not passed on, so the result is the same
                ' whichever relation or row asks for it.
                Return New K270AKTEView(Me)
            End Function 'CreateView


            'custom logic
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Every new master row starts with the shared ModelTable.initialPrimaryKeyValue as
                ' its key rather than a generated one, whereas the child tables use the row's
                ' RowIdentifier. Child rows created while the record still carries this value get
                ' it copied into their REFPKEY.
                result.Item(MyBase.PrimaryKeyColumn) = ObroFen.Data.Specialized.ModelTable.initialPrimaryKeyValue
                Return result
            End Function 'InitRow


            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                ' Creates the typed row and passes it through InitRow before returning it. The row
                ' is not added to the table here; callers still call AddRow, as the child
                ' accessors do.
                Return Me.InitRow(New K270AKTERow(Me))
            End Function 'NewRow


            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    ' Matches the K270AKTERow class that NewRow creates.
                    Return GetType(K270AKTERow)
                End Get
            End Property 'RowType


            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    ' Marks this as the master table; the two user-data child tables below report
                    ' Multi instead.
                    Return enumTableKind.Master
                End Get
            End Property 'TableKind


            ''' <summary>
            ''' Typed row over the K270AKTE table. Column properties go through the column fields of
            ''' the owning table. The relation properties further down reach rows of the three child
            ''' tables keyed by this row's PKEY.
            ''' </summary>
            Public Class K270AKTERow
                Inherits ObroFen.Data.ModelRow


                Public Sub New(table As K270AKTETable)
                    MyBase.New(table)
                End Sub 'New

                Public Property PKEY() As String
                    Get
                        ' _container is cast to K270AKTETable on every access, so this row class
                        ' works only inside a K270AKTETable. Any other container makes DirectCast
                        ' throw InvalidCastException.
                        Return Me.Get(DirectCast(Me._container, K270AKTETable).PKEYColumn)
                    End Get
                    Set
                        Me.[Set](DirectCast(Me._container, K270AKTETable).PKEYColumn, Value)
                    End Set
                End Property
                ''' <summary>
                ''' The column's default is DateTime.MinValue, and an unset date carries that value.
                ''' </summary>
                Public Property DATUMÄN1() As System.DateTime
                    Get
                        Return Me.Get(DirectCast(Me._container, K270AKTETable).DATUMÄN1Column)
                    End Get
                    Set
                        Me.[Set](DirectCast(Me._container, K270AKTETable).DATUMÄN1Column, Value)
                    End Set
                End Property
                Public Property USERÄN1() As String
                    Get
                        Return Me.Get(DirectCast(Me._container, K270AKTETable).USERÄN1Column)
                    End Get
                    Set
                        Me.[Set](DirectCast(Me._container, K270AKTETable).USERÄN1Column, Value)
                    End Set
                End Property
                Public Property DATUMÄN2() As System.DateTime
                    Get
                        Return Me.Get(DirectCast(Me._container, K270AKTETable).DATUMÄN2Column)
                    End Get
                    Set
                        Me.[Set](DirectCast(Me._container, K270AKTETable).DATUMÄN2Column, Value)
                    End Set
                End Property
                Public Property USERÄN2() As String
                    Get
                        Return Me.Get(DirectCast(Me._container, K270AKTETable).USERÄN2Column)
                    End Get
                    Set
                        Me.[Set](DirectCast(Me._container, K270AKTETable).USERÄN2Column, Value)
                    End Set
                End Property
                Public Property DATUMÄN3() As System.DateTime
                    Get
                        Return Me.Get(DirectCast(Me._container, K270AKTETable).DATUMÄN3Column)
                    End Get
                    Set
                        Me.[Set](DirectCast(Me._container, K270AKTETable).DATUMÄN3Column, Value)
                    End Set
                End Property
                Public Property USERÄN3() As String
                    Get
                        Return Me.Get(DirectCast(Me._container, K270AKTETable).USERÄN3Column)
                    End Get
                    Set
                        Me.[Set](DirectCast(Me._container, K270AKTETable).USERÄN3Column, Value)
                    End Set
                End Property
                Public Property DATUMZU() As System.DateTime
                    Get
                        Return Me.Get(DirectCast(Me._container, K270AKTETable).DATUMZUColumn)
                    End Get
                    Set
                        Me.[Set](DirectCast(Me._container, K270AKTETable).DATUMZUColumn, Value)
                    End Set
                End Property
                Public Property USERZU() As String
                    Get
                        Return Me.Get(DirectCast(Me._container, K270AKTETable).USERZUColumn)
                    End Get
                    Set
                        Me.[Set](DirectCast(Me._container, K270AKTETable).USERZUColumn, Value)
                    End Set
                End Property
                Public Property BEZEICHNUNG() As String
                    Get
                        Return Me.Get(DirectCast(Me._container, K270AKTETable).BEZEICHNUNGColumn)
                    End Get
                    Set
                        Me.[Set](DirectCast(Me._container, K270AKTETable).BEZEICHNUNGColumn, Value)
                    End Set
                End Property

                ' relations and functions

                ' index (on REFPKEY) can only be used in one BV_BEZFEGRUBER_Row property
                Default Public ReadOnly Property BV_BEZFEGRUBER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As BV_BEZFEGRUBERView.BV_BEZFEGRUBERTable.BV_BEZFEGRUBERRow
                    Get
                        ' This is the default property, so both row(i) and row(i, True) land here.
                        ' The child table is fetched by name, and its REFPKEY index is then
                        ' queried with this row's PKEY.
                        Dim child As BV_BEZFEGRUBERView.BV_BEZFEGRUBERTable = DirectCast(Me.GetSafeChildTableProperties("BV_BEZFEGRUBER"), BV_BEZFEGRUBERView.BV_BEZFEGRUBERTable)
                        ' Only child rows whose REFPKEY equals this row's PKEY are returned.
                        ' rowIndex is a position in this result, not a value of the IDX column.
                        Dim childRows As ObroFen.Data.Collections.ModelRowCollection = child.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {child.REFPKEYColumn}).Rows(New Object() {Me.PKEY})
                        Dim childRow As BV_BEZFEGRUBERView.BV_BEZFEGRUBERTable.BV_BEZFEGRUBERRow
                        ' Enough rows exist, so the row at position rowIndex is returned. With 3
                        ' matching rows, rowIndex 0 to 2 take this branch and rowIndex 3 falls
                        ' through to the next one.
                        If childRows.Count > rowIndex Then
                            childRow = DirectCast(childRows(rowIndex), BV_BEZFEGRUBERView.BV_BEZFEGRUBERTable.BV_BEZFEGRUBERRow)
                        Else
                            If ensureRow Then
                                ' Pads the child set until position rowIndex exists, adding blank
                                ' rows for any gap. The loop ends only once childRows.Count
                                ' exceeds rowIndex, so it depends on the collection from the index
                                ' growing as AddRow inserts each row. Example: with 2 existing
                                ' rows and rowIndex 4, three new rows with IDX 2, 3 and 4 are
                                ' added, and the last one is returned.
                                Do
                                    childRow = DirectCast(child.NewRow(), BV_BEZFEGRUBERView.BV_BEZFEGRUBERTable.BV_BEZFEGRUBERRow)
                                    ' PKEY gets a fresh GUID in the "N" format, which is 32 hex
                                    ' digits with no hyphens.
                                    childRow.PKEY = System.Guid.NewGuid.ToString("N")
                                    ' REFPKEY links the new row to this parent. Without it, the
                                    ' index lookup would not match the row, and the loop condition
                                    ' would not see the count grow.
                                    childRow.REFPKEY = Me.PKEY
                                    ' IDX takes the current count, so rows added here are numbered
                                    ' consecutively after the existing ones.
                                    childRow.IDX = childRows.Count
                                    child.AddRow(childRow)
                                Loop While childRows.Count <= rowIndex
                            Else
                                ' Without ensureRow, a missing position yields Nothing and no row
                                ' is added. The El getters below rely on this and check for
                                ' Nothing.
                                childRow = Nothing
                            End If
                        End If
                        Return childRow
                    End Get
                End Property

                ' one-to-many parent/child relations
                ' child table accessor (BV_BEZFEGRUBER) for property BV_BEZFEGRUBER_Rows
                Public ReadOnly Property BV_BEZFEGRUBER_Rows() As System.Collections.Generic.IEnumerable(Of BV_BEZFEGRUBERView.BV_BEZFEGRUBERTable.BV_BEZFEGRUBERRow)
                    Get
                        ' Returns every child row whose REFPKEY equals this row's PKEY, typed as
                        ' BV_BEZFEGRUBERRow. Unlike the default property, it never creates rows
                        ' and leaves the child table unchanged.
                        Dim child As BV_BEZFEGRUBERView.BV_BEZFEGRUBERTable = DirectCast(Me.GetSafeChildTableProperties("BV_BEZFEGRUBER"), BV_BEZFEGRUBERView.BV_BEZFEGRUBERTable)
                        Return child.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {child.REFPKEYColumn}).Rows(New Object() {Me.PKEY}).AsEnumerable(Of BV_BEZFEGRUBERView.BV_BEZFEGRUBERTable.BV_BEZFEGRUBERRow)()
                    End Get
                End Property

                ' one-to-many and one-to-one child relations
                Public Property BEZFEGRUEl(ByVal index As Integer) As String
                    Get
                        ' Reading goes through the default property without ensureRow, so asking
                        ' for a position that does not exist adds no row.
                        Dim relatedElementRow As BV_BEZFEGRUBERView.BV_BEZFEGRUBERTable.BV_BEZFEGRUBERRow = Me.BV_BEZFEGRUBER_Row(index)
                        Dim result As String
                        If relatedElementRow IsNot Nothing Then
                            result = relatedElementRow.BEZFEGRU
                        End If 'IF
                        ' result stays Nothing when no child row exists at index, because a String
                        ' local starts as Nothing.
                        Return result
                    End Get
                    Set(ByVal Value As String)
                        ' Writing passes ensureRow True. For example, setting position 3 on a
                        ' record with one child first creates the children at positions 1 to 3,
                        ' then writes BEZFEGRU on the last of them.
                        Me.BV_BEZFEGRUBER_Row(index, True).BEZFEGRU = Value
                    End Set
                End Property
                ''' <summary>
                ''' Same pattern as BEZFEGRUEl, applied to the FARBE column. Both properties at one
                ''' index address the same BV_BEZFEGRUBER row, so setting one may create the row
                ''' that the other then reads.
                ''' </summary>
                Public Property FARBEEl(ByVal index As Integer) As String
                    Get
                        Dim relatedElementRow As BV_BEZFEGRUBERView.BV_BEZFEGRUBERTable.BV_BEZFEGRUBERRow = Me.BV_BEZFEGRUBER_Row(index)
                        Dim result As String
                        If relatedElementRow IsNot Nothing Then
                            result = relatedElementRow.FARBE
                        End If 'IF
                        Return result
                    End Get
                    Set(ByVal Value As String)
                        ' As with BEZFEGRUEl, this setter creates any missing rows up to index
                        ' before writing.
                        Me.BV_BEZFEGRUBER_Row(index, True).FARBE = Value
                    End Set
                End Property

                ' relations and functions

                ' index (on REFPKEY) can only be used in one USERDATAENIDBER_Row property
                Public ReadOnly Property USERDATAENIDBER_Row() As K270AKTEView.USERDATAENIDBERTable.USERDATAENIDBERRow
                    Get
                        ' One-to-one accessor that uses the first child row whose REFPKEY equals
                        ' this PKEY. Even the getter changes data: when no such row exists, one is
                        ' created and added. Simply reading LastModifiedBy on a fresh record
                        ' therefore adds a USERDATAENIDBER row.
                        Dim child As K270AKTEView.USERDATAENIDBERTable = DirectCast(Me.GetSafeChildTableProperties("USERDATAENIDBER"), K270AKTEView.USERDATAENIDBERTable)
                        Dim childRows As ObroFen.Data.Collections.ModelRowCollection = child.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {child.REFPKEYColumn}).Rows(New Object() {Me.PKEY})
                        Dim childRow As K270AKTEView.USERDATAENIDBERTable.USERDATAENIDBERRow
                        ' If several rows share this REFPKEY, only the first one in the index
                        ' result is used here.
                        If childRows.Count <> 0 Then
                            childRow = DirectCast(childRows(0), K270AKTEView.USERDATAENIDBERTable.USERDATAENIDBERRow)
                        Else
                            ' The new row keeps IDX at its default of 0. Its PKEY becomes a GUID,
                            ' replacing the RowIdentifier that USERDATAENIDBERTable.InitRow put
                            ' there.
                            childRow = DirectCast(child.NewRow(), K270AKTEView.USERDATAENIDBERTable.USERDATAENIDBERRow)
                            childRow.PKEY = System.Guid.NewGuid.ToString("N")
                            childRow.REFPKEY = Me.PKEY
                            child.AddRow(childRow)
                        End If
                        Return childRow
                    End Get
                End Property

                ''' <summary>
                ''' Reads VALUEDB of the one-to-one USERDATAENIDBER row, creating that row first if
                ''' needed. A record without such a row therefore gives the column default Nothing
                ''' rather than an exception.
                ''' </summary>
                Public Property LastModifiedBy() As String
                    Get
                        Return Me.USERDATAENIDBER_Row.VALUEDB
                    End Get
                    Set(ByVal Value As String)
                        Dim USERDATAENIDBERRowData As USERDATAENIDBERTable.USERDATAENIDBERRow = Me.USERDATAENIDBER_Row
                        ' Writes only when the stored VALUEDB differs from the new value according
                        ' to the library's string comparison. Assigning the same value twice
                        ' changes no column.
                        If Not ObroFen.Common.CommonFunctions.Compare.[String].Invoke(USERDATAENIDBERRowData.VALUEDB, Value) Then
                            USERDATAENIDBERRowData.VALUEDB = Value
                            ' VALUE receives the same string as VALUEDB, so LastModifiedBy_DESC
                            ' returns the new value right after the assignment.
                            USERDATAENIDBERRowData.VALUE = Value
                        End If 'IF
                        ' Clearing the local only drops this reference; the child row stays in its
                        ' table with the new values.
                        USERDATAENIDBERRowData = Nothing
                    End Set
                End Property
                ''' <summary>
                ''' Returns VALUE rather than VALUEDB. The two differ only if VALUE is written
                ''' directly on the child row, because the LastModifiedBy setter writes both
                ''' together. Like the other getter, this one may create the child row.
                ''' </summary>
                Public ReadOnly Property LastModifiedBy_DESC() As String
                    Get
                        Return Me.USERDATAENIDBER_Row.VALUE
                    End Get
                End Property
                ' index (on REFPKEY) can only be used in one USERDATZUIDBER_Row property
                Public ReadOnly Property USERDATZUIDBER_Row() As K270AKTEView.USERDATZUIDBERTable.USERDATZUIDBERRow
                    Get
                        ' Same find-or-create logic as USERDATAENIDBER_Row, applied to the
                        ' USERDATZUIDBER table. Reading it on a record without such a row adds one
                        ' with a GUID key and IDX 0.
                        Dim child As K270AKTEView.USERDATZUIDBERTable = DirectCast(Me.GetSafeChildTableProperties("USERDATZUIDBER"), K270AKTEView.USERDATZUIDBERTable)
                        Dim childRows As ObroFen.Data.Collections.ModelRowCollection = child.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {child.REFPKEYColumn}).Rows(New Object() {Me.PKEY})
                        Dim childRow As K270AKTEView.USERDATZUIDBERTable.USERDATZUIDBERRow
                        If childRows.Count <> 0 Then
                            childRow = DirectCast(childRows(0), K270AKTEView.USERDATZUIDBERTable.USERDATZUIDBERRow)
                        Else
                            childRow = DirectCast(child.NewRow(), K270AKTEView.USERDATZUIDBERTable.USERDATZUIDBERRow)
                            childRow.PKEY = System.Guid.NewGuid.ToString("N")
                            childRow.REFPKEY = Me.PKEY
                            child.AddRow(childRow)
                        End If
                        Return childRow
                    End Get
                End Property

                ''' <summary>
                ''' Mirrors LastModifiedBy over the USERDATZUIDBER row. The getter returns VALUEDB
                ''' and may create the row; the setter writes VALUEDB and VALUE together, and only
                ''' when the value changes.
                ''' </summary>
                Public Property Author() As String
                    Get
                        Return Me.USERDATZUIDBER_Row.VALUEDB
                    End Get
                    Set(ByVal Value As String)
                        Dim USERDATZUIDBERRowData As USERDATZUIDBERTable.USERDATZUIDBERRow = Me.USERDATZUIDBER_Row
                        ' As in LastModifiedBy, nothing is written when the comparison finds the
                        ' values equal.
                        If Not ObroFen.Common.CommonFunctions.Compare.[String].Invoke(USERDATZUIDBERRowData.VALUEDB, Value) Then
                            USERDATZUIDBERRowData.VALUEDB = Value
                            USERDATZUIDBERRowData.VALUE = Value
                        End If 'IF
                        USERDATZUIDBERRowData = Nothing
                    End Set
                End Property
                ''' <summary>
                ''' Reads VALUE of the same row, which matches Author unless VALUE was changed on
                ''' the child row by itself.
                ''' </summary>
                Public ReadOnly Property Author_DESC() As String
                    Get
                        Return Me.USERDATZUIDBER_Row.VALUE
                    End Get
                End Property

            End Class
        End Class

        ''' <summary>
        ''' Child table holding the row that LastModifiedBy and LastModifiedBy_DESC read. Its rows
        ''' point at a K270AKTE row through REFPKEY, which the master's relation
        ''' K270AKTE_USERDATAENIDBER pairs with PKEY.
        ''' </summary>
        Public Class USERDATAENIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

#Region "   columns of table USERDATAENIDBER"
            Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {}) With {.IsPKey = True}
            ''' <summary>
            ''' Holds the parent's PKEY. The parent's accessor finds rows by querying the table's
            ''' index on this column.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            ''' <summary>
            ''' Integer position column defaulting to 0. The one-to-one accessor in K270AKTERow
            ''' never sets it, so rows it creates keep 0.
            ''' </summary>
            Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer) = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0, New ObroFen.Data.ModelColumnFilter() {})
            Public ReadOnly IDColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("ID", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Public ReadOnly IDFICColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Public ReadOnly IDQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Public ReadOnly IDINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Public ReadOnly IDDBColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing, New ObroFen.Data.ModelColumnFilter() {})
#End Region

#Region "USERDATAENIDBERTable c'tors"
            ''' <summary>
            ''' Bare constructor used by Clone, with no parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("USERDATAENIDBER")
                Me.AddColumns()
                Me.InitClass()
            End Sub 'New


            ''' <summary>
            ''' Called from K270AKTETable.CreateChildTables. The link to the parent's PKEY comes
            ''' from the master table's constructor, which calls this one before its CreateRelation
            ''' calls.
            ''' </summary>
            Public Sub New(parentTable As K270AKTETable)
                MyBase.New("USERDATAENIDBER", parentTable)
                Me.AddColumns()
                Me.InitClass()
            End Sub


#End Region
            ''' <summary>
            ''' Cloned through the parameterless constructor, so the new instance starts without a
            ''' parent table before InitClone runs.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New USERDATAENIDBERTable)
            End Function 'Clone


            'columns
            Protected Sub AddColumns()
                ' Adds the thirteen column fields. Their initializers have already run right after
                ' MyBase.New.
                Me.Columns.Add(PKEYColumn)
                Me.Columns.Add(REFPKEYColumn)
                Me.Columns.Add(IDXColumn)
                Me.Columns.Add(IDColumn)
                Me.Columns.Add(IDFICColumn)
                Me.Columns.Add(IDQMODEColumn)
                Me.Columns.Add(IDINFOCONDPARAMColumn)
                Me.Columns.Add(IDDBColumn)
                Me.Columns.Add(VALUEColumn)
                Me.Columns.Add(VALUEFICColumn)
                Me.Columns.Add(VALUEQMODEColumn)
                Me.Columns.Add(VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(VALUEDBColumn)
            End Sub 'AddColumns


            'custom logic
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Child rows start with their RowIdentifier as primary key, not the shared initial
                ' value that the master table uses. K270AKTERow's accessor then overwrites this
                ' key with a GUID.
                result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function 'InitRow


            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                ' Creates the typed row and runs InitRow; adding it to the table is left to the
                ' caller.
                Return Me.InitRow(New USERDATAENIDBERRow(Me))
            End Function 'NewRow


            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(USERDATAENIDBERRow)
                End Get
            End Property 'RowType


            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    ' Multi, unlike the Master kind reported by K270AKTETable.
                    Return enumTableKind.Multi
                End Get
            End Property 'TableKind


            ''' <summary>
            ''' Typed row over USERDATAENIDBER. Each property casts _container to
            ''' USERDATAENIDBERTable, so the row must belong to that table.
            ''' </summary>
            Public Class USERDATAENIDBERRow
                Inherits ObroFen.Data.ModelRow


                Public Sub New(table As USERDATAENIDBERTable)
                    MyBase.New(table)
                End Sub 'New

                Public Property PKEY() As String
                    Get
                        Return Me.Get(DirectCast(Me._container, USERDATAENIDBERTable).PKEYColumn)
                    End Get
                    Set
                        Me.[Set](DirectCast(Me._container, USERDATAENIDBERTable).PKEYColumn, Value)
                    End Set
                End Property
                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(DirectCast(Me._container, USERDATAENIDBERTable).REFPKEYColumn)
                    End Get
                    Set
                        Me.[Set](DirectCast(Me._container, USERDATAENIDBERTable).REFPKEYColumn, Value)
                    End Set
                End Property
                Public Property IDX() As Integer
                    Get
                        Return Me.Get(DirectCast(Me._container, USERDATAENIDBERTable).IDXColumn)
                    End Get
                    Set
                        Me.[Set](DirectCast(Me._container, USERDATAENIDBERTable).IDXColumn, Value)
                    End Set
                End Property
                Public Property ID() As String
                    Get
                        Return Me.Get(DirectCast(Me._container, USERDATAENIDBERTable).IDColumn)
                    End Get
                    Set
                        Me.[Set](DirectCast(Me._container, USERDATAENIDBERTable).IDColumn, Value)
                    End Set
                End Property
                Public Property IDFIC() As String
                    Get
                        Return Me.Get(DirectCast(Me._container, USERDATAENIDBERTable).IDFICColumn)
                    End Get
                    Set
                        Me.[Set](DirectCast(Me._container, USERDATAENIDBERTable).IDFICColumn, Value)
                    End Set
                End Property
                Public Property IDQMODE() As String
                    Get
                        Return Me.Get(DirectCast(Me._container, USERDATAENIDBERTable).IDQMODEColumn)
                    End Get
                    Set
                        Me.[Set](DirectCast(Me._container, USERDATAENIDBERTable).IDQMODEColumn, Value)
                    End Set
                End Property
                Public Property IDINFOCONDPARAM() As String
                    Get
                        Return Me.Get(DirectCast(Me._container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set
                        Me.[Set](DirectCast(Me._container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, Value)
                    End Set
                End Property
                Public Property IDDB() As String
                    Get
                        Return Me.Get(DirectCast(Me._container, USERDATAENIDBERTable).IDDBColumn)
                    End Get
                    Set
                        Me.[Set](DirectCast(Me._container, USERDATAENIDBERTable).IDDBColumn, Value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUE is the column read by LastModifiedBy_DESC; the LastModifiedBy setter
                ''' writes it together with VALUEDB.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return Me.Get(DirectCast(Me._container, USERDATAENIDBERTable).VALUEColumn)
                    End Get
                    Set
                        Me.[Set](DirectCast(Me._container, USERDATAENIDBERTable).VALUEColumn, Value)
                    End Set
                End Property
                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(DirectCast(Me._container, USERDATAENIDBERTable).VALUEFICColumn)
                    End Get
                    Set
                        Me.[Set](DirectCast(Me._container, USERDATAENIDBERTable).VALUEFICColumn, Value)
                    End Set
                End Property
                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(DirectCast(Me._container, USERDATAENIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set
                        Me.[Set](DirectCast(Me._container, USERDATAENIDBERTable).VALUEQMODEColumn, Value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(DirectCast(Me._container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set
                        Me.[Set](DirectCast(Me._container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, Value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUEDB is the column LastModifiedBy returns, and its setter compares against it
                ''' before any write.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(DirectCast(Me._container, USERDATAENIDBERTable).VALUEDBColumn)
                    End Get
                    Set
                        Me.[Set](DirectCast(Me._container, USERDATAENIDBERTable).VALUEDBColumn, Value)
                    End Set
                End Property
            End Class
        End Class

        ''' <summary>
        ''' Same structure as USERDATAENIDBERTable, holding the row behind Author and Author_DESC.
        ''' The relation K270AKTE_USERDATZUIDBER links the master's PKEY to this table's REFPKEY.
        ''' </summary>
        Public Class USERDATZUIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

#Region "   columns of table USERDATZUIDBER"
            Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {}) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            ''' <summary>
            ''' Defaults to 0, and the one-to-one accessor leaves it there.
            ''' </summary>
            Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer) = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0, New ObroFen.Data.ModelColumnFilter() {})
            Public ReadOnly IDColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("ID", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Public ReadOnly IDFICColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Public ReadOnly IDQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Public ReadOnly IDINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Public ReadOnly IDDBColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing, New ObroFen.Data.ModelColumnFilter() {})
#End Region

#Region "USERDATZUIDBERTable c'tors"
            ''' <summary>
            ''' Bare constructor used by Clone, with no parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("USERDATZUIDBER")
                Me.AddColumns()
                Me.InitClass()
            End Sub 'New


            ''' <summary>
            ''' Built by K270AKTETable.CreateChildTables with the master as parent, before the
            ''' master creates its relations.
            ''' </summary>
            Public Sub New(parentTable As K270AKTETable)
                MyBase.New("USERDATZUIDBER", parentTable)
                Me.AddColumns()
                Me.InitClass()
            End Sub


#End Region
            ''' <summary>
            ''' The clone starts from the parameterless constructor, with no parent table.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New USERDATZUIDBERTable)
            End Function 'Clone


            'columns
            Protected Sub AddColumns()
                ' The thirteen columns are added in the same order as in USERDATAENIDBERTable.
                Me.Columns.Add(PKEYColumn)
                Me.Columns.Add(REFPKEYColumn)
                Me.Columns.Add(IDXColumn)
                Me.Columns.Add(IDColumn)
                Me.Columns.Add(IDFICColumn)
                Me.Columns.Add(IDQMODEColumn)
                Me.Columns.Add(IDINFOCONDPARAMColumn)
                Me.Columns.Add(IDDBColumn)
                Me.Columns.Add(VALUEColumn)
                Me.Columns.Add(VALUEFICColumn)
                Me.Columns.Add(VALUEQMODEColumn)
                Me.Columns.Add(VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(VALUEDBColumn)
            End Sub 'AddColumns


            'custom logic
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' The RowIdentifier becomes the starting key, and K270AKTERow.USERDATZUIDBER_Row
                ' replaces it with a GUID.
                result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function 'InitRow


            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                ' Returns the initialised row without adding it; USERDATZUIDBER_Row calls AddRow
                ' afterwards.
                Return Me.InitRow(New USERDATZUIDBERRow(Me))
            End Function 'NewRow


            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(USERDATZUIDBERRow)
                End Get
            End Property 'RowType


            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    ' Multi, like USERDATAENIDBERTable.
                    Return enumTableKind.Multi
                End Get
            End Property 'TableKind


            ''' <summary>
            ''' Typed row over USERDATZUIDBER. Every property casts _container to
            ''' USERDATZUIDBERTable.
            ''' </summary>
            Public Class USERDATZUIDBERRow
                Inherits ObroFen.Data.ModelRow


                Public Sub New(table As USERDATZUIDBERTable)
                    MyBase.New(table)
                End Sub 'New

                Public Property PKEY() As String
                    Get
                        Return Me.Get(DirectCast(Me._container, USERDATZUIDBERTable).PKEYColumn)
                    End Get
                    Set
                        Me.[Set](DirectCast(Me._container, USERDATZUIDBERTable).PKEYColumn, Value)
                    End Set
                End Property
                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(DirectCast(Me._container, USERDATZUIDBERTable).REFPKEYColumn)
                    End Get
                    Set
                        Me.[Set](DirectCast(Me._container, USERDATZUIDBERTable).REFPKEYColumn, Value)
                    End Set
                End Property
                Public Property IDX() As Integer
                    Get
                        Return Me.Get(DirectCast(Me._container, USERDATZUIDBERTable).IDXColumn)
                    End Get
                    Set
                        Me.[Set](DirectCast(Me._container, USERDATZUIDBERTable).IDXColumn, Value)
                    End Set
                End Property
                Public Property ID() As String
                    Get
                        Return Me.Get(DirectCast(Me._container, USERDATZUIDBERTable).IDColumn)
                    End Get
                    Set
                        Me.[Set](DirectCast(Me._container, USERDATZUIDBERTable).IDColumn, Value)
                    End Set
                End Property
                Public Property IDFIC() As String
                    Get
                        Return Me.Get(DirectCast(Me._container, USERDATZUIDBERTable).IDFICColumn)
                    End Get
                    Set
                        Me.[Set](DirectCast(Me._container, USERDATZUIDBERTable).IDFICColumn, Value)
                    End Set
                End Property
                Public Property IDQMODE() As String
                    Get
                        Return Me.Get(DirectCast(Me._container, USERDATZUIDBERTable).IDQMODEColumn)
                    End Get
                    Set
                        Me.[Set](DirectCast(Me._container, USERDATZUIDBERTable).IDQMODEColumn, Value)
                    End Set
                End Property
                Public Property IDINFOCONDPARAM() As String
                    Get
                        Return Me.Get(DirectCast(Me._container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set
                        Me.[Set](DirectCast(Me._container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, Value)
                    End Set
                End Property
                Public Property IDDB() As String
                    Get
                        Return Me.Get(DirectCast(Me._container, USERDATZUIDBERTable).IDDBColumn)
                    End Get
                    Set
                        Me.[Set](DirectCast(Me._container, USERDATZUIDBERTable).IDDBColumn, Value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUE is the column read by Author_DESC and written by the Author setter.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return Me.Get(DirectCast(Me._container, USERDATZUIDBERTable).VALUEColumn)
                    End Get
                    Set
                        Me.[Set](DirectCast(Me._container, USERDATZUIDBERTable).VALUEColumn, Value)
                    End Set
                End Property
                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(DirectCast(Me._container, USERDATZUIDBERTable).VALUEFICColumn)
                    End Get
                    Set
                        Me.[Set](DirectCast(Me._container, USERDATZUIDBERTable).VALUEFICColumn, Value)
                    End Set
                End Property
                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(DirectCast(Me._container, USERDATZUIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set
                        Me.[Set](DirectCast(Me._container, USERDATZUIDBERTable).VALUEQMODEColumn, Value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(DirectCast(Me._container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set
                        Me.[Set](DirectCast(Me._container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, Value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUEDB is the column Author returns, and its setter compares against it.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(DirectCast(Me._container, USERDATZUIDBERTable).VALUEDBColumn)
                    End Get
                    Set
                        Me.[Set](DirectCast(Me._container, USERDATZUIDBERTable).VALUEDBColumn, Value)
                    End Set
                End Property
            End Class
        End Class

        Partial Public Class K270AKTERowView
            Inherits ObroFen.Data.ModelRowView

            ''' <summary>
            ''' Row view over K270AKTEView. Each property reads and writes through the view column
            ''' with the matching suffix, found by casting _container to K270AKTEView. The
            ''' DisplayName attribute supplies the bare table column name instead of the
            ''' K270AKTE_-prefixed property name wherever System.ComponentModel display names are
            ''' used.
            ''' </summary>
            <System.ComponentModel.DisplayName("BEZEICHNUNG")>
            Public Property K270AKTE_BEZEICHNUNG() As String
                Get
                    ' The view column field is assigned in CreateColumns, so that method must have
                    ' run before any of these properties is used.
                    Return Me.Get(DirectCast(Me._container, K270AKTEView).K270AKTE_BEZEICHNUNGColumn)
                End Get
                Set
                    Me.[Set](DirectCast(Me._container, K270AKTEView).K270AKTE_BEZEICHNUNGColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' Dates follow the underlying table column, whose default is DateTime.MinValue.
            ''' </summary>
            <System.ComponentModel.DisplayName("DATUMÄN1")>
            Public Property K270AKTE_DATUMÄN1() As System.DateTime
                Get
                    Return Me.Get(DirectCast(Me._container, K270AKTEView).K270AKTE_DATUMÄN1Column)
                End Get
                Set
                    Me.[Set](DirectCast(Me._container, K270AKTEView).K270AKTE_DATUMÄN1Column, Value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("DATUMÄN2")>
            Public Property K270AKTE_DATUMÄN2() As System.DateTime
                Get
                    Return Me.Get(DirectCast(Me._container, K270AKTEView).K270AKTE_DATUMÄN2Column)
                End Get
                Set
                    Me.[Set](DirectCast(Me._container, K270AKTEView).K270AKTE_DATUMÄN2Column, Value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("DATUMÄN3")>
            Public Property K270AKTE_DATUMÄN3() As System.DateTime
                Get
                    Return Me.Get(DirectCast(Me._container, K270AKTEView).K270AKTE_DATUMÄN3Column)
                End Get
                Set
                    Me.[Set](DirectCast(Me._container, K270AKTEView).K270AKTE_DATUMÄN3Column, Value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("DATUMZU")>
            Public Property K270AKTE_DATUMZU() As System.DateTime
                Get
                    Return Me.Get(DirectCast(Me._container, K270AKTEView).K270AKTE_DATUMZUColumn)
                End Get
                Set
                    Me.[Set](DirectCast(Me._container, K270AKTEView).K270AKTE_DATUMZUColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' PKEY of the wrapped row. For a new master row this is the shared initial key set by
            ''' K270AKTETable.InitRow until it is replaced.
            ''' </summary>
            <System.ComponentModel.DisplayName("PKEY")>
            Public Property K270AKTE_PKEY() As String
                Get
                    Return Me.Get(DirectCast(Me._container, K270AKTEView).K270AKTE_PKEYColumn)
                End Get
                Set
                    Me.[Set](DirectCast(Me._container, K270AKTEView).K270AKTE_PKEYColumn, Value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("USERÄN1")>
            Public Property K270AKTE_USERÄN1() As String
                Get
                    Return Me.Get(DirectCast(Me._container, K270AKTEView).K270AKTE_USERÄN1Column)
                End Get
                Set
                    Me.[Set](DirectCast(Me._container, K270AKTEView).K270AKTE_USERÄN1Column, Value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("USERÄN2")>
            Public Property K270AKTE_USERÄN2() As String
                Get
                    Return Me.Get(DirectCast(Me._container, K270AKTEView).K270AKTE_USERÄN2Column)
                End Get
                Set
                    Me.[Set](DirectCast(Me._container, K270AKTEView).K270AKTE_USERÄN2Column, Value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("USERÄN3")>
            Public Property K270AKTE_USERÄN3() As String
                Get
                    Return Me.Get(DirectCast(Me._container, K270AKTEView).K270AKTE_USERÄN3Column)
                End Get
                Set
                    Me.[Set](DirectCast(Me._container, K270AKTEView).K270AKTE_USERÄN3Column, Value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("USERZU")>
            Public Property K270AKTE_USERZU() As String
                Get
                    Return Me.Get(DirectCast(Me._container, K270AKTEView).K270AKTE_USERZUColumn)
                End Get
                Set
                    Me.[Set](DirectCast(Me._container, K270AKTEView).K270AKTE_USERZUColumn, Value)
                End Set
            End Property

        End Class
#Region "   columns of view K270AKTE"
        ''' <summary>
        ''' View columns, one per table column. They are assigned only in CreateColumns and exposed
        ''' read-only further down.
        ''' </summary>
        Protected _K270AKTE_BEZEICHNUNGColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _K270AKTE_DATUMÄN1Column As ObroFen.Data.Generic.ModelColumn(Of System.DateTime, System.DateTime)
        Protected _K270AKTE_DATUMÄN2Column As ObroFen.Data.Generic.ModelColumn(Of System.DateTime, System.DateTime)
        Protected _K270AKTE_DATUMÄN3Column As ObroFen.Data.Generic.ModelColumn(Of System.DateTime, System.DateTime)
        Protected _K270AKTE_DATUMZUColumn As ObroFen.Data.Generic.ModelColumn(Of System.DateTime, System.DateTime)
        Protected _K270AKTE_PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _K270AKTE_USERÄN1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _K270AKTE_USERÄN2Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _K270AKTE_USERÄN3Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _K270AKTE_USERZUColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
#End Region

        ''' <summary>
        ''' Builds a new K270AKTETable in the document, with its child tables and relations, and
        ''' wraps it.
        ''' </summary>
        Public Sub New(document As K270AKTEDocument)
            Me.New(New K270AKTETable(document))
        End Sub

        ''' <summary>
        ''' Wraps an existing master table; K270AKTETable.CreateView uses this constructor.
        ''' </summary>
        Public Sub New(mt As K270AKTETable)
            MyBase.New("K270AKTE", mt)
        End Sub

        ''' <summary>
        ''' Creates the view under a parent given as a row view, together with the relation that
        ''' links them.
        ''' </summary>
        Public Sub New(parentRow As K270AKTERowView, relation As ObroFen.Data.ModelRelation)
            MyBase.New("K270AKTE", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Same as the previous constructor, but with the parent given as a table row.
        ''' </summary>
        Public Sub New(parentRow As K270AKTETable.K270AKTERow, relation As ObroFen.Data.ModelRelation)
            MyBase.New("K270AKTE", parentRow, relation)
        End Sub


        'columns
        Protected Overrides Sub CreateColumns()
            ' Fetches the master table by name from the view's tables. Each of its ten columns is
            ' wrapped in a view column named K270AKTE_ followed by the table column name. The view
            ' has no columns for the child-table values such as LastModifiedBy or Author.
            Dim akteTable As K270AKTETable = DirectCast(Me._tables.Value("K270AKTE"), K270AKTETable)
            ' String view columns pass Nothing as the fourth argument, matching the Nothing
            ' default of the string table columns.
            Me._K270AKTE_BEZEICHNUNGColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("K270AKTE_BEZEICHNUNG", akteTable.BEZEICHNUNGColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Me.Columns.Add(Me._K270AKTE_BEZEICHNUNGColumn)
            ' Date view columns pass DateTime.MinValue instead, matching the default of the date
            ' table columns.
            Me._K270AKTE_DATUMÄN1Column = New ObroFen.Data.Generic.ModelColumn(Of System.DateTime, System.DateTime)("K270AKTE_DATUMÄN1", akteTable.DATUMÄN1Column, Nothing, DateTime.MinValue, New ObroFen.Data.ModelColumnFilter() {})
            Me.Columns.Add(Me._K270AKTE_DATUMÄN1Column)
            Me._K270AKTE_DATUMÄN2Column = New ObroFen.Data.Generic.ModelColumn(Of System.DateTime, System.DateTime)("K270AKTE_DATUMÄN2", akteTable.DATUMÄN2Column, Nothing, DateTime.MinValue, New ObroFen.Data.ModelColumnFilter() {})
            Me.Columns.Add(Me._K270AKTE_DATUMÄN2Column)
            Me._K270AKTE_DATUMÄN3Column = New ObroFen.Data.Generic.ModelColumn(Of System.DateTime, System.DateTime)("K270AKTE_DATUMÄN3", akteTable.DATUMÄN3Column, Nothing, DateTime.MinValue, New ObroFen.Data.ModelColumnFilter() {})
            Me.Columns.Add(Me._K270AKTE_DATUMÄN3Column)
            Me._K270AKTE_DATUMZUColumn = New ObroFen.Data.Generic.ModelColumn(Of System.DateTime, System.DateTime)("K270AKTE_DATUMZU", akteTable.DATUMZUColumn, Nothing, DateTime.MinValue, New ObroFen.Data.ModelColumnFilter() {})
            Me.Columns.Add(Me._K270AKTE_DATUMZUColumn)
            ' The key column is included like any other column, so the row view can read and set
            ' PKEY.
            Me._K270AKTE_PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("K270AKTE_PKEY", akteTable.PKEYColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Me.Columns.Add(Me._K270AKTE_PKEYColumn)
            Me._K270AKTE_USERÄN1Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("K270AKTE_USERÄN1", akteTable.USERÄN1Column, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Me.Columns.Add(Me._K270AKTE_USERÄN1Column)
            Me._K270AKTE_USERÄN2Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("K270AKTE_USERÄN2", akteTable.USERÄN2Column, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Me.Columns.Add(Me._K270AKTE_USERÄN2Column)
            Me._K270AKTE_USERÄN3Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("K270AKTE_USERÄN3", akteTable.USERÄN3Column, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Me.Columns.Add(Me._K270AKTE_USERÄN3Column)
            Me._K270AKTE_USERZUColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("K270AKTE_USERZU", akteTable.USERZUColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Me.Columns.Add(Me._K270AKTE_USERZUColumn)
        End Sub 'CreateColumns


        ''' <summary>
        ''' Read-only accessors over the fields above. They return Nothing until CreateColumns has
        ''' run.
        ''' </summary>
        Public ReadOnly Property K270AKTE_BEZEICHNUNGColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._K270AKTE_BEZEICHNUNGColumn
            End Get
        End Property
        Public ReadOnly Property K270AKTE_DATUMÄN1Column() As ObroFen.Data.Generic.ModelColumn(Of System.DateTime, System.DateTime)
            Get
                Return Me._K270AKTE_DATUMÄN1Column
            End Get
        End Property
        Public ReadOnly Property K270AKTE_DATUMÄN2Column() As ObroFen.Data.Generic.ModelColumn(Of System.DateTime, System.DateTime)
            Get
                Return Me._K270AKTE_DATUMÄN2Column
            End Get
        End Property
        Public ReadOnly Property K270AKTE_DATUMÄN3Column() As ObroFen.Data.Generic.ModelColumn(Of System.DateTime, System.DateTime)
            Get
                Return Me._K270AKTE_DATUMÄN3Column
            End Get
        End Property
        Public ReadOnly Property K270AKTE_DATUMZUColumn() As ObroFen.Data.Generic.ModelColumn(Of System.DateTime, System.DateTime)
            Get
                Return Me._K270AKTE_DATUMZUColumn
            End Get
        End Property
        Public ReadOnly Property K270AKTE_PKEYColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._K270AKTE_PKEYColumn
            End Get
        End Property
        Public ReadOnly Property K270AKTE_USERÄN1Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._K270AKTE_USERÄN1Column
            End Get
        End Property
        Public ReadOnly Property K270AKTE_USERÄN2Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._K270AKTE_USERÄN2Column
            End Get
        End Property
        Public ReadOnly Property K270AKTE_USERÄN3Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._K270AKTE_USERÄN3Column
            End Get
        End Property
        Public ReadOnly Property K270AKTE_USERZUColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._K270AKTE_USERZUColumn
            End Get
        End Property

        'row functions
        Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            ' Wraps a table row in a K270AKTERowView. innerRow must be a K270AKTERow, or
            ' DirectCast throws InvalidCastException.
            Return New K270AKTERowView(Me, DirectCast(innerRow, K270AKTETable.K270AKTERow))
        End Function 'NewRow
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                ' Matches the K270AKTERowView class that NewRow above creates.
                Return GetType(K270AKTERowView)
            End Get
        End Property

    End Class
End Namespace
