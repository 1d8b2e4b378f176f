' Defines a typed data model for K018 records on top of the ObroFen.Data framework: K018Table
' holds six columns keyed by PKEY, K018Row gives typed access to them, K018View exposes the same
' data through its own view columns, and K018RowView wraps each row for binding. Building
' K018Table from a document also builds two child tables, USERDATZUIDBERTable and
' USERDATAENIDBERTable, each linked to K018 by a relation from PKEY to the child's REFPKEY column.
' K018Row reaches each child through a lookup that adds a child row if none matches, and the
' Author and LastModifiedBy properties read and write that child's VALUEDB and VALUE columns. Data
' reaches the view through CreateColumns, which maps each view column onto a table column, and
' through NewRow, which wraps a table row in a K018RowView.
#Region "Imports"

Imports System.ComponentModel

Imports PatConstants

Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Collections.Generic

#End Region

Namespace BaseTypes.P6.K018

#Region "K018 Typed View"
    ''' <summary>
    ''' Typed view over K018Table. Each K018_ view column wraps one table column, and each view row
    ''' is a K018RowView around a K018Row.
    ''' </summary>
    Public Class K018View
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' View-side columns, filled only by CreateColumns. They stay Nothing until the base class
        ''' calls it, so the public column properties below return Nothing before then.
        ''' </summary>
        Protected _K018_ANSCHRAUSGColumn As ModelColumn(Of String, String)
        Protected _K018_AUTOZUWNAMEColumn As ModelColumn(Of Integer, Integer)
        Protected _K018_BEZEICHNUNGColumn As ModelColumn(Of String, String)
        Protected _K018_GENITIVColumn As ModelColumn(Of String, String)
        Protected _K018_PKEYColumn As ModelColumn(Of String, String)
        Protected _K018_VERWANSColumn As ModelColumn(Of Integer, Integer)

        ''' <summary>
        ''' Builds a fresh K018Table for the document, which also creates both child tables and
        ''' their relations, and then views the whole table.
        ''' </summary>
        Public Sub New(ByVal document As K018Document)
            Me.New(New K018Table(document))
        End Sub

        ''' <summary>
        ''' Views an existing table under the name "K018". CreateColumns later looks up the table
        ''' under this same key.
        ''' </summary>
        Public Sub New(ByVal mt As K018Table)
            MyBase.New("K018", mt)
        End Sub

        ''' <summary>
        ''' Views the K018 rows that the relation reaches from a parent row view, rather than the
        ''' whole table.
        ''' </summary>
        Public Sub New(ByVal parentRow As K018RowView, ByVal relation As ModelRelation)
            MyBase.New("K018", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Same as the previous constructor, except that it starts from a plain table row instead
        ''' of a row view.
        ''' </summary>
        Public Sub New(ByVal parentRow As K018Table.K018Row, ByVal relation As ModelRelation)
            MyBase.New("K018", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Maps every view column onto its table column. The base class calls this, so the fields
        ''' above depend on that call having happened.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' Fetches the table registered under "K018", the name passed to every base constructor
            ' here. DirectCast throws InvalidCastException if that entry is not a K018Table.
            Dim table = DirectCast(_tables.Value("K018"), K018Table)
            ' The third argument is Nothing for every column. The fourth matches the default the
            ' table column declares: Nothing for the four String columns and 0 for the two Integer
            ' columns. Each filter array is empty.
            _K018_ANSCHRAUSGColumn = New ModelColumn(Of String, String)("K018_ANSCHRAUSG", table.ANSCHRAUSGColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_K018_ANSCHRAUSGColumn)
            ' Integer column, so 0 takes the place of Nothing in the fourth argument. For example,
            ' a new row that never sets AUTOZUWNAME shows 0 here and in the table.
            _K018_AUTOZUWNAMEColumn = New ModelColumn(Of Integer, Integer)("K018_AUTOZUWNAME", table.AUTOZUWNAMEColumn, Nothing, 0, New ModelColumnFilter() {})
            Columns.Add(_K018_AUTOZUWNAMEColumn)
            _K018_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("K018_BEZEICHNUNG", table.BEZEICHNUNGColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_K018_BEZEICHNUNGColumn)
            _K018_GENITIVColumn = New ModelColumn(Of String, String)("K018_GENITIV", table.GENITIVColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_K018_GENITIVColumn)
            ' The view adds its columns in alphabetical order, so PKEY comes fifth here even
            ' though the table adds it first. Code that reads view columns by position must not
            ' assume the table's order.
            _K018_PKEYColumn = New ModelColumn(Of String, String)("K018_PKEY", table.PKEYColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_K018_PKEYColumn)
            _K018_VERWANSColumn = New ModelColumn(Of Integer, Integer)("K018_VERWANS", table.VERWANSColumn, Nothing, 0, New ModelColumnFilter() {})
            Columns.Add(_K018_VERWANSColumn)
        End Sub 'CreateColumns

        ''' <summary>
        ''' Returns the column built in CreateColumns, not the table's ANSCHRAUSGColumn. K018RowView
        ''' reads and writes through these view columns.
        ''' </summary>
        Public ReadOnly Property K018_ANSCHRAUSGColumn As ModelColumn(Of String, String)
            Get
                Return _K018_ANSCHRAUSGColumn
            End Get
        End Property

        Public ReadOnly Property K018_AUTOZUWNAMEColumn As ModelColumn(Of Integer, Integer)
            Get
                Return _K018_AUTOZUWNAMEColumn
            End Get
        End Property

        Public ReadOnly Property K018_BEZEICHNUNGColumn As ModelColumn(Of String, String)
            Get
                Return _K018_BEZEICHNUNGColumn
            End Get
        End Property

        Public ReadOnly Property K018_GENITIVColumn As ModelColumn(Of String, String)
            Get
                Return _K018_GENITIVColumn
            End Get
        End Property

        Public ReadOnly Property K018_PKEYColumn As ModelColumn(Of String, String)
            Get
                Return _K018_PKEYColumn
            End Get
        End Property

        Public ReadOnly Property K018_VERWANSColumn As ModelColumn(Of Integer, Integer)
            Get
                Return _K018_VERWANSColumn
            End Get
        End Property

        ''' <summary>
        ''' Called by the base view for each table row it exposes. The cast assumes the inner row is
        ''' a K018Row, which K018Table.NewRow guarantees for rows it creates.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New K018RowView(Me, DirectCast(innerRow, K018Table.K018Row))
        End Function

        ''' <summary>
        ''' Reports K018RowView as the row type, matching what NewRow returns.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(K018RowView)
            End Get
        End Property

#Region "Table"
        Partial Public Class K018Table
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' PKEY is the only column marked as primary key. Both child relations and both child
            ''' lookups in K018Row join on it.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
            Public ReadOnly BEZEICHNUNGColumn As New ModelColumn(Of String)("BEZEICHNUNG", Nothing, New ModelColumnFilter() {})
            Public ReadOnly ANSCHRAUSGColumn As New ModelColumn(Of String)("ANSCHRAUSG", Nothing, New ModelColumnFilter() {})
            ''' <summary>
            ''' Integer columns declare 0 as their default, while the String columns declare
            ''' Nothing.
            ''' </summary>
            Public ReadOnly VERWANSColumn As New ModelColumn(Of Integer)("VERWANS", 0, New ModelColumnFilter() {})
            Public ReadOnly GENITIVColumn As New ModelColumn(Of String)("GENITIV", Nothing, New ModelColumnFilter() {})
            Public ReadOnly AUTOZUWNAMEColumn As New ModelColumn(Of Integer)("AUTOZUWNAME", 0, New ModelColumnFilter() {})

#Region "Construction FrameWork"
            ''' <summary>
            ''' Used only by Clone. It adds the columns but builds no child tables and no relations,
            ''' so a clone keeps whatever InitClone copies and nothing more.
            ''' </summary>
            Protected Sub New()
                MyBase.New("K018")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The order matters: the columns must exist before the relations name PKEY, and the
            ''' child tables must exist before CreateRelation looks up their REFPKEY columns by
            ''' table name. InitClass runs last.
            ''' </summary>
            Public Sub New(ByVal document As K018Document)
                MyBase.New("K018", document)
                AddColumns()
                ' Builds USERDATZUIDBER and USERDATAENIDBER so that the two CreateRelation calls
                ' below can find them.
                CreateChildTables()
                ' Links this table's PKEY to the REFPKEY of each child table. K018Row's child
                ' lookups read matching rows through the child's REFPKEY index.
                CreateRelation("K018_USERDATZUIDBER", Columns.Column("PKEY"), Column("USERDATZUIDBER", "REFPKEY"), True)
                CreateRelation("K018_USERDATAENIDBER", Columns.Column("PKEY"), Column("USERDATAENIDBER", "REFPKEY"), True)
                InitClass()
            End Sub

            ''' <summary>
            ''' Clones through the protected constructor, so the new table starts without child
            ''' tables. InitClone fills it.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New K018Table())
            End Function

            ''' <summary>
            ''' Registers the typed column fields with the base collection. Both constructors call
            ''' it before anything else uses Columns.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(BEZEICHNUNGColumn)
                Columns.Add(ANSCHRAUSGColumn)
                Columns.Add(VERWANSColumn)
                Columns.Add(GENITIVColumn)
                Columns.Add(AUTOZUWNAMEColumn)
            End Sub
#End Region ' Construction FrameWork

#Region "Create Relations"
            ''' <summary>
            ''' Overridable, so a subclass can change which child tables exist. The relations in the
            ''' document constructor still expect both names to resolve.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                Dim authorTable = New K018View.USERDATZUIDBERTable(Me)                 'Link with Autor table
                Dim lastModifiedByTable = New K018View.USERDATAENIDBERTable(Me)       'Link with lastmodifiedby table
            End Sub 'CreateChildTables

#End Region

#Region "Create Views"
            ''' <summary>Creates a View for the Table</summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                ' parentRelation and parentRow are not used. The result is always a view over this
                ' whole table.
                Return New K018View(Me)
            End Function 'CreateView

#End Region ' Create Views

#Region "Initialize new row"
            ''' <summary>
            ''' Called by NewRow on every new K018Row before the row is returned.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Assigns the base class's initialPrimaryKeyValue as the key. The two child tables
                ' instead use each row's RowIdentifier.
                result(PrimaryKeyColumn) = initialPrimaryKeyValue
                Return result
            End Function 'InitRow
#End Region ' Initialize new row

#Region "Create new row"
            ''' <summary>
            ''' Creates a typed row and runs InitRow on it. Nothing is added to the table here; the
            ''' caller must add the row.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New K018Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(K018Row)
                End Get
            End Property

            ''' <summary>
            ''' Marks K018 as a DATA table. Both child tables report USERDATA instead.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.DATA
                End Get
            End Property
#End Region ' RowType

        End Class 'K018Table
#End Region ' Table

#Region "Row"
        Partial Public Class K018Table
            ''' <summary>
            ''' Typed row for K018Table. Every accessor casts _container to K018Table, so the row
            ''' only works inside that table or a subclass of it.
            ''' </summary>
            Public Class K018Row
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As K018Table)
                    MyBase.New(table)
                End Sub 'New

                ''' <summary>
                ''' Reads and writes through the base Get and Set with the column object, not by
                ''' name. The child lookups below use this value as their REFPKEY key.
                ''' </summary>
                Public Property PKEY As System.String
                    Get
                        Return MyBase.Get(Of System.String)(DirectCast(_container, K018Table).PKEYColumn)
                    End Get
                    Set(ByVal value As System.String)
                        MyBase.Set(Of System.String)(DirectCast(_container, K018Table).PKEYColumn, value)
                    End Set
                End Property
                Public Property BEZEICHNUNG As System.String
                    Get
                        Return MyBase.Get(Of System.String)(DirectCast(_container, K018Table).BEZEICHNUNGColumn)
                    End Get
                    Set(ByVal value As System.String)
                        MyBase.Set(Of System.String)(DirectCast(_container, K018Table).BEZEICHNUNGColumn, value)
                    End Set
                End Property
                Public Property ANSCHRAUSG As System.String
                    Get
                        Return MyBase.Get(Of System.String)(DirectCast(_container, K018Table).ANSCHRAUSGColumn)
                    End Get
                    Set(ByVal value As System.String)
                        MyBase.Set(Of System.String)(DirectCast(_container, K018Table).ANSCHRAUSGColumn, value)
                    End Set
                End Property
                Public Property VERWANS As System.Int32
                    Get
                        Return MyBase.Get(Of System.Int32)(DirectCast(_container, K018Table).VERWANSColumn)
                    End Get
                    Set(ByVal value As System.Int32)
                        MyBase.Set(Of System.Int32)(DirectCast(_container, K018Table).VERWANSColumn, value)
                    End Set
                End Property
                Public Property GENITIV As System.String
                    Get
                        Return MyBase.Get(Of System.String)(DirectCast(_container, K018Table).GENITIVColumn)
                    End Get
                    Set(ByVal value As System.String)
                        MyBase.Set(Of System.String)(DirectCast(_container, K018Table).GENITIVColumn, value)
                    End Set
                End Property
                Public Property AUTOZUWNAME As System.Int32
                    Get
                        Return MyBase.Get(Of System.Int32)(DirectCast(_container, K018Table).AUTOZUWNAMEColumn)
                    End Get
                    Set(ByVal value As System.Int32)
                        MyBase.Set(Of System.Int32)(DirectCast(_container, K018Table).AUTOZUWNAMEColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Returns the USERDATZUIDBER child for this row, creating one if needed. Even a
                ''' read can therefore add a row to the child table.
                ''' </summary>
                Public ReadOnly Property USERDATZUIDBER_Row As USERDATZUIDBERTable.USERDATZUIDBERRow
                    Get
                        Dim row As USERDATZUIDBERTable.USERDATZUIDBERRow
                        ' Looks up the child table by the name that CreateChildTables gave it.
                        Dim childTable = DirectCast(GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)
                        ' Looks this row's PKEY up in the child table's REFPKEY index. The index
                        ' holds every child row whose REFPKEY equals this key.
                        Dim _rows = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(PKEY)
                        ' If several child rows share this REFPKEY, only the first one returned by
                        ' the index is used.
                        If _rows.Count <> 0 Then    ' If a child row is found return it
                            row = DirectCast(_rows(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
                        Else                        ' else create a new Child row with this ID
                            ' Goes through the child's NewRow, so InitRow first sets the child's
                            ' PKEY to its RowIdentifier. The next line then replaces it.
                            row = DirectCast(childTable.NewRow(), USERDATZUIDBERTable.USERDATZUIDBERRow)
                            ' Format "N" gives the GUID as 32 hex digits with no hyphens, and that
                            ' value becomes the child's own key.
                            row.PKEY = System.Guid.NewGuid.ToString("N")
                            ' Points the new child back at this row's PKEY, which is what the
                            ' lookup above searches on.
                            row.REFPKEY = PKEY
                            ' Adds the child to its table, so after this first access the row is
                            ' kept in the table alongside the parent data.
                            childTable.AddRow(row)
                        End If
                        Return row
                    End Get
                End Property

                ''' <summary>
                ''' Stored in the USERDATZUIDBER child rather than in a K018 column, so reading it
                ''' can create that child as described above.
                ''' </summary>
                Public Property Author As String
                    Get
                        ' Returns VALUEDB. A newly created child holds that column's declared
                        ' default, Nothing, until something sets it.
                        Return USERDATZUIDBER_Row.VALUEDB
                    End Get

                    Set(value As String)

                        ' The With block evaluates USERDATZUIDBER_Row only once, so both writes
                        ' below go to the same child row.
                        With USERDATZUIDBER_Row
                            ' Writes only when CommonFunctions.Compare.String reports that the
                            ' stored VALUEDB and the new value differ. Assigning the current value
                            ' changes nothing. For example, with VALUEDB "x", setting "x" writes
                            ' nothing, while setting "y" sets both VALUEDB and VALUE to "y".
                            If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE rather than VALUEDB. The Author setter writes both, so the two
                ''' differ only if VALUE is set some other way.
                ''' </summary>
                Public ReadOnly Property Author_DESC As String
                    Get
                        Return USERDATZUIDBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Works like USERDATZUIDBER_Row, but on the USERDATAENIDBER child: it returns the
                ''' first row whose REFPKEY matches PKEY, or else adds a new row with a fresh GUID
                ''' key.
                ''' </summary>
                Public ReadOnly Property USERDATAENIDBER_Row As USERDATAENIDBERTable.USERDATAENIDBERRow
                    Get
                        Dim row As USERDATAENIDBERTable.USERDATAENIDBERRow
                        Dim childTable = DirectCast(GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)
                        Dim _rows = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(PKEY)
                        If _rows.Count <> 0 Then    ' If a child row is found return it
                            row = DirectCast(_rows(0), USERDATAENIDBERTable.USERDATAENIDBERRow)
                        Else                        ' else create a new Child row with this ID
                            row = DirectCast(childTable.NewRow(), USERDATAENIDBERTable.USERDATAENIDBERRow)
                            row.PKEY = System.Guid.NewGuid.ToString("N")
                            row.REFPKEY = PKEY
                            childTable.AddRow(row)
                        End If
                        Return row
                    End Get
                End Property

                ''' <summary>
                ''' Backed by the USERDATAENIDBER child's VALUEDB column. Reading it can add that
                ''' child row, just as Author can.
                ''' </summary>
                Public Property LastModifiedBy As String
                    Get
                        Return USERDATAENIDBER_Row.VALUEDB
                    End Get

                    Set(value As String)

                        With USERDATAENIDBER_Row
                            If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With

                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE, the column that the LastModifiedBy setter fills together with
                ''' VALUEDB.
                ''' </summary>
                Public ReadOnly Property LastModifiedBy_DESC As String
                    Get
                        Return USERDATAENIDBER_Row.VALUE
                    End Get
                End Property


            End Class ' K018_Row

        End Class 'K018Table
#End Region ' Row

#Region "USERDATZUIDBER Table"
        ''' <summary>
        ''' Child table that backs K018Row.Author. Each row refers to a K018 row through REFPKEY,
        ''' and the K018 relation joins PKEY to that column.
        ''' </summary>
        Public Class USERDATZUIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' The child's own key. NewRow sets it to the RowIdentifier, but K018Row replaces it
            ''' with a GUID string when it creates a child.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
            ''' <summary>
            ''' Holds the PKEY of the owning K018 row. K018Row indexes on this column to find its
            ''' child.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
            ''' <summary>
            ''' The only Integer column in this table, with default 0. Every other column is a
            ''' String that defaults to Nothing.
            ''' </summary>
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
            Public ReadOnly IDColumn As New ModelColumn(Of String)("ID", Nothing, New ModelColumnFilter() {})
            Public ReadOnly IDFICColumn As New ModelColumn(Of String)("IDFIC", Nothing, New ModelColumnFilter() {})
            Public ReadOnly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE", Nothing, New ModelColumnFilter() {})
            Public ReadOnly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
            Public ReadOnly IDDBColumn As New ModelColumn(Of String)("IDDB", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})

            ''' <summary>
            ''' Used only by Clone. It has no parent table, and InitClone fills it in.
            ''' </summary>
            Protected Sub New()
                MyBase.New("USERDATZUIDBER")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Takes the K018Table it belongs to. K018Table.CreateChildTables calls this before the
            ''' relations are created.
            ''' </summary>
            Public Sub New(ByVal parentTable As K018Table)
                MyBase.New("USERDATZUIDBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Clones through the protected constructor, so the clone has no parent table.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New USERDATZUIDBERTable())
            End Function

            ''' <summary>
            ''' Registers all thirteen typed columns, starting with the key and the reference
            ''' column.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
                Columns.Add(IDColumn)
                Columns.Add(IDFICColumn)
                Columns.Add(IDQMODEColumn)
                Columns.Add(IDINFOCONDPARAMColumn)
                Columns.Add(IDDBColumn)
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)
            End Sub

            ''' <summary>
            ''' Keys each new row by its RowIdentifier, so even rows created by NewRow without
            ''' further setup have a primary key.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function 'InitRow

            ''' <summary>
            ''' Creates and initializes a row but does not add it to the table. K018Row calls AddRow
            ''' itself.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New USERDATZUIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(USERDATZUIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' USERDATA kind, which sets these rows apart from the DATA rows of K018Table.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.USERDATA
                End Get
            End Property

            ''' <summary>
            ''' Typed row for USERDATZUIDBERTable. Every accessor casts _container to
            ''' USERDATZUIDBERTable.
            ''' </summary>
            Public Class USERDATZUIDBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As USERDATZUIDBERTable)
                    MyBase.New(table)
                End Sub 'New

                ''' <summary>
                ''' Key of this child row. On rows created through K018Row it holds a 32-digit GUID
                ''' string.
                ''' </summary>
                Public Property PKEY As System.String
                    Get
                        Return MyBase.Get(Of System.String)(DirectCast(_container, USERDATZUIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As System.String)
                        MyBase.Set(Of System.String)(DirectCast(_container, USERDATZUIDBERTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY As System.String
                    Get
                        Return MyBase.Get(Of System.String)(DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As System.String)
                        MyBase.Set(Of System.String)(DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX As System.Int32
                    Get
                        Return MyBase.Get(Of System.Int32)(DirectCast(_container, USERDATZUIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As System.Int32)
                        MyBase.Set(Of System.Int32)(DirectCast(_container, USERDATZUIDBERTable).IDXColumn, value)
                    End Set
                End Property
                Public Property ID As System.String
                    Get
                        Return MyBase.Get(Of System.String)(DirectCast(_container, USERDATZUIDBERTable).IDColumn)
                    End Get
                    Set(ByVal value As System.String)
                        MyBase.Set(Of System.String)(DirectCast(_container, USERDATZUIDBERTable).IDColumn, value)
                    End Set
                End Property
                Public Property IDFIC As System.String
                    Get
                        Return MyBase.Get(Of System.String)(DirectCast(_container, USERDATZUIDBERTable).IDFICColumn)
                    End Get
                    Set(ByVal value As System.String)
                        MyBase.Set(Of System.String)(DirectCast(_container, USERDATZUIDBERTable).IDFICColumn, value)
                    End Set
                End Property
                Public Property IDQMODE As System.String
                    Get
                        Return MyBase.Get(Of System.String)(DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn)
                    End Get
                    Set(ByVal value As System.String)
                        MyBase.Set(Of System.String)(DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property
                Public Property IDINFOCONDPARAM As System.String
                    Get
                        Return MyBase.Get(Of System.String)(DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As System.String)
                        MyBase.Set(Of System.String)(DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property IDDB As System.String
                    Get
                        Return MyBase.Get(Of System.String)(DirectCast(_container, USERDATZUIDBERTable).IDDBColumn)
                    End Get
                    Set(ByVal value As System.String)
                        MyBase.Set(Of System.String)(DirectCast(_container, USERDATZUIDBERTable).IDDBColumn, value)
                    End Set
                End Property
                Public Property VALUE As System.String
                    Get
                        Return MyBase.Get(Of System.String)(DirectCast(_container, USERDATZUIDBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As System.String)
                        MyBase.Set(Of System.String)(DirectCast(_container, USERDATZUIDBERTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC As System.String
                    Get
                        Return MyBase.Get(Of System.String)(DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As System.String)
                        MyBase.Set(Of System.String)(DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE As System.String
                    Get
                        Return MyBase.Get(Of System.String)(DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As System.String)
                        MyBase.Set(Of System.String)(DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As System.String
                    Get
                        Return MyBase.Get(Of System.String)(DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As System.String)
                        MyBase.Set(Of System.String)(DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' K018Row.Author reads this column and compares against it before writing.
                ''' </summary>
                Public Property VALUEDB As System.String
                    Get
                        Return MyBase.Get(Of System.String)(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As System.String)
                        MyBase.Set(Of System.String)(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class 'USERDATZUIDBERRow

        End Class 'USERDATZUIDBERTable
#End Region ' USERDATZUIDBER Table

#Region "USERDATAENIDBER Table"
        ''' <summary>
        ''' Child table that backs K018Row.LastModifiedBy. It has the same thirteen columns and the
        ''' same keying rules as USERDATZUIDBERTable.
        ''' </summary>
        Public Class USERDATAENIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Primary key. K018Row overwrites the RowIdentifier value with a GUID when it creates
            ''' the row.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
            ''' <summary>
            ''' Holds the owning K018 row's PKEY and is the column that K018Row indexes to find this
            ''' child.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
            Public ReadOnly IDColumn As New ModelColumn(Of String)("ID", Nothing, New ModelColumnFilter() {})
            Public ReadOnly IDFICColumn As New ModelColumn(Of String)("IDFIC", Nothing, New ModelColumnFilter() {})
            Public ReadOnly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE", Nothing, New ModelColumnFilter() {})
            Public ReadOnly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
            Public ReadOnly IDDBColumn As New ModelColumn(Of String)("IDDB", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})

            ''' <summary>
            ''' Used only by Clone and has no parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("USERDATAENIDBER")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Called from K018Table.CreateChildTables with the owning table.
            ''' </summary>
            Public Sub New(ByVal parentTable As K018Table)
                MyBase.New("USERDATAENIDBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Clones through the parentless protected constructor.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New USERDATAENIDBERTable())
            End Function

            ''' <summary>
            ''' Column order matches USERDATZUIDBERTable.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
                Columns.Add(IDColumn)
                Columns.Add(IDFICColumn)
                Columns.Add(IDQMODEColumn)
                Columns.Add(IDINFOCONDPARAMColumn)
                Columns.Add(IDDBColumn)
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)
            End Sub

            ''' <summary>
            ''' Keys each new row by its RowIdentifier, as USERDATZUIDBERTable does.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function 'InitRow

            ''' <summary>
            ''' Returns an initialized row without adding it. The caller adds it.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New USERDATAENIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(USERDATAENIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' USERDATA kind, as for the other child table.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.USERDATA
                End Get
            End Property

            ''' <summary>
            ''' Typed row for USERDATAENIDBERTable. Its accessors cast _container to
            ''' USERDATAENIDBERTable.
            ''' </summary>
            Public Class USERDATAENIDBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As USERDATAENIDBERTable)
                    MyBase.New(table)
                End Sub 'New

                Public Property PKEY As System.String
                    Get
                        Return MyBase.Get(Of System.String)(DirectCast(_container, USERDATAENIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As System.String)
                        MyBase.Set(Of System.String)(DirectCast(_container, USERDATAENIDBERTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY As System.String
                    Get
                        Return MyBase.Get(Of System.String)(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As System.String)
                        MyBase.Set(Of System.String)(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX As System.Int32
                    Get
                        Return MyBase.Get(Of System.Int32)(DirectCast(_container, USERDATAENIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As System.Int32)
                        MyBase.Set(Of System.Int32)(DirectCast(_container, USERDATAENIDBERTable).IDXColumn, value)
                    End Set
                End Property
                Public Property ID As System.String
                    Get
                        Return MyBase.Get(Of System.String)(DirectCast(_container, USERDATAENIDBERTable).IDColumn)
                    End Get
                    Set(ByVal value As System.String)
                        MyBase.Set(Of System.String)(DirectCast(_container, USERDATAENIDBERTable).IDColumn, value)
                    End Set
                End Property
                Public Property IDFIC As System.String
                    Get
                        Return MyBase.Get(Of System.String)(DirectCast(_container, USERDATAENIDBERTable).IDFICColumn)
                    End Get
                    Set(ByVal value As System.String)
                        MyBase.Set(Of System.String)(DirectCast(_container, USERDATAENIDBERTable).IDFICColumn, value)
                    End Set
                End Property
                Public Property IDQMODE As System.String
                    Get
                        Return MyBase.Get(Of System.String)(DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn)
                    End Get
                    Set(ByVal value As System.String)
                        MyBase.Set(Of System.String)(DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property
                Public Property IDINFOCONDPARAM As System.String
                    Get
                        Return MyBase.Get(Of System.String)(DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As System.String)
                        MyBase.Set(Of System.String)(DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property IDDB As System.String
                    Get
                        Return MyBase.Get(Of System.String)(DirectCast(_container, USERDATAENIDBERTable).IDDBColumn)
                    End Get
                    Set(ByVal value As System.String)
                        MyBase.Set(Of System.String)(DirectCast(_container, USERDATAENIDBERTable).IDDBColumn, value)
                    End Set
                End Property
                Public Property VALUE As System.String
                    Get
                        Return MyBase.Get(Of System.String)(DirectCast(_container, USERDATAENIDBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As System.String)
                        MyBase.Set(Of System.String)(DirectCast(_container, USERDATAENIDBERTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC As System.String
                    Get
                        Return MyBase.Get(Of System.String)(DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As System.String)
                        MyBase.Set(Of System.String)(DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE As System.String
                    Get
                        Return MyBase.Get(Of System.String)(DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As System.String)
                        MyBase.Set(Of System.String)(DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As System.String
                    Get
                        Return MyBase.Get(Of System.String)(DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As System.String)
                        MyBase.Set(Of System.String)(DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' K018Row.LastModifiedBy reads this column and compares against it before writing.
                ''' </summary>
                Public Property VALUEDB As System.String
                    Get
                        Return MyBase.Get(Of System.String)(DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As System.String)
                        MyBase.Set(Of System.String)(DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class 'USERDATAENIDBERRow

        End Class 'USERDATAENIDBERTable
#End Region ' USERDATAENIDBER Table

#Region "Row View"
        Partial Public Class K018RowView
            Inherits ModelRowView

            ''' <summary>
            ''' DisplayName drops the K018_ prefix, so ComponentModel-based binding shows the plain
            ''' column name.
            ''' </summary>
            <DisplayName("ANSCHRAUSG")>
            Public Property K018_ANSCHRAUSG As System.String
                Get
                    ' Goes through the view column from CreateColumns, which maps onto the table's
                    ' ANSCHRAUSGColumn. The cast requires the row to belong to a K018View.
                    Return MyBase.Get(Of System.String)(DirectCast(_container, K018View).K018_ANSCHRAUSGColumn)
                End Get
                Set(ByVal value As System.String)
                    MyBase.Set(Of System.String)(DirectCast(_container, K018View).K018_ANSCHRAUSGColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Integer property. A row that never sets it reads 0, the default of both the view
            ''' column and the table column.
            ''' </summary>
            <DisplayName("AUTOZUWNAME")>
            Public Property K018_AUTOZUWNAME As System.Int32
                Get
                    Return MyBase.Get(Of System.Int32)(DirectCast(_container, K018View).K018_AUTOZUWNAMEColumn)
                End Get
                Set(ByVal value As System.Int32)
                    MyBase.Set(Of System.Int32)(DirectCast(_container, K018View).K018_AUTOZUWNAMEColumn, value)
                End Set
            End Property

            <DisplayName("BEZEICHNUNG")>
            Public Property K018_BEZEICHNUNG As System.String
                Get
                    Return MyBase.Get(Of System.String)(DirectCast(_container, K018View).K018_BEZEICHNUNGColumn)
                End Get
                Set(ByVal value As System.String)
                    MyBase.Set(Of System.String)(DirectCast(_container, K018View).K018_BEZEICHNUNGColumn, value)
                End Set
            End Property

            <DisplayName("GENITIV")>
            Public Property K018_GENITIV As System.String
                Get
                    Return MyBase.Get(Of System.String)(DirectCast(_container, K018View).K018_GENITIVColumn)
                End Get
                Set(ByVal value As System.String)
                    MyBase.Set(Of System.String)(DirectCast(_container, K018View).K018_GENITIVColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Exposes the primary key for editing through the view. Child rows find their parent
            ''' through this value, so changing it leaves existing children pointing at the old key.
            ''' </summary>
            <DisplayName("PKEY")>
            Public Property K018_PKEY As System.String
                Get
                    Return MyBase.Get(Of System.String)(DirectCast(_container, K018View).K018_PKEYColumn)
                End Get
                Set(ByVal value As System.String)
                    MyBase.Set(Of System.String)(DirectCast(_container, K018View).K018_PKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Integer property with default 0, shown as VERWANS.
            ''' </summary>
            <DisplayName("VERWANS")>
            Public Property K018_VERWANS As System.Int32
                Get
                    Return MyBase.Get(Of System.Int32)(DirectCast(_container, K018View).K018_VERWANSColumn)
                End Get
                Set(ByVal value As System.Int32)
                    MyBase.Set(Of System.Int32)(DirectCast(_container, K018View).K018_VERWANSColumn, value)
                End Set
            End Property
        End Class 'K018RowView
#End Region ' Row View

    End Class 'K018View
#End Region ' Typed View
End Namespace 'PO7DataClassLibrary.BaseTypes.P6.K018
