' Defines a data view over a history context table together with the table and row types behind
' it, organised as a parent table and a set of child tables joined to it by key. HISTCNTXTable
' holds the parent records (PKEY and BEZEICHNUNG). When it is built from a document it creates its
' child tables and joins each child's REFPKEY to its own PKEY through named relations. HISTCNTXRow
' reaches its children by asking the child table's index on REFPKEY for rows that carry the
' parent's PKEY. For the single-row children it creates and adds a row the first time one is read,
' so its getters can add data. HISTCNTXView and HISTCNTXRowView flatten the parent columns and the
' CONTEXT child columns into one set of view columns. CreateColumns finds both source tables by
' name, so the tables must be registered under "HISTCNTX" and "CONTEXT" before it runs.
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Collections.Generic

Namespace BaseTypes.PS.HISTCNTX

    Partial Public Class HISTCNTXView
        Inherits Specialized.ModelView

#Region "Fields"
        ''' <summary>
        ''' View columns, each wrapping one column of a source table. They stay Nothing until
        ''' CreateColumns assigns them, and the public column properties and HISTCNTXRowView read
        ''' them through those properties. Each view column's name starts with the name of its
        ''' source table, for example "HISTCNTX_PKEY" wraps HISTCNTXTable.PKEYColumn.
        ''' </summary>
        Protected _HISTCNTX_BEZEICHNUNGColumn As Generic.ModelColumn(Of String, String)
        Protected _HISTCNTX_PKEYColumn As Generic.ModelColumn(Of String, String)
        ''' <summary>
        ''' The CONTEXT_ columns wrap columns of the CONTEXT child table, not of HISTCNTX. So a view
        ''' row shows the parent's values next to the values of its context child.
        ''' </summary>
        Protected _CONTEXT_VALUEColumn As Generic.ModelColumn(Of String, String)
        Protected _CONTEXT_VALUE1Column As Generic.ModelColumn(Of String, String)
        Protected _CONTEXT_VALUE2Column As Generic.ModelColumn(Of String, String)
        Protected _CONTEXT_VALUEDBColumn As Generic.ModelColumn(Of String, String)
        Protected _CONTEXT_VALUEFICColumn As Generic.ModelColumn(Of String, String)
        Protected _CONTEXT_VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
        Protected _CONTEXT_VALUEQMODEColumn As Generic.ModelColumn(Of String, String)
#End Region

        ''' <summary>
        ''' Builds a new HISTCNTXTable bound to the document. That constructor also builds the child
        ''' tables and relations, and the table is then handed to the table-based constructor. Each
        ''' call creates a separate table instance rather than reusing one held by the document.
        ''' </summary>
        Public Sub New(ByVal document As HISTCNTXDocument)
            Me.New(New HISTCNTXTable(document))
        End Sub

        ''' <summary>
        ''' Passes the name "HISTCNTX" to the base view. CreateColumns later looks the main table up
        ''' in _tables under that same string, so the two names must stay identical.
        ''' </summary>
        Public Sub New(ByVal mt As HISTCNTXTable)
            MyBase.New("HISTCNTX", mt)
        End Sub

        ''' <summary>
        ''' Creates a view limited by a parent row and relation, where the parent is given as a row
        ''' view. The filtering itself is done by the base ModelView.
        ''' </summary>
        Public Sub New(ByVal parentRow As HISTCNTXRowView, ByVal relation As ModelRelation)
            MyBase.New("HISTCNTX", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Same as the row-view overload, but the parent is given as a plain HISTCNTXRow from the
        ''' table layer.
        ''' </summary>
        Public Sub New(ByVal parentRow As HISTCNTXTable.HISTCNTXRow, ByVal relation As ModelRelation)
            MyBase.New("HISTCNTX", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Fills the view's column list. Both source tables are fetched from _tables by name. The
        ''' order of the Columns.Add calls sets the column order of the view: the two parent columns
        ''' come first, then the seven CONTEXT columns. CONTEXT's PKEY, REFPKEY and IDX are not
        ''' exposed.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' CType returns Nothing if the entry is Nothing, and throws InvalidCastException if
            ' the entry is some other table type. In the first case, the mt.BEZEICHNUNGColumn
            ' access below is what fails.
            Dim mt As HISTCNTXTable = CType(_tables.Value("HISTCNTX"), HISTCNTXTable)
            ' The CONTEXT table must already be in _tables. HISTCNTXTable's document constructor
            ' registers it by building a CONTEXTTable with itself as parent in CreateChildTables.
            Dim lookMt0 As CONTEXTTable = CType(_tables.Value("CONTEXT"), CONTEXTTable)

            ' Each view column gets its view-level name and the source column it reads. Both of
            ' the trailing arguments are left as Nothing for every column in this view.
            Me._HISTCNTX_BEZEICHNUNGColumn = New Generic.ModelColumn(Of String, String)("HISTCNTX_BEZEICHNUNG", mt.BEZEICHNUNGColumn, Nothing, Nothing)
            Me.Columns.Add(Me._HISTCNTX_BEZEICHNUNGColumn)
            Me._HISTCNTX_PKEYColumn = New Generic.ModelColumn(Of String, String)("HISTCNTX_PKEY", mt.PKEYColumn, Nothing, Nothing)
            Me.Columns.Add(Me._HISTCNTX_PKEYColumn)
            ' These CONTEXT columns reach the same row data that HISTCNTXRow.CONTEXT and
            ' CONTEXT_DESC use. VALUEDB is the stored value and VALUE is the text those properties
            ' set in step with it.
            Me._CONTEXT_VALUEColumn = New Generic.ModelColumn(Of String, String)("CONTEXT_VALUE", lookMt0.VALUEColumn, Nothing, Nothing)
            Me.Columns.Add(Me._CONTEXT_VALUEColumn)
            Me._CONTEXT_VALUE1Column = New Generic.ModelColumn(Of String, String)("CONTEXT_VALUE1", lookMt0.VALUE1Column, Nothing, Nothing)
            Me.Columns.Add(Me._CONTEXT_VALUE1Column)
            Me._CONTEXT_VALUE2Column = New Generic.ModelColumn(Of String, String)("CONTEXT_VALUE2", lookMt0.VALUE2Column, Nothing, Nothing)
            Me.Columns.Add(Me._CONTEXT_VALUE2Column)
            Me._CONTEXT_VALUEDBColumn = New Generic.ModelColumn(Of String, String)("CONTEXT_VALUEDB", lookMt0.VALUEDBColumn, Nothing, Nothing)
            Me.Columns.Add(Me._CONTEXT_VALUEDBColumn)
            Me._CONTEXT_VALUEFICColumn = New Generic.ModelColumn(Of String, String)("CONTEXT_VALUEFIC", lookMt0.VALUEFICColumn, Nothing, Nothing)
            Me.Columns.Add(Me._CONTEXT_VALUEFICColumn)
            ' This is the only view column whose name differs from its field name. The field
            ' carries a Column suffix, just like the others, so the view name is
            ' "CONTEXT_VALUEINFOCONDPARAM" without the suffix.
            Me._CONTEXT_VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String, String)("CONTEXT_VALUEINFOCONDPARAM", lookMt0.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Me.Columns.Add(Me._CONTEXT_VALUEINFOCONDPARAMColumn)
            Me._CONTEXT_VALUEQMODEColumn = New Generic.ModelColumn(Of String, String)("CONTEXT_VALUEQMODE", lookMt0.VALUEQMODEColumn, Nothing, Nothing)
            Me.Columns.Add(Me._CONTEXT_VALUEQMODEColumn)
        End Sub

#Region "Public Columns"
        ''' <summary>
        ''' Read-only access to the view columns. These properties return Nothing until
        ''' CreateColumns has run. HISTCNTXRowView's getters and setters cast the row's container to
        ''' this view and read the column through these properties.
        ''' </summary>
        Public ReadOnly Property HISTCNTX_BEZEICHNUNGColumn() As Generic.ModelColumn(Of String, String)
            Get
                Return Me._HISTCNTX_BEZEICHNUNGColumn
            End Get
        End Property

        Public ReadOnly Property HISTCNTX_PKEYColumn() As Generic.ModelColumn(Of String, String)
            Get
                Return Me._HISTCNTX_PKEYColumn
            End Get
        End Property

        Public ReadOnly Property CONTEXT_VALUEColumn() As Generic.ModelColumn(Of String, String)
            Get
                Return Me._CONTEXT_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property CONTEXT_VALUE1Column() As Generic.ModelColumn(Of String, String)
            Get
                Return Me._CONTEXT_VALUE1Column
            End Get
        End Property

        Public ReadOnly Property CONTEXT_VALUE2Column() As Generic.ModelColumn(Of String, String)
            Get
                Return Me._CONTEXT_VALUE2Column
            End Get
        End Property

        Public ReadOnly Property CONTEXT_VALUEDBColumn() As Generic.ModelColumn(Of String, String)
            Get
                Return Me._CONTEXT_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property CONTEXT_VALUEFICColumn() As Generic.ModelColumn(Of String, String)
            Get
                Return Me._CONTEXT_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property CONTEXT_VALUEINFOCONDPARAMColumn() As Generic.ModelColumn(Of String, String)
            Get
                Return Me._CONTEXT_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property CONTEXT_VALUEQMODEColumn() As Generic.ModelColumn(Of String, String)
            Get
                Return Me._CONTEXT_VALUEQMODEColumn
            End Get
        End Property

#End Region

        ''' <summary>
        ''' Wraps each inner table row in a HISTCNTXRowView tied to this view. DirectCast throws
        ''' InvalidCastException if the inner row is not a HISTCNTXTable.HISTCNTXRow. That match
        ''' holds for rows made by HISTCNTXTable.NewRow.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New HISTCNTXRowView(Me, DirectCast(innerRow, HISTCNTXTable.HISTCNTXRow))
        End Function

        ''' <summary>
        ''' Reports the row view type; it matches the type that NewRow creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(HISTCNTXRowView)
            End Get
        End Property

#Region "Nested Classes"

#Region "HISTCNTXTable"
        ''' <summary>
        ''' Table of parent records keyed by PKEY. Its child tables are linked back through their
        ''' REFPKEY column. Its row type, HISTCNTXRow, provides typed access to both the record
        ''' itself and its children.
        ''' </summary>
        Public Class HISTCNTXTable
            Inherits Specialized.ModelTable

#Region "Fields"
            ''' <summary>
            ''' Typed handles to this table's own two columns. HISTCNTXRow reads and writes its
            ''' values through them.
            ''' </summary>
            Public ReadOnly PKEYColumn As Generic.ModelColumn(Of String)
            Public ReadOnly BEZEICHNUNGColumn As Generic.ModelColumn(Of String)
#End Region

#Region "Constructors"
            ''' <summary>
            ''' Protected constructor used by Clone. It builds the same two columns but creates no
            ''' child tables and no relations, so a table built this way has no CONTEXT or other
            ''' children attached.
            ''' </summary>
            Protected Sub New()
                MyBase.New("HISTCNTX")

                ' IsPKey marks PKEY as the primary key. InitRow writes the initial key through
                ' PrimaryKeyColumn, and each child relation joins on this column.
                Me.PKEYColumn = New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                Me.BEZEICHNUNGColumn = New Generic.ModelColumn(Of String)("BEZEICHNUNG", Nothing)

                ' AddColumns reads the readonly fields, so it must run after both fields are
                ' assigned. If it ran earlier, it would add Nothing to Columns.
                Me.AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Document-bound constructor. The order of steps matters. Columns come first because
            ''' the relations use Columns.Column("PKEY"). Child tables come next because each
            ''' relation looks up the child's REFPKEY column by table name. InitClass runs last,
            ''' after the relations exist.
            ''' </summary>
            Public Sub New(ByVal document As HISTCNTXDocument)
                MyBase.New("HISTCNTX", document)
                Me.PKEYColumn = New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                Me.BEZEICHNUNGColumn = New Generic.ModelColumn(Of String)("BEZEICHNUNG", Nothing)

                Me.AddColumns()
                Me.CreateChildTables()
                ' Each relation joins this table's PKEY to a child table's REFPKEY. Row access in
                ' HISTCNTXRow does not use these relations directly; it looks children up through
                ' an index on REFPKEY.
                Me.CreateRelation("HISTCNTX_HISTCNTXST01", Me.Columns.Column("PKEY"), Me.Column("HISTCNTXST01", "REFPKEY"), True)
                Me.CreateRelation("HISTCNTX_HISTCNTXST02", Me.Columns.Column("PKEY"), Me.Column("HISTCNTXST02", "REFPKEY"), True)
                Me.CreateRelation("HISTCNTX_USERDATAENIDBER", Me.Columns.Column("PKEY"), Me.Column("USERDATAENIDBER", "REFPKEY"), True)
                Me.CreateRelation("HISTCNTX_CONTEXT", Me.Columns.Column("PKEY"), Me.Column("CONTEXT", "REFPKEY"), True)
                Me.CreateRelation("HISTCNTX_USERDATZUIDBER", Me.Columns.Column("PKEY"), Me.Column("USERDATZUIDBER", "REFPKEY"), True)
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Clone starts from the parameterless constructor, which has no children, and passes
            ''' the result to InitClone to copy this table's state.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return Me.InitClone(New HISTCNTXTable)
            End Function

            ''' <summary>
            ''' Adds the columns in a fixed order, PKEY first. Both constructors call it once after
            ''' setting the fields.
            ''' </summary>
            Protected Sub AddColumns()
                Me.Columns.Add(Me.PKEYColumn)
                Me.Columns.Add(Me.BEZEICHNUNGColumn)
            End Sub

            ''' <summary>
            ''' Builds one instance of each child table with this table as parent. The instances are
            ''' not kept after the method ends, so any link to this table comes from the child
            ''' constructors. The ST01 and ST02 tables are nested in HISTCNTXST01View and
            ''' HISTCNTXST02View. The other three are nested here. The constructor's relations need
            ''' all of them to exist.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                Dim UtilUserDataTypeSTRUKTUR01 As New HISTCNTXST01View.HISTCNTXST01Table(Me)
                Dim UtilUserDataTypeSTRUKTUR02 As New HISTCNTXST02View.HISTCNTXST02Table(Me)
                Dim UserDataTypeENIDBER As New HISTCNTXView.USERDATAENIDBERTable(Me)
                Dim PRPMessung1 As New CONTEXTTable(Me)

                Dim UserDataTypeZUIDBER As New HISTCNTXView.USERDATZUIDBERTable(Me)
            End Sub

            ''' <summary>
            ''' Returns a new HISTCNTXView built over this table through the table constructor. The
            ''' relation and parent row passed in are not handed to it.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
                Return New HISTCNTXView(Me)
            End Function

            ''' <summary>
            ''' Sets the primary key of a new row to initialPrimaryKeyValue, which is inherited from
            ''' the base table. The child tables instead use the row's RowIdentifier.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(Me.PrimaryKeyColumn) = initialPrimaryKeyValue
                Return result
            End Function

            ''' <summary>
            ''' Creates and initialises a row but does not add it to the table. A caller must pass
            ''' it to AddRow, as the child accessors in HISTCNTXRow do with their own tables.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return Me.InitRow(New HISTCNTXRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(HISTCNTXTable.HISTCNTXRow)
                End Get
            End Property

            ''' <summary>
            ''' Marks this as a Normal table. Each child table defined here reports Child instead.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.Normal
                End Get
            End Property

#End Region
            ''' <summary>
            ''' Typed row of HISTCNTXTable. Besides its own columns, it gives access to the rows of
            ''' each child table by looking them up in the child's REFPKEY index under this row's
            ''' PKEY.
            ''' </summary>
            Public Class HISTCNTXRow
                Inherits ObroFen.Data.ModelRow

#Region "Constructors"
                Public Sub New(ByVal table As HISTCNTXTable)
                    MyBase.New(table)
                End Sub
#End Region

#Region "Properties"
                ''' <summary>
                ''' Every child accessor below looks children up by this value. Child rows are found
                ''' only while their REFPKEY equals it.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, HISTCNTXTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, HISTCNTXTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Casts the container to HISTCNTXTable on each access to reach the column; the row
                ''' must belong to such a table.
                ''' </summary>
                Public Property BEZEICHNUNG() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, HISTCNTXTable).BEZEICHNUNGColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, HISTCNTXTable).BEZEICHNUNGColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Default property returning the child at position rowIndex among the ST01 rows
                ''' whose REFPKEY equals this PKEY, in the order the index returns them. If there
                ''' are too few and ensureRow is False, it returns Nothing. If ensureRow is True, it
                ''' appends rows until the position exists and returns the last one added. For
                ''' example, with two rows and rowIndex 4, it adds rows with IDX 2, 3 and 4 and
                ''' returns the IDX 4 row.
                ''' </summary>
                Default Public ReadOnly Property HISTCNTXST01_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As HISTCNTXST01View.HISTCNTXST01Table.HISTCNTXST01Row
                    Get
                        ' GetSafeChildTableProperties finds the child table by its name. The
                        ' DirectCast throws if the table found is not an HISTCNTXST01Table.
                        Dim mt As HISTCNTXST01View.HISTCNTXST01Table = DirectCast(Me.GetSafeChildTableProperties("HISTCNTXST01"), HISTCNTXST01View.HISTCNTXST01Table)
                        ' Fetches the index on REFPKEY, then the collection of rows whose REFPKEY
                        ' is this row's PKEY.
                        Dim rows As ObroFen.Data.Collections.ModelRowCollection = mt.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {mt.REFPKEYColumn}).Rows(Me.PKEY)

                        If rows.Count > rowIndex Then
                            Return DirectCast(rows(rowIndex), HISTCNTXST01View.HISTCNTXST01Table.HISTCNTXST01Row)
                        ElseIf ensureRow Then
                            Dim newRow As HISTCNTXST01View.HISTCNTXST01Table.HISTCNTXST01Row = Nothing
                            ' The loop re-reads rows.Count, which was fetched once before the
                            ' loop. It ends only if each mt.AddRow makes the new row show up in
                            ' that same collection.
                            Do
                                newRow = DirectCast(mt.NewRow, HISTCNTXST01View.HISTCNTXST01Table.HISTCNTXST01Row)
                                ' The "N" format gives 32 hex digits without hyphens. This
                                ' replaces the key that NewRow set through the child table's
                                ' InitRow.
                                newRow.PKEY = System.Guid.NewGuid.ToString("N")
                                newRow.REFPKEY = Me.PKEY
                                ' IDX is the count before the add, so new rows continue the
                                ' numbering from the existing count: 0, 1, 2 and so on, when the
                                ' earlier rows were numbered the same way.
                                newRow.IDX = rows.Count
                                mt.AddRow(newRow)
                            Loop Until rows.Count > rowIndex
                            Return newRow
                        End If
                        Return Nothing
                    End Get
                End Property

                ''' <summary>
                ''' Returns all ST01 children of this row, typed, straight from the REFPKEY index.
                ''' It never creates rows, so a parent with no children gives an empty sequence.
                ''' </summary>
                Public ReadOnly Property HISTCNTXST01_Rows() As IEnumerable(Of HISTCNTXST01View.HISTCNTXST01Table.HISTCNTXST01Row)
                    Get
                        Dim mt As HISTCNTXST01View.HISTCNTXST01Table = DirectCast(Me.GetSafeChildTableProperties("HISTCNTXST01"), HISTCNTXST01View.HISTCNTXST01Table)
                        Return mt.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {mt.REFPKEYColumn}).Rows(Me.PKEY).AsEnumerable(Of HISTCNTXST01View.HISTCNTXST01Table.HISTCNTXST01Row)()
                    End Get
                End Property

                ''' <summary>
                ''' Works like the ST01 default property, but for ST02 children. It is not the
                ''' Default member, so callers must name it.
                ''' </summary>
                Public ReadOnly Property HISTCNTXST02_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As HISTCNTXST02View.HISTCNTXST02Table.HISTCNTXST02Row
                    Get
                        Dim mt As HISTCNTXST02View.HISTCNTXST02Table = DirectCast(Me.GetSafeChildTableProperties("HISTCNTXST02"), HISTCNTXST02View.HISTCNTXST02Table)
                        Dim rows As ObroFen.Data.Collections.ModelRowCollection = mt.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {mt.REFPKEYColumn}).Rows(Me.PKEY)

                        If rows.Count > rowIndex Then
                            Return DirectCast(rows(rowIndex), HISTCNTXST02View.HISTCNTXST02Table.HISTCNTXST02Row)
                        ElseIf ensureRow Then
                            Dim newRow As HISTCNTXST02View.HISTCNTXST02Table.HISTCNTXST02Row = Nothing
                            Do
                                newRow = DirectCast(mt.NewRow, HISTCNTXST02View.HISTCNTXST02Table.HISTCNTXST02Row)
                                ' Gives each new ST02 row its own 32-digit hex key and links it to
                                ' this parent through REFPKEY.
                                newRow.PKEY = System.Guid.NewGuid.ToString("N")
                                newRow.REFPKEY = Me.PKEY
                                newRow.IDX = rows.Count
                                mt.AddRow(newRow)
                            Loop Until rows.Count > rowIndex
                            Return newRow
                        End If
                        Return Nothing
                    End Get
                End Property

                ''' <summary>
                ''' Returns the ST02 children that match this row's PKEY in the index. Nothing is
                ''' added when there are none.
                ''' </summary>
                Public ReadOnly Property HISTCNTXST02_Rows() As IEnumerable(Of HISTCNTXST02View.HISTCNTXST02Table.HISTCNTXST02Row)
                    Get
                        Dim mt As HISTCNTXST02View.HISTCNTXST02Table = DirectCast(Me.GetSafeChildTableProperties("HISTCNTXST02"), HISTCNTXST02View.HISTCNTXST02Table)
                        Return mt.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {mt.REFPKEYColumn}).Rows(Me.PKEY).AsEnumerable(Of HISTCNTXST02View.HISTCNTXST02Table.HISTCNTXST02Row)()
                    End Get
                End Property

                ''' <summary>
                ''' Returns the first USERDATAENIDBER row for this parent. If none exists, it
                ''' creates one, adds it and returns it. This means reading the property can add a
                ''' row, and later reads return that same row. Only position 0 is used, so any
                ''' further rows with the same REFPKEY are never returned.
                ''' </summary>
                Public ReadOnly Property USERDATAENIDBER_Row() As USERDATAENIDBERTable.USERDATAENIDBERRow
                    Get
                        Dim mt As USERDATAENIDBERTable = DirectCast(Me.GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)
                        Dim rows As ObroFen.Data.Collections.ModelRowCollection = mt.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {mt.REFPKEYColumn}).Rows(Me.PKEY)
                        If rows.Count <> 0 Then
                            Return DirectCast(rows(0), USERDATAENIDBERTable.USERDATAENIDBERRow)
                        Else
                            ' New single rows get a GUID key and the parent link. IDX is not set
                            ' here, so it keeps the value its column starts rows with.
                            Dim newRow As USERDATAENIDBERTable.USERDATAENIDBERRow = DirectCast(mt.NewRow, USERDATAENIDBERTable.USERDATAENIDBERRow)
                            newRow.PKEY = System.Guid.NewGuid.ToString("N")
                            newRow.REFPKEY = Me.PKEY
                            mt.AddRow(newRow)
                            Return newRow
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' Reads VALUEDB of the USERDATAENIDBER row for this parent. Because of
                ''' USERDATAENIDBER_Row, reading this also creates that row on first use.
                ''' </summary>
                Public Property LastModifiedBy() As String
                    Get
                        Return Me.USERDATAENIDBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        Dim rowPre As USERDATAENIDBERTable.USERDATAENIDBERRow = Me.USERDATAENIDBER_Row
                        ' Writes only when the stored value differs by Compare.String. Both
                        ' VALUEDB and VALUE get the same text, so LastModifiedBy_DESC returns the
                        ' new value afterwards. For example, setting "x" over "y" changes both
                        ' columns, while setting "y" again changes neither.
                        If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(rowPre.VALUEDB, value) Then
                            rowPre.VALUEDB = value
                            rowPre.VALUE = value
                        End If
                        rowPre = Nothing
                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE of the same child row. This is the same text as LastModifiedBy
                ''' after a set through that property, but it can differ if VALUE was written
                ''' another way.
                ''' </summary>
                Public ReadOnly Property LastModifiedBy_DESC() As String
                    Get
                        Return Me.USERDATAENIDBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Works like USERDATAENIDBER_Row, but for the CONTEXT child. It returns the first
                ''' matching row or adds a new one. The view's CONTEXT_ columns show data from this
                ''' same table.
                ''' </summary>
                Public ReadOnly Property CONTEXT_Row() As CONTEXTTable.CONTEXTRow
                    Get
                        Dim mt As CONTEXTTable = DirectCast(Me.GetSafeChildTableProperties("CONTEXT"), CONTEXTTable)
                        Dim rows As ObroFen.Data.Collections.ModelRowCollection = mt.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {mt.REFPKEYColumn}).Rows(Me.PKEY)
                        If rows.Count <> 0 Then
                            Return DirectCast(rows(0), CONTEXTTable.CONTEXTRow)
                        Else
                            Dim newRow As CONTEXTTable.CONTEXTRow = DirectCast(mt.NewRow, CONTEXTTable.CONTEXTRow)
                            ' The new CONTEXT row gets a GUID key and is linked to this parent
                            ' before AddRow, so the REFPKEY index files it under this PKEY.
                            newRow.PKEY = System.Guid.NewGuid.ToString("N")
                            newRow.REFPKEY = Me.PKEY
                            mt.AddRow(newRow)
                            Return newRow
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' The getter returns VALUEDB of the CONTEXT row and creates that row if there is
                ''' none yet.
                ''' </summary>
                Public Property CONTEXT() As String
                    Get
                        Return Me.CONTEXT_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        ' Changing the context also clears VALUE1 and VALUE2, the columns tagged
                        ' "GALBETO" and "QMODE" in CONTEXTTable.AddColumns. Assigning the value
                        ' already stored keeps them as they are.
                        Dim rowPre As CONTEXTTable.CONTEXTRow = Me.CONTEXT_Row
                        ' The comparison uses the stored VALUEDB. This means the VALUE1/VALUE2
                        ' reset happens only on a real change of context, not on every assignment.
                        If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(rowPre.VALUEDB, value) Then
                            rowPre.VALUEDB = value
                            rowPre.VALUE = value
                            rowPre.VALUE1 = Nothing
                            rowPre.VALUE2 = Nothing
                        End If
                        rowPre = Nothing
                    End Set
                End Property

                ''' <summary>
                ''' Returns the VALUE column of the CONTEXT row. The CONTEXT setter writes VALUE
                ''' together with VALUEDB.
                ''' </summary>
                Public ReadOnly Property CONTEXT_DESC() As String
                    Get
                        Return Me.CONTEXT_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Returns the first USERDATZUIDBER row for this parent, creating and adding one
                ''' with a GUID key when none exists, just as USERDATAENIDBER_Row does.
                ''' </summary>
                Public ReadOnly Property USERDATZUIDBER_Row() As USERDATZUIDBERTable.USERDATZUIDBERRow
                    Get
                        Dim mt As USERDATZUIDBERTable = DirectCast(Me.GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)
                        Dim rows As ObroFen.Data.Collections.ModelRowCollection = mt.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {mt.REFPKEYColumn}).Rows(Me.PKEY)
                        If rows.Count <> 0 Then
                            Return DirectCast(rows(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
                        Else
                            Dim newRow As USERDATZUIDBERTable.USERDATZUIDBERRow = DirectCast(mt.NewRow, USERDATZUIDBERTable.USERDATZUIDBERRow)
                            newRow.PKEY = System.Guid.NewGuid.ToString("N")
                            newRow.REFPKEY = Me.PKEY
                            mt.AddRow(newRow)
                            Return newRow
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' Reads and writes the USERDATZUIDBER row in the same way LastModifiedBy uses the
                ''' USERDATAENIDBER row.
                ''' </summary>
                Public Property Author() As String
                    Get
                        Return Me.USERDATZUIDBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        Dim rowPre As USERDATZUIDBERTable.USERDATZUIDBERRow = Me.USERDATZUIDBER_Row
                        ' Assigns VALUEDB and VALUE together, and only when Compare.String reports
                        ' a difference from the stored VALUEDB.
                        If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(rowPre.VALUEDB, value) Then
                            rowPre.VALUEDB = value
                            rowPre.VALUE = value
                        End If
                        rowPre = Nothing
                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE of the USERDATZUIDBER row, which the Author setter keeps equal to
                ''' VALUEDB.
                ''' </summary>
                Public ReadOnly Property Author_DESC() As String
                    Get
                        Return Me.USERDATZUIDBER_Row.VALUE
                    End Get
                End Property

#End Region
            End Class
        End Class
#End Region

#Region "USERDATAENIDBERTable"
        ''' <summary>
        ''' Child table holding values linked to a HISTCNTX row through REFPKEY. HISTCNTXRow treats
        ''' it as one row per parent, through USERDATAENIDBER_Row. It has ID and VALUE column
        ''' groups. The accessors in HISTCNTXRow use only PKEY, REFPKEY, VALUE and VALUEDB.
        ''' </summary>
        Public Class USERDATAENIDBERTable
            Inherits Specialized.ModelTable

#Region "Fields"
            Public ReadOnly PKEYColumn As Generic.ModelColumn(Of String)
            ''' <summary>
            ''' Holds the parent's PKEY. HISTCNTXRow builds its REFPKEY index on this column, and
            ''' the HISTCNTX_USERDATAENIDBER relation joins on it.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As Generic.ModelColumn(Of String)
            ''' <summary>
            ''' The only Integer column, created with 0 where the string columns get Nothing.
            ''' </summary>
            Public ReadOnly IDXColumn As Generic.ModelColumn(Of Integer)
            Public ReadOnly IDColumn As Generic.ModelColumn(Of String)
            Public ReadOnly IDFICColumn As Generic.ModelColumn(Of String)
            Public ReadOnly IDQMODEColumn As Generic.ModelColumn(Of String)
            Public ReadOnly IDINFOCONDPARAMColumn As Generic.ModelColumn(Of String)
            Public ReadOnly IDDBColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As Generic.ModelColumn(Of String)
#End Region

#Region "Constructors"
            ''' <summary>
            ''' Protected parameterless constructor used by Clone. It builds the full column set
            ''' without a parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("USERDATAENIDBER")

                Me.PKEYColumn = New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                Me.REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
                Me.IDXColumn = New Generic.ModelColumn(Of Integer)("IDX", 0)
                Me.IDColumn = New Generic.ModelColumn(Of String)("ID", Nothing)
                Me.IDFICColumn = New Generic.ModelColumn(Of String)("IDFIC", Nothing)
                Me.IDQMODEColumn = New Generic.ModelColumn(Of String)("IDQMODE", Nothing)
                Me.IDINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
                Me.IDDBColumn = New Generic.ModelColumn(Of String)("IDDB", Nothing)
                Me.VALUEColumn = New Generic.ModelColumn(Of String)("VALUE", Nothing)
                Me.VALUEFICColumn = New Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
                Me.VALUEQMODEColumn = New Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
                Me.VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                Me.VALUEDBColumn = New Generic.ModelColumn(Of String)("VALUEDB", Nothing)

                Me.AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Constructor used by HISTCNTXTable.CreateChildTables. It passes the parent to the
            ''' base table along with the table name that the parent later uses in CreateRelation
            ''' and GetSafeChildTableProperties.
            ''' </summary>
            Public Sub New(ByVal parentTable As HISTCNTXTable)
                MyBase.New("USERDATAENIDBER", parentTable)
                Me.PKEYColumn = New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                Me.REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
                Me.IDXColumn = New Generic.ModelColumn(Of Integer)("IDX", 0)
                Me.IDColumn = New Generic.ModelColumn(Of String)("ID", Nothing)
                Me.IDFICColumn = New Generic.ModelColumn(Of String)("IDFIC", Nothing)
                Me.IDQMODEColumn = New Generic.ModelColumn(Of String)("IDQMODE", Nothing)
                Me.IDINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
                Me.IDDBColumn = New Generic.ModelColumn(Of String)("IDDB", Nothing)
                Me.VALUEColumn = New Generic.ModelColumn(Of String)("VALUE", Nothing)
                Me.VALUEFICColumn = New Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
                Me.VALUEQMODEColumn = New Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
                Me.VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                Me.VALUEDBColumn = New Generic.ModelColumn(Of String)("VALUEDB", Nothing)

                ' AddColumns follows the field assignments so that no Nothing column is added.
                Me.AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Clone builds a parentless copy and lets InitClone transfer the state.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return Me.InitClone(New USERDATAENIDBERTable)
            End Function

            ''' <summary>
            ''' Adds the thirteen columns in a fixed order, starting with the key columns and IDX,
            ''' then the ID group and the VALUE group.
            ''' </summary>
            Protected Sub AddColumns()
                Me.Columns.Add(Me.PKEYColumn)
                Me.Columns.Add(Me.REFPKEYColumn)
                Me.Columns.Add(Me.IDXColumn)
                Me.Columns.Add(Me.IDColumn)
                Me.Columns.Add(Me.IDFICColumn)
                Me.Columns.Add(Me.IDQMODEColumn)
                Me.Columns.Add(Me.IDINFOCONDPARAMColumn)
                Me.Columns.Add(Me.IDDBColumn)
                Me.Columns.Add(Me.VALUEColumn)
                Me.Columns.Add(Me.VALUEFICColumn)
                Me.Columns.Add(Me.VALUEQMODEColumn)
                Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(Me.VALUEDBColumn)
            End Sub

            ''' <summary>
            ''' Seeds the primary key with the row's RowIdentifier. HISTCNTXRow's accessors then
            ''' overwrite PKEY with a GUID string before adding the row.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Creates a typed row and initialises its key. The row is not in the table until
            ''' AddRow is called.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return Me.InitRow(New USERDATAENIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(USERDATAENIDBERTable.USERDATAENIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Child kind, matching its use as a table reached through a HISTCNTX parent.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.Child
                End Get
            End Property

#End Region
            ''' <summary>
            ''' Typed row of USERDATAENIDBERTable. Each property casts the container to that table
            ''' to reach its column.
            ''' </summary>
            Public Class USERDATAENIDBERRow
                Inherits ObroFen.Data.ModelRow

#Region "Constructors"
                Public Sub New(ByVal table As USERDATAENIDBERTable)
                    MyBase.New(table)
                End Sub
#End Region

#Region "Properties"
                Public Property PKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, USERDATAENIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, USERDATAENIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Must equal the parent's PKEY for HISTCNTXRow.USERDATAENIDBER_Row to find this
                ''' row.
                ''' </summary>
                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, USERDATAENIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Integer position field. The single-row accessor in HISTCNTXRow does not assign
                ''' it.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(_container, USERDATAENIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(Of Integer)(CType(_container, USERDATAENIDBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property ID() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, USERDATAENIDBERTable).IDColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, USERDATAENIDBERTable).IDColumn, value)
                    End Set
                End Property

                Public Property IDFIC() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, USERDATAENIDBERTable).IDFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, USERDATAENIDBERTable).IDFICColumn, value)
                    End Set
                End Property

                Public Property IDQMODE() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, USERDATAENIDBERTable).IDQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property IDDB() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, USERDATAENIDBERTable).IDDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, USERDATAENIDBERTable).IDDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Text returned by HISTCNTXRow.LastModifiedBy_DESC. The LastModifiedBy setter
                ''' keeps it equal to VALUEDB.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, USERDATAENIDBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, USERDATAENIDBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, USERDATAENIDBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Stored value behind HISTCNTXRow.LastModifiedBy. Its setter compares the new
                ''' value against this column.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, USERDATAENIDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property
#End Region
            End Class
        End Class
#End Region

#Region "CONTEXTTable"
        ''' <summary>
        ''' Child table holding the context values of a HISTCNTX row, linked through REFPKEY and
        ''' used as one row per parent through CONTEXT_Row. It has no ID column group; instead it
        ''' has two extra columns, VALUE1 and VALUE2. HISTCNTXView exposes all of its value columns.
        ''' </summary>
        Public Class CONTEXTTable
            Inherits Specialized.ModelTable

#Region "Fields"
            Public ReadOnly PKEYColumn As Generic.ModelColumn(Of String)
            ''' <summary>
            ''' Parent link column. CONTEXT_Row looks rows up in the index on it, and the
            ''' HISTCNTX_CONTEXT relation joins on it.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As Generic.ModelColumn(Of String)
            Public ReadOnly IDXColumn As Generic.ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As Generic.ModelColumn(Of String)
            ''' <summary>
            ''' VALUE1 and VALUE2 are reset to Nothing by HISTCNTXRow.CONTEXT whenever the stored
            ''' context changes.
            ''' </summary>
            Public ReadOnly VALUE1Column As Generic.ModelColumn(Of String)
            Public ReadOnly VALUE2Column As Generic.ModelColumn(Of String)
#End Region

#Region "Constructors"
            ''' <summary>
            ''' Parentless constructor used by Clone. It builds the same ten columns.
            ''' </summary>
            Protected Sub New()
                MyBase.New("CONTEXT")

                Me.PKEYColumn = New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                Me.REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
                Me.IDXColumn = New Generic.ModelColumn(Of Integer)("IDX", 0)
                Me.VALUEColumn = New Generic.ModelColumn(Of String)("VALUE", Nothing)
                Me.VALUEFICColumn = New Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
                Me.VALUEQMODEColumn = New Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
                Me.VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                Me.VALUEDBColumn = New Generic.ModelColumn(Of String)("VALUEDB", Nothing)
                Me.VALUE1Column = New Generic.ModelColumn(Of String)("VALUE1", Nothing)
                Me.VALUE2Column = New Generic.ModelColumn(Of String)("VALUE2", Nothing)

                Me.AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Constructor called from HISTCNTXTable.CreateChildTables with the parent table. The
            ''' name "CONTEXT" is also what HISTCNTXView.CreateColumns and CONTEXT_Row use to find
            ''' this table.
            ''' </summary>
            Public Sub New(ByVal parentTable As HISTCNTXTable)
                MyBase.New("CONTEXT", parentTable)
                Me.PKEYColumn = New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                Me.REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
                Me.IDXColumn = New Generic.ModelColumn(Of Integer)("IDX", 0)
                Me.VALUEColumn = New Generic.ModelColumn(Of String)("VALUE", Nothing)
                Me.VALUEFICColumn = New Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
                Me.VALUEQMODEColumn = New Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
                Me.VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                Me.VALUEDBColumn = New Generic.ModelColumn(Of String)("VALUEDB", Nothing)
                Me.VALUE1Column = New Generic.ModelColumn(Of String)("VALUE1", Nothing)
                Me.VALUE2Column = New Generic.ModelColumn(Of String)("VALUE2", Nothing)

                Me.AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Clone copies into a parentless CONTEXTTable through InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return Me.InitClone(New CONTEXTTable)
            End Function

            ''' <summary>
            ''' Adds the ten columns in order. The last two each get a "ColFunction" entry in their
            ''' extended properties right after being added.
            ''' </summary>
            Protected Sub AddColumns()
                Me.Columns.Add(Me.PKEYColumn)
                Me.Columns.Add(Me.REFPKEYColumn)
                Me.Columns.Add(Me.IDXColumn)
                Me.Columns.Add(Me.VALUEColumn)
                Me.Columns.Add(Me.VALUEFICColumn)
                Me.Columns.Add(Me.VALUEQMODEColumn)
                Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(Me.VALUEDBColumn)
                Me.Columns.Add(Me.VALUE1Column)
                ' The tag string is stored as given on the column's extended properties under the
                ' key "ColFunction".
                Me.VALUE1Column.ExtendedProperties("ColFunction") = "GALBETO"
                Me.Columns.Add(Me.VALUE2Column)
                Me.VALUE2Column.ExtendedProperties("ColFunction") = "QMODE"
            End Sub

            ''' <summary>
            ''' Seeds the primary key from RowIdentifier. CONTEXT_Row replaces it with a GUID string
            ''' before adding the row.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Returns a typed, key-initialised CONTEXTRow that is not yet in the table.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return Me.InitRow(New CONTEXTRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(CONTEXTTable.CONTEXTRow)
                End Get
            End Property

            ''' <summary>
            ''' Child kind, like the other tables nested under HISTCNTXTable.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.Child
                End Get
            End Property

#End Region
            ''' <summary>
            ''' Typed row of CONTEXTTable. Each property reaches its column by casting the container
            ''' to CONTEXTTable.
            ''' </summary>
            Public Class CONTEXTRow
                Inherits ObroFen.Data.ModelRow

#Region "Constructors"
                Public Sub New(ByVal table As CONTEXTTable)
                    MyBase.New(table)
                End Sub
#End Region

#Region "Properties"
                Public Property PKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, CONTEXTTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, CONTEXTTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Must match the parent's PKEY for CONTEXT_Row to return this row.
                ''' </summary>
                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, CONTEXTTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, CONTEXTTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX() As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(_container, CONTEXTTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(Of Integer)(CType(_container, CONTEXTTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Text returned by HISTCNTXRow.CONTEXT_DESC and shown by the view column
                ''' CONTEXT_VALUE.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, CONTEXTTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, CONTEXTTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, CONTEXTTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, CONTEXTTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, CONTEXTTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, CONTEXTTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, CONTEXTTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, CONTEXTTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Stored value behind HISTCNTXRow.CONTEXT. Its setter compares against this column
                ''' before changing anything.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, CONTEXTTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, CONTEXTTable).VALUEDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Cleared to Nothing by HISTCNTXRow.CONTEXT when the context changes. The view
                ''' exposes it as CONTEXT_VALUE1.
                ''' </summary>
                Public Property VALUE1() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, CONTEXTTable).VALUE1Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, CONTEXTTable).VALUE1Column, value)
                    End Set
                End Property

                ''' <summary>
                ''' Cleared alongside VALUE1 on a context change. The view exposes it as
                ''' CONTEXT_VALUE2.
                ''' </summary>
                Public Property VALUE2() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, CONTEXTTable).VALUE2Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, CONTEXTTable).VALUE2Column, value)
                    End Set
                End Property
#End Region
            End Class
        End Class
#End Region

#Region "USERDATZUIDBERTable"
        ''' <summary>
        ''' Child table with the same column layout as USERDATAENIDBERTable, registered under its
        ''' own name and relation. HISTCNTXRow uses it as one row per parent through
        ''' USERDATZUIDBER_Row, and it backs Author and Author_DESC.
        ''' </summary>
        Public Class USERDATZUIDBERTable
            Inherits Specialized.ModelTable

#Region "Fields"
            Public ReadOnly PKEYColumn As Generic.ModelColumn(Of String)
            ''' <summary>
            ''' Parent link column that USERDATZUIDBER_Row's index lookup and the
            ''' HISTCNTX_USERDATZUIDBER relation both use.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As Generic.ModelColumn(Of String)
            Public ReadOnly IDXColumn As Generic.ModelColumn(Of Integer)
            Public ReadOnly IDColumn As Generic.ModelColumn(Of String)
            Public ReadOnly IDFICColumn As Generic.ModelColumn(Of String)
            Public ReadOnly IDQMODEColumn As Generic.ModelColumn(Of String)
            Public ReadOnly IDINFOCONDPARAMColumn As Generic.ModelColumn(Of String)
            Public ReadOnly IDDBColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As Generic.ModelColumn(Of String)
#End Region

#Region "Constructors"
            ''' <summary>
            ''' Parentless constructor used by Clone.
            ''' </summary>
            Protected Sub New()
                MyBase.New("USERDATZUIDBER")

                Me.PKEYColumn = New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                Me.REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
                Me.IDXColumn = New Generic.ModelColumn(Of Integer)("IDX", 0)
                Me.IDColumn = New Generic.ModelColumn(Of String)("ID", Nothing)
                Me.IDFICColumn = New Generic.ModelColumn(Of String)("IDFIC", Nothing)
                Me.IDQMODEColumn = New Generic.ModelColumn(Of String)("IDQMODE", Nothing)
                Me.IDINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
                Me.IDDBColumn = New Generic.ModelColumn(Of String)("IDDB", Nothing)
                Me.VALUEColumn = New Generic.ModelColumn(Of String)("VALUE", Nothing)
                Me.VALUEFICColumn = New Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
                Me.VALUEQMODEColumn = New Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
                Me.VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                Me.VALUEDBColumn = New Generic.ModelColumn(Of String)("VALUEDB", Nothing)

                Me.AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Constructor used by HISTCNTXTable.CreateChildTables. The name "USERDATZUIDBER" must
            ''' match the name used by CreateRelation and GetSafeChildTableProperties.
            ''' </summary>
            Public Sub New(ByVal parentTable As HISTCNTXTable)
                MyBase.New("USERDATZUIDBER", parentTable)
                Me.PKEYColumn = New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                Me.REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
                Me.IDXColumn = New Generic.ModelColumn(Of Integer)("IDX", 0)
                Me.IDColumn = New Generic.ModelColumn(Of String)("ID", Nothing)
                Me.IDFICColumn = New Generic.ModelColumn(Of String)("IDFIC", Nothing)
                Me.IDQMODEColumn = New Generic.ModelColumn(Of String)("IDQMODE", Nothing)
                Me.IDINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
                Me.IDDBColumn = New Generic.ModelColumn(Of String)("IDDB", Nothing)
                Me.VALUEColumn = New Generic.ModelColumn(Of String)("VALUE", Nothing)
                Me.VALUEFICColumn = New Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
                Me.VALUEQMODEColumn = New Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
                Me.VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                Me.VALUEDBColumn = New Generic.ModelColumn(Of String)("VALUEDB", Nothing)

                Me.AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Clone builds a parentless copy for InitClone to fill.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return Me.InitClone(New USERDATZUIDBERTable)
            End Function

            ''' <summary>
            ''' Adds the columns in the same order as USERDATAENIDBERTable.AddColumns.
            ''' </summary>
            Protected Sub AddColumns()
                Me.Columns.Add(Me.PKEYColumn)
                Me.Columns.Add(Me.REFPKEYColumn)
                Me.Columns.Add(Me.IDXColumn)
                Me.Columns.Add(Me.IDColumn)
                Me.Columns.Add(Me.IDFICColumn)
                Me.Columns.Add(Me.IDQMODEColumn)
                Me.Columns.Add(Me.IDINFOCONDPARAMColumn)
                Me.Columns.Add(Me.IDDBColumn)
                Me.Columns.Add(Me.VALUEColumn)
                Me.Columns.Add(Me.VALUEFICColumn)
                Me.Columns.Add(Me.VALUEQMODEColumn)
                Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(Me.VALUEDBColumn)
            End Sub

            ''' <summary>
            ''' Seeds the primary key from RowIdentifier. USERDATZUIDBER_Row then sets a GUID key
            ''' before AddRow.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Returns a new, initialised row that the caller must add with AddRow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return Me.InitRow(New USERDATZUIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(USERDATZUIDBERTable.USERDATZUIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Child kind, like the other tables nested under HISTCNTXTable.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.Child
                End Get
            End Property

#End Region
            ''' <summary>
            ''' Typed row of USERDATZUIDBERTable. Each property casts the container to that table to
            ''' find its column.
            ''' </summary>
            Public Class USERDATZUIDBERRow
                Inherits ObroFen.Data.ModelRow

#Region "Constructors"
                Public Sub New(ByVal table As USERDATZUIDBERTable)
                    MyBase.New(table)
                End Sub
#End Region

#Region "Properties"
                Public Property PKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' HISTCNTXRow.USERDATZUIDBER_Row finds this row only while this equals the
                ''' parent's PKEY.
                ''' </summary>
                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX() As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(_container, USERDATZUIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(Of Integer)(CType(_container, USERDATZUIDBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property ID() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).IDColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).IDColumn, value)
                    End Set
                End Property

                Public Property IDFIC() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).IDFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).IDFICColumn, value)
                    End Set
                End Property

                Public Property IDQMODE() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).IDQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property IDDB() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).IDDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).IDDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Text returned by HISTCNTXRow.Author_DESC, which the Author setter writes
                ''' together with VALUEDB.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Stored value behind HISTCNTXRow.Author, and the value its setter compares
                ''' against.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property
#End Region
            End Class
        End Class
#End Region

#Region "HISTCNTXRowView"
        Partial Public Class HISTCNTXRowView
            Inherits ModelRowView

            ''' <summary>
            ''' HISTCNTXRowView reads and writes through the view columns, casting the container to
            ''' HISTCNTXView; the row must therefore belong to such a view whose CreateColumns has
            ''' run. The DisplayName gives the parent column's own name without the table prefix.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("BEZEICHNUNG")> _
            Public Property HISTCNTX_BEZEICHNUNG() As String
                Get
                    Return Me.Get(Of String)(CType(_container, HISTCNTXView).HISTCNTX_BEZEICHNUNGColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, HISTCNTXView).HISTCNTX_BEZEICHNUNGColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Displayed as "PKEY". Changing it through the view writes the parent key, and the
            ''' child lookups in HISTCNTXRow search by that key.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("PKEY")> _
            Public Property HISTCNTX_PKEY() As String
                Get
                    Return Me.Get(Of String)(CType(_container, HISTCNTXView).HISTCNTX_PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, HISTCNTXView).HISTCNTX_PKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Displayed as "CONTEXT_DESC", the same name as the HISTCNTXRow property that also
            ''' returns CONTEXT's VALUE column.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("CONTEXT_DESC")> _
            Public Property CONTEXT_VALUE() As String
                Get
                    Return Me.Get(Of String)(CType(_container, HISTCNTXView).CONTEXT_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, HISTCNTXView).CONTEXT_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Reads and writes CONTEXT's VALUE1 through the view column, under a display name
            ''' equal to the view column name.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("CONTEXT_VALUE1")> _
            Public Property CONTEXT_VALUE1() As String
                Get
                    Return Me.Get(Of String)(CType(_container, HISTCNTXView).CONTEXT_VALUE1Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, HISTCNTXView).CONTEXT_VALUE1Column, value)
                End Set
            End Property

            ''' <summary>
            ''' Reads and writes CONTEXT's VALUE2 through the view column. HISTCNTXRow.CONTEXT
            ''' clears this value when the context changes.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("CONTEXT_VALUE2")> _
            Public Property CONTEXT_VALUE2() As String
                Get
                    Return Me.Get(Of String)(CType(_container, HISTCNTXView).CONTEXT_VALUE2Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, HISTCNTXView).CONTEXT_VALUE2Column, value)
                End Set
            End Property

            ''' <summary>
            ''' Displayed as "CONTEXT", matching HISTCNTXRow.CONTEXT, which also reads VALUEDB. This
            ''' setter calls Set with the view column instead of that property. That property's
            ''' setter is the one that clears VALUE1 and VALUE2 and copies the value into VALUE.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("CONTEXT")> _
            Public Property CONTEXT_VALUEDB() As String
                Get
                    Return Me.Get(Of String)(CType(_container, HISTCNTXView).CONTEXT_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, HISTCNTXView).CONTEXT_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Reads and writes CONTEXT's VALUEFIC through the view column. HISTCNTXRow has no
            ''' property of its own for this column.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("CONTEXT_VALUEFIC")> _
            Public Property CONTEXT_VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(CType(_container, HISTCNTXView).CONTEXT_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, HISTCNTXView).CONTEXT_VALUEFICColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Reads and writes CONTEXT's VALUEINFOCONDPARAM through its view column, under a
            ''' display name equal to the view column name.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("CONTEXT_VALUEINFOCONDPARAM")> _
            Public Property CONTEXT_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(CType(_container, HISTCNTXView).CONTEXT_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, HISTCNTXView).CONTEXT_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Reads and writes CONTEXT's VALUEQMODE, which is a separate column from VALUE2, even
            ''' though VALUE2 carries the "QMODE" tag.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("CONTEXT_VALUEQMODE")> _
            Public Property CONTEXT_VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(CType(_container, HISTCNTXView).CONTEXT_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, HISTCNTXView).CONTEXT_VALUEQMODEColumn, value)
                End Set
            End Property

        End Class
#End Region

#End Region 'Nested Classes

    End Class

End Namespace
