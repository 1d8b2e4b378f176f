' Defines the IPFD model view, its main table IPFDTable with PKEY and BEZEICHNUNG columns, five
' single-value child tables declared here and two list-style child tables taken from IPFDST01View
' and IPFDST02View. Every child is tied to the main row by its REFPKEY. Building the view from a
' document creates IPFDTable, which adds its columns, constructs each child table with itself as
' parent, then registers one relation per child from PKEY to that child's REFPKEY. CreateColumns
' maps view columns onto columns of the main, CANA, CUBEID and RECOID tables, and NewRow wraps
' each IPFDRow in an IPFDRowView. IPFDRow finds its child rows through an index on REFPKEY and
' creates missing ones on demand.
Option Explicit On
Option Infer Off
Option Strict On

Imports PatConstants
Imports ObroFen
Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Interfaces
Imports ObroFen.Data.Collections

Namespace BaseTypes.PI.IPFD

    Partial Public Class IPFDView
        Inherits ObroFen.Data.Specialized.ModelView


#Region "'Constructors"

        ''' <summary>
        ''' Builds a fresh IPFDTable for the document, which also creates the child tables and
        ''' relations, and hands it to the table overload, so both paths end in the same base call
        ''' with the name "IPFD".
        ''' </summary>
        Public Sub New(ByVal document As IPFDDocument)
            Me.New(New IPFDTable(document))
        End Sub

        ''' <summary>
        ''' Passes the fixed name "IPFD" to the base view. CreateColumns later reads tables under
        ''' the keys "IPFD", "CANA", "CUBEID" and "RECOID", so all four must be available.
        ''' IPFDTable(document) creates the three child tables, while the protected constructor used
        ''' by Clone creates none.
        ''' </summary>
        Public Sub New(ByVal mt As IPFDTable)
            MyBase.New("IPFD", mt)
        End Sub

        ''' <summary>
        ''' Creates the view for rows under a parent row view, following the given relation; the
        ''' view name stays "IPFD" in every constructor.
        ''' </summary>
        Public Sub New(ByVal parentRow As IPFDRowView _
                    , ByVal relation As ModelRelation)
            MyBase.New("IPFD", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Same as the row-view overload but takes the raw IPFDRow, for callers that hold the table
        ''' row rather than its IPFDRowView wrapper.
        ''' </summary>
        Public Sub New(ByVal parentRow As IPFDTable.IPFDRow _
                    , ByVal relation As ModelRelation)
            MyBase.New("IPFD", parentRow, relation)
        End Sub


#End Region '/Constructors


#Region "'Columns"

        ''' <summary>
        ''' Each field holds one view column built in CreateColumns and is Nothing until that
        ''' override runs. The name prefix (IPFD_, CANA_, CUBEID_, RECOID_) tells which table the
        ''' mapped column comes from, and the IPFDRowView properties read and write through these
        ''' fields via the public getters.
        ''' </summary>
        Protected _IPFD_BEZEICHNUNGColumn As ModelColumn(Of String, String)
        Protected _IPFD_PKEYColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' The CANA, CUBEID and RECOID groups each map the same five columns of their table. VALUE
        ''' and VALUEDB are the pair that the CANA, CUBEID and RECOID properties of IPFDRow keep in
        ''' step; the FIC, INFOCONDPARAM and QMODE columns are mapped here but never written by this
        ''' class.
        ''' </summary>
        Protected _CANA_VALUEColumn As ModelColumn(Of String, String)
        Protected _CANA_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _CANA_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _CANA_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _CANA_VALUEQMODEColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' CUBEID group, same five-column layout as the CANA group above, pointing at CUBEIDTable.
        ''' </summary>
        Protected _CUBEID_VALUEColumn As ModelColumn(Of String, String)
        Protected _CUBEID_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _CUBEID_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _CUBEID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _CUBEID_VALUEQMODEColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' RECOID group, same layout again, pointing at RECOIDTable.
        ''' </summary>
        Protected _RECOID_VALUEColumn As ModelColumn(Of String, String)
        Protected _RECOID_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _RECOID_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _RECOID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _RECOID_VALUEQMODEColumn As ModelColumn(Of String, String)

#End Region '/Columns

#Region "'CreateColumns"

        ''' <summary>
        ''' Runs as the base view's column-building hook and fills every field above. Each source
        ''' column comes from a table fetched by name and cast with CType to its concrete class, so
        ''' an entry of the wrong type throws InvalidCastException here before any view column
        ''' exists.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            Dim tableIPFD As IPFDTable = CType(_tables.Value("IPFD"), IPFDTable)
            Dim tableCANA As CANATable = CType(_tables.Value("CANA"), CANATable)
            Dim tableCUBEID As CUBEIDTable = CType(_tables.Value("CUBEID"), CUBEIDTable)
            Dim tableRECOID As RECOIDTable = CType(_tables.Value("RECOID"), RECOIDTable)
            ' Each view column is named with the table prefix plus the source column name, such as
            ' IPFD_BEZEICHNUNG for BEZEICHNUNGColumn, and every column gets the same two trailing
            ' Nothing arguments. Adding to Columns right after each construction keeps Columns in
            ' field order.
            _IPFD_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("IPFD_BEZEICHNUNG", tableIPFD.BEZEICHNUNGColumn, Nothing, Nothing)
            Columns.Add(_IPFD_BEZEICHNUNGColumn)
            _IPFD_PKEYColumn = New ModelColumn(Of String, String)("IPFD_PKEY", tableIPFD.PKEYColumn, Nothing, Nothing)
            Columns.Add(_IPFD_PKEYColumn)
            ' CANA columns come from the CANA child table, whose TableKind is SingleValue.
            ' USERDATZUIDBER and USERDATAENIDBER get no view columns, so the values behind Author
            ' and LastModifiedBy are reachable only through IPFDRow, not through IPFDRowView.
            _CANA_VALUEColumn = New ModelColumn(Of String, String)("CANA_VALUE", tableCANA.VALUEColumn, Nothing, Nothing)
            Columns.Add(_CANA_VALUEColumn)
            _CANA_VALUEDBColumn = New ModelColumn(Of String, String)("CANA_VALUEDB", tableCANA.VALUEDBColumn, Nothing, Nothing)
            Columns.Add(_CANA_VALUEDBColumn)
            _CANA_VALUEFICColumn = New ModelColumn(Of String, String)("CANA_VALUEFIC", tableCANA.VALUEFICColumn, Nothing, Nothing)
            Columns.Add(_CANA_VALUEFICColumn)
            _CANA_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("CANA_VALUEINFOCONDPARAM", tableCANA.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_CANA_VALUEINFOCONDPARAMColumn)
            _CANA_VALUEQMODEColumn = New ModelColumn(Of String, String)("CANA_VALUEQMODE", tableCANA.VALUEQMODEColumn, Nothing, Nothing)
            Columns.Add(_CANA_VALUEQMODEColumn)
            ' CUBEID columns point at CUBEIDTable; renaming a column field there breaks these
            ' lines at compile time.
            _CUBEID_VALUEColumn = New ModelColumn(Of String, String)("CUBEID_VALUE", tableCUBEID.VALUEColumn, Nothing, Nothing)
            Columns.Add(_CUBEID_VALUEColumn)
            _CUBEID_VALUEDBColumn = New ModelColumn(Of String, String)("CUBEID_VALUEDB", tableCUBEID.VALUEDBColumn, Nothing, Nothing)
            Columns.Add(_CUBEID_VALUEDBColumn)
            _CUBEID_VALUEFICColumn = New ModelColumn(Of String, String)("CUBEID_VALUEFIC", tableCUBEID.VALUEFICColumn, Nothing, Nothing)
            Columns.Add(_CUBEID_VALUEFICColumn)
            _CUBEID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("CUBEID_VALUEINFOCONDPARAM", tableCUBEID.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_CUBEID_VALUEINFOCONDPARAMColumn)
            _CUBEID_VALUEQMODEColumn = New ModelColumn(Of String, String)("CUBEID_VALUEQMODE", tableCUBEID.VALUEQMODEColumn, Nothing, Nothing)
            Columns.Add(_CUBEID_VALUEQMODEColumn)
            ' RECOID columns point at RECOIDTable, completing the seventeen columns this view
            ' exposes.
            _RECOID_VALUEColumn = New ModelColumn(Of String, String)("RECOID_VALUE", tableRECOID.VALUEColumn, Nothing, Nothing)
            Columns.Add(_RECOID_VALUEColumn)
            _RECOID_VALUEDBColumn = New ModelColumn(Of String, String)("RECOID_VALUEDB", tableRECOID.VALUEDBColumn, Nothing, Nothing)
            Columns.Add(_RECOID_VALUEDBColumn)
            _RECOID_VALUEFICColumn = New ModelColumn(Of String, String)("RECOID_VALUEFIC", tableRECOID.VALUEFICColumn, Nothing, Nothing)
            Columns.Add(_RECOID_VALUEFICColumn)
            _RECOID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("RECOID_VALUEINFOCONDPARAM", tableRECOID.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_RECOID_VALUEINFOCONDPARAMColumn)
            _RECOID_VALUEQMODEColumn = New ModelColumn(Of String, String)("RECOID_VALUEQMODE", tableRECOID.VALUEQMODEColumn, Nothing, Nothing)
            Columns.Add(_RECOID_VALUEQMODEColumn)
        End Sub

#End Region '/CreateColumns

#Region "'Column - Properties"

        ''' <summary>
        ''' Each read-only accessor returns the field set in CreateColumns, or Nothing if read
        ''' before that override has run; IPFDRowView calls these for every Get and Set.
        ''' </summary>
        Public ReadOnly Property IPFD_BEZEICHNUNGColumn() As ModelColumn(Of String, String)
            Get
                Return _IPFD_BEZEICHNUNGColumn
            End Get
        End Property

        Public ReadOnly Property IPFD_PKEYColumn() As ModelColumn(Of String, String)
            Get
                Return _IPFD_PKEYColumn
            End Get
        End Property

        Public ReadOnly Property CANA_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _CANA_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property CANA_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _CANA_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property CANA_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _CANA_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property CANA_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _CANA_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property CANA_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _CANA_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property CUBEID_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _CUBEID_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property CUBEID_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _CUBEID_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property CUBEID_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _CUBEID_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property CUBEID_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _CUBEID_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property CUBEID_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _CUBEID_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property RECOID_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _RECOID_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property RECOID_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _RECOID_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property RECOID_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _RECOID_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property RECOID_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _RECOID_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property RECOID_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _RECOID_VALUEQMODEColumn
            End Get
        End Property

#End Region '/ColumnProperties


#Region "'Row"

        ''' <summary>
        ''' Wraps a base row in the typed IPFDRowView bound to this view. The inner row must be an
        ''' IPFDTable.IPFDRow, otherwise the CType throws InvalidCastException.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New IPFDRowView(Me, CType(innerRow, IPFDTable.IPFDRow))
        End Function

        ''' <summary>
        ''' Reports IPFDRowView, the class NewRow produces, so code that checks RowType sees the
        ''' same type the rows really have.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(IPFDRowView)
            End Get
        End Property

#End Region '/Row

#Region "'Tables"

        ''' <summary>
        ''' Main table of the model: one row per record with a key and a text column, owning the
        ''' child tables whose REFPKEY points at that key.
        ''' </summary>
        Public Class IPFDTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Marked as primary key. Every relation in the document constructor starts from this
            ''' column, and the child lookups in IPFDRow use its value as the REFPKEY to match.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly BEZEICHNUNGColumn As New ModelColumn(Of String)("BEZEICHNUNG", Nothing)

            ''' <summary>
            ''' Used by Clone: it adds the two columns but creates no child tables and no relations,
            ''' so a clone has the table's shape without its children.
            ''' </summary>
            Protected Sub New()
                MyBase.New("IPFD")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Order matters. AddColumns must run first because each CreateRelation reads
            ''' Columns.Column("PKEY"), and CreateChildTables must run before the relations because
            ''' Column("IPFDST01", "REFPKEY") and the others look up child tables by name. InitClass
            ''' runs last, once columns, children and relations all exist.
            ''' </summary>
            Public Sub New(ByVal document As IPFDDocument)
                MyBase.New("IPFD", document)
                AddColumns()
                CreateChildTables()
                ' Seven relations, one per child created in CreateChildTables, each from this PKEY
                ' to the child's REFPKEY and named IPFD_ plus the child name. Adding a child table
                ' therefore means adding both its constructor call and a relation line here.
                CreateRelation("IPFD_IPFDST01", Columns.Column("PKEY"), Column("IPFDST01", "REFPKEY"), True)
                CreateRelation("IPFD_IPFDST02", Columns.Column("PKEY"), Column("IPFDST02", "REFPKEY"), True)
                CreateRelation("IPFD_USERDATZUIDBER", Columns.Column("PKEY"), Column("USERDATZUIDBER", "REFPKEY"), True)
                CreateRelation("IPFD_USERDATAENIDBER", Columns.Column("PKEY"), Column("USERDATAENIDBER", "REFPKEY"), True)
                CreateRelation("IPFD_CUBEID", Columns.Column("PKEY"), Column("CUBEID", "REFPKEY"), True)
                CreateRelation("IPFD_RECOID", Columns.Column("PKEY"), Column("RECOID", "REFPKEY"), True)
                CreateRelation("IPFD_CANA", Columns.Column("PKEY"), Column("CANA", "REFPKEY"), True)
                InitClass()
            End Sub

            ''' <summary>
            ''' Clones via the protected constructor, so the new instance starts with columns only,
            ''' then hands it to InitClone and returns the result.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New IPFDTable())
            End Function

            ''' <summary>
            ''' Both constructors call this before anything that reads Columns, PKEY first, then
            ''' BEZEICHNUNG.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(BEZEICHNUNGColumn)
            End Sub

            ''' <summary>
            ''' The childTable variable is never read; it only receives each new instance, and the
            ''' link to this table is the Me passed to every constructor. Being Overridable, a
            ''' subclass can replace this, but the relations in the document constructor still name
            ''' all seven children, so a replacement must create tables under those names.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                Dim childTable As ObroFen.Data.ModelTable
                childTable = New IPFDST01View.IPFDST01Table(Me)
                childTable = New IPFDST02View.IPFDST02Table(Me)
                childTable = New USERDATZUIDBERTable(Me)
                childTable = New USERDATAENIDBERTable(Me)
                childTable = New CUBEIDTable(Me)
                childTable = New RECOIDTable(Me)
                childTable = New CANATable(Me)
            End Sub

            ''' <summary>
            ''' Both arguments go unused; the result is the same as constructing IPFDView over this
            ''' table directly.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                Return New IPFDView(Me)
            End Function

            ''' <summary>
            ''' Seeds the primary key with initialPrimaryKeyValue from the base class, whereas every
            ''' child table declared here seeds its key from RowIdentifier.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = initialPrimaryKeyValue
                Return result
            End Function

            ''' <summary>
            ''' Creates the typed row and runs InitRow on it before returning. NewRow calls no
            ''' AddRow; the child getters in IPFDRow call AddRow themselves after filling in the
            ''' keys.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New IPFDRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(IPFDRow)
                End Get
            End Property

            ''' <summary>
            ''' Main marks this as the top-level table, in contrast to SingleValue for the
            ''' one-row-per-parent children declared below.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.Main
                End Get
            End Property

            ''' <summary>
            ''' Typed row of the main table. Besides its own two columns it offers shortcuts into
            ''' the child tables, each found through an index on the child's REFPKEY keyed by this
            ''' row's PKEY.
            ''' </summary>
            Public Class IPFDRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As IPFDTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Child rows are matched by equality of their REFPKEY to this value, so children
                ''' whose REFPKEY still holds an earlier PKEY are not returned by the getters below,
                ''' and the single-value getters then create fresh children instead.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, IPFDTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, IPFDTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property BEZEICHNUNG() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, IPFDTable).BEZEICHNUNGColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, IPFDTable).BEZEICHNUNGColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Default indexed property: row(i) returns the i-th IPFDST01 child in the order
                ''' the REFPKEY index yields them, or Nothing when fewer than i + 1 exist and
                ''' ensureRow is False.
                ''' </summary>
                Default Public ReadOnly Property IPFDST01_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As IPFDST01View.IPFDST01Table.IPFDST01Row
                    Get
                        Dim result As IPFDST01View.IPFDST01Table.IPFDST01Row
                        ' The child table is fetched under the name "IPFDST01" and cast to its
                        ' concrete class so its REFPKEYColumn can select the index.
                        Dim table As IPFDST01View.IPFDST01Table = CType(GetSafeChildTableProperties("IPFDST01"), IPFDST01View.IPFDST01Table)
                        ' Asks the REFPKEY index for rows whose key equals this row's PKEY. The
                        ' key goes in an Object array and the column in a ModelColumn array
                        ' because an index can span several columns.
                        Dim rows As ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {PKEY})
                        ' With three children and rowIndex 2, Count 3 is greater than 2 and the
                        ' third row comes back without anything being created.
                        If rows.Count > rowIndex Then
                            result = CType(rows(rowIndex), IPFDST01View.IPFDST01Table.IPFDST01Row)
                        ElseIf ensureRow Then
                            ' Appends children until index rowIndex exists. With one existing
                            ' child and rowIndex 2, the first pass adds IDX 1 and Count becomes 2,
                            ' so 2 <= 2 repeats; the second adds IDX 2, Count becomes 3 and the
                            ' loop stops. Count is the only thing that ends the loop, so it
                            ' depends on rows counting the rows just added.
                            Do
                                result = CType(table.NewRow(), IPFDST01View.IPFDST01Table.IPFDST01Row)
                                ' Each new child gets a 32-character GUID key (the "N" format has
                                ' no hyphens), replacing whatever InitRow put there.
                                result.PKEY = Guid.NewGuid().ToString("N")
                                result.REFPKEY = PKEY
                                ' IDX takes the current count, so appended children number on from
                                ' the existing ones: 0, 1, 2 when starting from none.
                                result.IDX = rows.Count
                                ' AddRow comes after PKEY, REFPKEY and IDX are set, so the row
                                ' enters the table already carrying the REFPKEY the index searches
                                ' by.
                                table.AddRow(result)
                            Loop While rows.Count <= rowIndex
                        Else
                            result = Nothing
                        End If
                        ' When the loop ran, result is the last row it added; when neither branch
                        ' creates or finds a row it is Nothing.
                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' Lists all IPFDST01 children of this row, typed as IPFDST01Row, without creating
                ''' any; an empty sequence means no child carries this PKEY as REFPKEY.
                ''' </summary>
                Public ReadOnly Property IPFDST01_Rows() As IEnumerable(Of IPFDST01View.IPFDST01Table.IPFDST01Row)
                    Get
                        Dim table As IPFDST01View.IPFDST01Table = CType(GetSafeChildTableProperties("IPFDST01"), IPFDST01View.IPFDST01Table)
                        Return table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {PKEY}).AsEnumerable(Of IPFDST01View.IPFDST01Table.IPFDST01Row)()
                    End Get
                End Property

                ''' <summary>
                ''' Same find-or-append logic as IPFDST01_Row, for the IPFDST02 children; it is not
                ''' the default property, so it must be called by name.
                ''' </summary>
                Public ReadOnly Property IPFDST02_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As IPFDST02View.IPFDST02Table.IPFDST02Row
                    Get
                        Dim result As IPFDST02View.IPFDST02Table.IPFDST02Row
                        Dim table As IPFDST02View.IPFDST02Table = CType(GetSafeChildTableProperties("IPFDST02"), IPFDST02View.IPFDST02Table)
                        ' The index lookup and the Nothing, existing-row and append cases behave
                        ' exactly as for IPFDST01, including IDX numbering from the current count.
                        Dim rows As ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {PKEY})
                        If rows.Count > rowIndex Then
                            result = CType(rows(rowIndex), IPFDST02View.IPFDST02Table.IPFDST02Row)
                        ElseIf ensureRow Then
                            Do
                                result = CType(table.NewRow(), IPFDST02View.IPFDST02Table.IPFDST02Row)
                                result.PKEY = Guid.NewGuid().ToString("N")
                                result.REFPKEY = PKEY
                                result.IDX = rows.Count
                                table.AddRow(result)
                            Loop While rows.Count <= rowIndex
                        Else
                            result = Nothing
                        End If
                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' Lists the IPFDST02 children in index order; unlike IPFDST02_Row with ensureRow,
                ''' nothing is ever created.
                ''' </summary>
                Public ReadOnly Property IPFDST02_Rows() As IEnumerable(Of IPFDST02View.IPFDST02Table.IPFDST02Row)
                    Get
                        Dim table As IPFDST02View.IPFDST02Table = CType(GetSafeChildTableProperties("IPFDST02"), IPFDST02View.IPFDST02Table)
                        Return table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {PKEY}).AsEnumerable(Of IPFDST02View.IPFDST02Table.IPFDST02Row)()
                    End Get
                End Property

                ''' <summary>
                ''' Returns the single USERDATZUIDBER child, creating and adding one when none
                ''' exists. Reading this, or anything built on it such as Author or Author_DESC, can
                ''' therefore add a row to the child table. If several children share this PKEY, the
                ''' first one the index returns wins.
                ''' </summary>
                Public ReadOnly Property USERDATZUIDBER_Row() As USERDATZUIDBERTable.USERDATZUIDBERRow
                    Get
                        Dim result As USERDATZUIDBERTable.USERDATZUIDBERRow
                        Dim table As USERDATZUIDBERTable = CType(GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)
                        Dim rows As ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {PKEY})
                        If rows.Count <> 0 Then
                            result = CType(rows(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
                        Else
                            result = CType(table.NewRow(), USERDATZUIDBERTable.USERDATZUIDBERRow)
                            ' The new child gets a GUID key in "N" format and this row's PKEY as
                            ' REFPKEY. IDX is not set here, unlike in the list getters, since only
                            ' one child per parent is expected.
                            result.PKEY = Guid.NewGuid().ToString("N")
                            result.REFPKEY = PKEY
                            table.AddRow(result)
                        End If
                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' Stored in VALUEDB of the USERDATZUIDBER child and read back from there; because
                ''' it goes through USERDATZUIDBER_Row, the child is created on the first read or
                ''' write.
                ''' </summary>
                Public Property Author() As String
                    Get
                        Return USERDATZUIDBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        ' With evaluates USERDATZUIDBER_Row once, so the comparison and both
                        ' writes hit one child row; separate property calls would repeat the index
                        ' lookup each time.
                        With USERDATZUIDBER_Row
                            ' Writes happen only when the comparison reports a difference, and
                            ' then VALUE is overwritten with the same text, so whatever VALUE held
                            ' before is replaced by the new stored value.
                            If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Reads VALUE rather than VALUEDB; after a change through Author both columns hold
                ''' the same text.
                ''' </summary>
                Public ReadOnly Property Author_DESC() As String
                    Get
                        Return USERDATZUIDBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Single USERDATAENIDBER child, found or created the same way as
                ''' USERDATZUIDBER_Row; LastModifiedBy and LastModifiedBy_DESC both go through it,
                ''' so reading either can add a row.
                ''' </summary>
                Public ReadOnly Property USERDATAENIDBER_Row() As USERDATAENIDBERTable.USERDATAENIDBERRow
                    Get
                        Dim result As USERDATAENIDBERTable.USERDATAENIDBERRow
                        Dim table As USERDATAENIDBERTable = CType(GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)
                        Dim rows As ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {PKEY})
                        If rows.Count <> 0 Then
                            result = CType(rows(0), USERDATAENIDBERTable.USERDATAENIDBERRow)
                        Else
                            result = CType(table.NewRow(), USERDATAENIDBERTable.USERDATAENIDBERRow)
                            result.PKEY = Guid.NewGuid().ToString("N")
                            result.REFPKEY = PKEY
                            table.AddRow(result)
                        End If
                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' Backs LastModifiedBy with VALUEDB of the USERDATAENIDBER child, mirroring the
                ''' value into VALUE on change just as Author does for its own child.
                ''' </summary>
                Public Property LastModifiedBy() As String
                    Get
                        Return USERDATAENIDBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        ' The single With evaluation means a freshly created child receives both
                        ' writes, rather than a second lookup finding or creating another row.
                        With USERDATAENIDBER_Row
                            If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Reads VALUE of the same child row that LastModifiedBy writes.
                ''' </summary>
                Public ReadOnly Property LastModifiedBy_DESC() As String
                    Get
                        Return USERDATAENIDBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Single CUBEID child of this row. CUBEID and CUBEID_DESC below use it, and
                ''' CreateColumns maps the view's CUBEID_ columns onto the same table.
                ''' </summary>
                Public ReadOnly Property CUBEID_Row() As CUBEIDTable.CUBEIDRow
                    Get
                        Dim result As CUBEIDTable.CUBEIDRow
                        Dim table As CUBEIDTable = CType(GetSafeChildTableProperties("CUBEID"), CUBEIDTable)
                        Dim rows As ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {PKEY})
                        If rows.Count <> 0 Then
                            result = CType(rows(0), CUBEIDTable.CUBEIDRow)
                        Else
                            result = CType(table.NewRow(), CUBEIDTable.CUBEIDRow)
                            result.PKEY = Guid.NewGuid().ToString("N")
                            result.REFPKEY = PKEY
                            table.AddRow(result)
                        End If
                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' Keeps the stored value in VALUEDB and mirrors it into VALUE; IPFDRowView shows
                ''' these two columns under the display names CUBEID (VALUEDB) and CUBEID_DESC
                ''' (VALUE).
                ''' </summary>
                Public Property CUBEID() As String
                    Get
                        Return CUBEID_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With CUBEID_Row
                            ' With VALUEDB "A" and VALUE "Alpha", setting "B" leaves both as "B".
                            ' Setting "A" again writes nothing, provided the comparison treats
                            ' identical text as equal, so "Alpha" survives.
                            If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE of the CUBEID child; on a view row the same column is exposed as
                ''' CUBEID_VALUE.
                ''' </summary>
                Public ReadOnly Property CUBEID_DESC() As String
                    Get
                        Return CUBEID_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Single RECOID child, found or created by the same REFPKEY lookup; creating one
                ''' here adds a row to RECOIDTable even on a plain read.
                ''' </summary>
                Public ReadOnly Property RECOID_Row() As RECOIDTable.RECOIDRow
                    Get
                        Dim result As RECOIDTable.RECOIDRow
                        Dim table As RECOIDTable = CType(GetSafeChildTableProperties("RECOID"), RECOIDTable)
                        Dim rows As ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {PKEY})
                        If rows.Count <> 0 Then
                            result = CType(rows(0), RECOIDTable.RECOIDRow)
                        Else
                            result = CType(table.NewRow(), RECOIDTable.RECOIDRow)
                            result.PKEY = Guid.NewGuid().ToString("N")
                            result.REFPKEY = PKEY
                            table.AddRow(result)
                        End If
                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' Same VALUEDB-and-VALUE pairing as CUBEID, on the RECOID child; the view shows
                ''' these columns as RECOID and RECOID_DESC.
                ''' </summary>
                Public Property RECOID() As String
                    Get
                        Return RECOID_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With RECOID_Row
                            If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE of the RECOID child, which equals VALUEDB after any change made
                ''' through RECOID.
                ''' </summary>
                Public ReadOnly Property RECOID_DESC() As String
                    Get
                        Return RECOID_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Single CANA child, found or created like the other single-value getters;
                ''' IPFDRowView exposes the same table through its CANA_ columns.
                ''' </summary>
                Public ReadOnly Property CANA_Row() As CANATable.CANARow
                    Get
                        Dim result As CANATable.CANARow
                        Dim table As CANATable = CType(GetSafeChildTableProperties("CANA"), CANATable)
                        Dim rows As ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {PKEY})
                        If rows.Count <> 0 Then
                            result = CType(rows(0), CANATable.CANARow)
                        Else
                            result = CType(table.NewRow(), CANATable.CANARow)
                            result.PKEY = Guid.NewGuid().ToString("N")
                            result.REFPKEY = PKEY
                            table.AddRow(result)
                        End If
                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' Stores into VALUEDB of the CANA child and mirrors into VALUE only on an actual
                ''' change, as CUBEID and RECOID do.
                ''' </summary>
                Public Property CANA() As String
                    Get
                        Return CANA_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With CANA_Row
                            If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE of the CANA child; the view labels that column CANA_DESC.
                ''' </summary>
                Public ReadOnly Property CANA_DESC() As String
                    Get
                        Return CANA_Row.VALUE
                    End Get
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Single-value child of IPFDTable. Alongside the VALUE family shared with CANA, CUBEID and
        ''' RECOID it carries an ID family (ID, IDFIC, IDQMODE, IDINFOCONDPARAM, IDDB), and none of
        ''' its columns is mapped into IPFDView.
        ''' </summary>
        Public Class USERDATZUIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' PKEY is the key of the child row itself; REFPKEY holds the parent's PKEY and is what
            ''' the index lookup in IPFDRow matches.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            ''' <summary>
            ''' IDX is the only Integer column and is created with 0 where the string columns get
            ''' Nothing; the single-value getters in IPFDRow never set it.
            ''' </summary>
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly IDColumn As New ModelColumn(Of String)("ID", Nothing)
            Public ReadOnly IDFICColumn As New ModelColumn(Of String)("IDFIC", Nothing)
            Public ReadOnly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE", Nothing)
            Public ReadOnly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
            Public ReadOnly IDDBColumn As New ModelColumn(Of String)("IDDB", Nothing)
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

            ''' <summary>
            ''' Protected constructor used by Clone: the named table with its columns but no parent.
            ''' </summary>
            Protected Sub New()
                MyBase.New("USERDATZUIDBER")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Called from IPFDTable.CreateChildTables with the main table as parent. The parameter
            ''' is typed IPFDTable, so this table is only built under that parent.
            ''' </summary>
            Public Sub New(ByVal parentTable As IPFDTable)
                MyBase.New("USERDATZUIDBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Copies through the parentless constructor and returns what InitClone makes of it.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New USERDATZUIDBERTable())
            End Function

            ''' <summary>
            ''' Adds all thirteen columns in declaration order; both constructors run this before
            ''' InitClass.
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
            ''' Seeds the key from the row's RowIdentifier, unlike the main table's
            ''' initialPrimaryKeyValue; IPFDRow's getter then overwrites it with a GUID when it
            ''' creates a child.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Builds the typed row and passes it through InitRow, so every new row starts with a
            ''' key before any caller touches it.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New USERDATZUIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(USERDATZUIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' SingleValue matches how IPFDRow treats this table: it reads rows(0) and creates at
            ''' most one row per lookup.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.SingleValue
                End Get
            End Property

            ''' <summary>
            ''' Typed row whose properties each read or write one column, reaching the column field
            ''' by casting _container to USERDATZUIDBERTable; a row held by any other container
            ''' throws on every property.
            ''' </summary>
            Public Class USERDATZUIDBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As USERDATZUIDBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).PKEYColumn, value)
                    End Set
                End Property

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
                ''' VALUE is the column Author_DESC reads and the Author setter mirrors into.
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
                ''' VALUEDB is the column Author reads and compares before writing.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Same thirteen-column layout and single-value behaviour as USERDATZUIDBERTable, under the
        ''' table name USERDATAENIDBER; IPFDRow uses it for LastModifiedBy.
        ''' </summary>
        Public Class USERDATAENIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' PKEY identifies this child row; REFPKEY must equal the parent's PKEY for IPFDRow to
            ''' find it.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly IDColumn As New ModelColumn(Of String)("ID", Nothing)
            Public ReadOnly IDFICColumn As New ModelColumn(Of String)("IDFIC", Nothing)
            Public ReadOnly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE", Nothing)
            Public ReadOnly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
            Public ReadOnly IDDBColumn As New ModelColumn(Of String)("IDDB", Nothing)
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

            ''' <summary>
            ''' Parentless constructor reserved for Clone.
            ''' </summary>
            Protected Sub New()
                MyBase.New("USERDATAENIDBER")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Created from IPFDTable.CreateChildTables, which passes the main table as parent.
            ''' </summary>
            Public Sub New(ByVal parentTable As IPFDTable)
                MyBase.New("USERDATAENIDBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New USERDATAENIDBERTable())
            End Function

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
            ''' Key seeded from RowIdentifier, later replaced by a GUID when IPFDRow creates the
            ''' child.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New USERDATAENIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(USERDATAENIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' SingleValue, consistent with the one-row lookup behind LastModifiedBy.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.SingleValue
                End Get
            End Property

            ''' <summary>
            ''' Typed row for USERDATAENIDBER; each property casts _container to
            ''' USERDATAENIDBERTable to reach its column.
            ''' </summary>
            Public Class USERDATAENIDBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As USERDATAENIDBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, USERDATAENIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, USERDATAENIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, USERDATAENIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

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
                ''' VALUE is what LastModifiedBy_DESC returns and what the LastModifiedBy setter
                ''' overwrites on change.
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
                ''' VALUEDB holds the text LastModifiedBy returns and compares against.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, USERDATAENIDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Single-value child with eight columns: the VALUE family without the ID family.
        ''' CreateColumns maps its VALUE, VALUEDB, VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE
        ''' columns into IPFDView, so renaming any of those fields breaks that method.
        ''' </summary>
        Public Class CANATable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' PKEY keys the CANA row; REFPKEY links it to the IPFD row whose CANA property reads
            ''' it.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

            ''' <summary>
            ''' Parentless constructor for Clone; it adds the columns but attaches to no main table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("CANA")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Built as a child of the main table; the table name "CANA" must match both the
            ''' relation lookup in IPFDTable and the key CreateColumns reads.
            ''' </summary>
            Public Sub New(ByVal parentTable As IPFDTable)
                MyBase.New("CANA", parentTable)
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New CANATable())
            End Function

            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)
            End Sub

            ''' <summary>
            ''' Seeds the key from RowIdentifier; the CANA_Row getter replaces it with a GUID for
            ''' rows it creates.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New CANARow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(CANARow)
                End Get
            End Property

            ''' <summary>
            ''' SingleValue, matching the rows(0) lookup in CANA_Row.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.SingleValue
                End Get
            End Property

            ''' <summary>
            ''' Typed CANA row; each property casts _container to CANATable to find its column.
            ''' </summary>
            Public Class CANARow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As CANATable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, CANATable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, CANATable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, CANATable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, CANATable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX() As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(_container, CANATable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(Of Integer)(CType(_container, CANATable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE is shown on view rows as CANA_VALUE, labelled CANA_DESC.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, CANATable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, CANATable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, CANATable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, CANATable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, CANATable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, CANATable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, CANATable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, CANATable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB is shown on view rows as CANA_VALUEDB, labelled CANA, and is the value
                ''' the CANA property stores.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, CANATable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, CANATable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Same eight-column single-value layout as CANATable under the table name "CUBEID", which
        ''' must match the relation lookup in IPFDTable and the key CreateColumns reads.
        ''' </summary>
        Public Class CUBEIDTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' REFPKEY must equal the owning IPFD row's PKEY for CUBEID_Row to find this row.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

            Protected Sub New()
                MyBase.New("CUBEID")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Created by IPFDTable.CreateChildTables with the main table as parent.
            ''' </summary>
            Public Sub New(ByVal parentTable As IPFDTable)
                MyBase.New("CUBEID", parentTable)
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New CUBEIDTable())
            End Function

            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)
            End Sub

            ''' <summary>
            ''' RowIdentifier seeds the key; CUBEID_Row overwrites it with a GUID.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New CUBEIDRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(CUBEIDRow)
                End Get
            End Property

            ''' <summary>
            ''' SingleValue, matching the single-row lookup in CUBEID_Row.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.SingleValue
                End Get
            End Property

            ''' <summary>
            ''' Typed CUBEID row reached through casts of _container to CUBEIDTable.
            ''' </summary>
            Public Class CUBEIDRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As CUBEIDTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, CUBEIDTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, CUBEIDTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, CUBEIDTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, CUBEIDTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX() As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(_container, CUBEIDTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(Of Integer)(CType(_container, CUBEIDTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, CUBEIDTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, CUBEIDTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, CUBEIDTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, CUBEIDTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, CUBEIDTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, CUBEIDTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, CUBEIDTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, CUBEIDTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB holds the value the CUBEID property returns and compares.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, CUBEIDTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, CUBEIDTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Same eight-column single-value layout again, under the table name "RECOID" that
        ''' IPFDTable and CreateColumns both look up.
        ''' </summary>
        Public Class RECOIDTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' REFPKEY links each RECOID row to the IPFD row whose PKEY it holds.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

            Protected Sub New()
                MyBase.New("RECOID")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Created by IPFDTable.CreateChildTables with the main table as parent.
            ''' </summary>
            Public Sub New(ByVal parentTable As IPFDTable)
                MyBase.New("RECOID", parentTable)
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New RECOIDTable())
            End Function

            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)
            End Sub

            ''' <summary>
            ''' Seeds the key from RowIdentifier; RECOID_Row replaces it with a GUID.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New RECOIDRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(RECOIDRow)
                End Get
            End Property

            ''' <summary>
            ''' SingleValue, matching the single-row lookup in RECOID_Row.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.SingleValue
                End Get
            End Property

            ''' <summary>
            ''' Typed RECOID row reached through casts of _container to RECOIDTable.
            ''' </summary>
            Public Class RECOIDRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As RECOIDTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, RECOIDTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, RECOIDTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, RECOIDTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, RECOIDTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX() As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(_container, RECOIDTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(Of Integer)(CType(_container, RECOIDTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, RECOIDTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, RECOIDTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, RECOIDTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, RECOIDTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, RECOIDTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, RECOIDTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, RECOIDTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, RECOIDTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB holds the value the RECOID property returns and compares.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, RECOIDTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, RECOIDTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

#End Region '/Tables

#Region "'RowView"

        Partial Public Class IPFDRowView
            Inherits ModelRowView

            ''' <summary>
            ''' Each property reads or writes through the view column of the same name, narrowed
            ''' with CType to ModelColumn(Of String) for the Get and Set helpers. DisplayName
            ''' supplies the label shown by property grids and data binding.
            ''' </summary>
            <System.ComponentModel.DisplayName("BEZEICHNUNG")> _
            Public Property IPFD_BEZEICHNUNG() As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, IPFDView).IPFD_BEZEICHNUNGColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(CType(_container, IPFDView).IPFD_BEZEICHNUNGColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Gives view rows access to the main row's key; the child tables match their REFPKEY
            ''' against this same value.
            ''' </summary>
            <System.ComponentModel.DisplayName("PKEY")> _
            Public Property IPFD_PKEY() As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, IPFDView).IPFD_PKEYColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(CType(_container, IPFDView).IPFD_PKEYColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Labels are swapped against the column names: VALUE is shown as CANA_DESC and VALUEDB
            ''' as CANA, matching IPFDRow, where CANA reads VALUEDB and CANA_DESC reads VALUE. A
            ''' write here goes straight to the column, without the compare-and-mirror step of
            ''' IPFDRow.CANA.
            ''' </summary>
            <System.ComponentModel.DisplayName("CANA_DESC")> _
            Public Property CANA_VALUE() As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, IPFDView).CANA_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(CType(_container, IPFDView).CANA_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Writing this column alone leaves CANA_VALUE unchanged, unlike the CANA setter on
            ''' IPFDRow, which copies the same text into VALUE.
            ''' </summary>
            <System.ComponentModel.DisplayName("CANA")> _
            Public Property CANA_VALUEDB() As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, IPFDView).CANA_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(CType(_container, IPFDView).CANA_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' The FIC, INFOCONDPARAM and QMODE columns keep their own names as labels and are
            ''' simply passed through to the CANA table.
            ''' </summary>
            <System.ComponentModel.DisplayName("CANA_VALUEFIC")> _
            Public Property CANA_VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, IPFDView).CANA_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(CType(_container, IPFDView).CANA_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("CANA_VALUEINFOCONDPARAM")> _
            Public Property CANA_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, IPFDView).CANA_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(CType(_container, IPFDView).CANA_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("CANA_VALUEQMODE")> _
            Public Property CANA_VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, IPFDView).CANA_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(CType(_container, IPFDView).CANA_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Same label swap as for CANA: VALUE is shown as CUBEID_DESC, and VALUEDB as CUBEID.
            ''' </summary>
            <System.ComponentModel.DisplayName("CUBEID_DESC")> _
            Public Property CUBEID_VALUE() As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, IPFDView).CUBEID_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(CType(_container, IPFDView).CUBEID_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Direct write to VALUEDB; CUBEID_VALUE keeps its old text unless set as well.
            ''' </summary>
            <System.ComponentModel.DisplayName("CUBEID")> _
            Public Property CUBEID_VALUEDB() As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, IPFDView).CUBEID_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(CType(_container, IPFDView).CUBEID_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Plain pass-through to the CUBEID table's VALUEFIC column under its own name.
            ''' </summary>
            <System.ComponentModel.DisplayName("CUBEID_VALUEFIC")> _
            Public Property CUBEID_VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, IPFDView).CUBEID_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(CType(_container, IPFDView).CUBEID_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("CUBEID_VALUEINFOCONDPARAM")> _
            Public Property CUBEID_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, IPFDView).CUBEID_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(CType(_container, IPFDView).CUBEID_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("CUBEID_VALUEQMODE")> _
            Public Property CUBEID_VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, IPFDView).CUBEID_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(CType(_container, IPFDView).CUBEID_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Same label swap for RECOID: VALUE is shown as RECOID_DESC, and VALUEDB as RECOID.
            ''' </summary>
            <System.ComponentModel.DisplayName("RECOID_DESC")> _
            Public Property RECOID_VALUE() As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, IPFDView).RECOID_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(CType(_container, IPFDView).RECOID_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Direct write to VALUEDB; RECOID_VALUE keeps its old text unless set as well.
            ''' </summary>
            <System.ComponentModel.DisplayName("RECOID")> _
            Public Property RECOID_VALUEDB() As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, IPFDView).RECOID_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(CType(_container, IPFDView).RECOID_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' The last three RECOID properties pass straight through to their columns with labels
            ''' equal to their names.
            ''' </summary>
            <System.ComponentModel.DisplayName("RECOID_VALUEFIC")> _
            Public Property RECOID_VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, IPFDView).RECOID_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(CType(_container, IPFDView).RECOID_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("RECOID_VALUEINFOCONDPARAM")> _
            Public Property RECOID_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, IPFDView).RECOID_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(CType(_container, IPFDView).RECOID_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("RECOID_VALUEQMODE")> _
            Public Property RECOID_VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, IPFDView).RECOID_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(CType(_container, IPFDView).RECOID_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

        End Class

#End Region '/RowView

    End Class


End Namespace
