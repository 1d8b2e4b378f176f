' Defines the typed tables behind K174View. The main K174 table has seven columns. Three detail
' tables (EWSTAFFEL, USERDATZUIDBER, USERDATAENIDBER) hold rows that point back to a K174 row
' through REFPKEY. Building a K174Table from a document first creates the three detail tables,
' then links each one by a relation from K174.PKEY to its REFPKEY column. K174Row exposes the main
' columns as typed properties and reaches each detail table through a get-or-create accessor, so
' reading EWSTAFFEL, Author or LastModifiedBy appends a detail row when none exists. Every table
' class also has a protected parameterless constructor that Clone uses.
Imports PatConstants
Imports ObroFen

Namespace BaseTypes.P6.K174

    Partial Class K174View
        ''' <summary>
        ''' Main table of the K174 layout. Its column objects are public fields, so typed rows and
        ''' K174View.CreateColumns can reach them directly instead of looking them up by name.
        ''' </summary>
        Public Class K174Table
            Inherits Data.Specialized.ModelTable

#Region "Spalten"

            ''' <summary>
            ''' These fields are ReadOnly, so they can only be assigned in a constructor. That is
            ''' why both constructors below assign the full set. A new column must be added to both
            ''' constructors and to AddColumns.
            ''' </summary>
            Public ReadOnly PKEYColumn As Data.Generic.ModelColumn(Of String)
            Public ReadOnly BEZEICHNUNGColumn As Data.Generic.ModelColumn(Of String)
            Public ReadOnly AFAKTORColumn As Data.Generic.ModelColumn(Of Integer)
            Public ReadOnly PROZEWANTEILColumn As Data.Generic.ModelColumn(Of Decimal)
            Public ReadOnly NFAKTORColumn As Data.Generic.ModelColumn(Of Integer)
            Public ReadOnly USAGEColumn As Data.Generic.ModelColumn(Of Integer)
            ''' <summary>
            ''' Numeric columns get 0 as their second constructor argument, while string columns get
            ''' Nothing. The same values are repeated in both constructors, so they must be kept in
            ''' step.
            ''' </summary>
            Public ReadOnly DEFAULTAMOUNTColumn As Data.Generic.ModelColumn(Of Decimal)

#End Region ' Spalten

#Region "Subclasses"
            ''' <summary>
            ''' Only to be used for Cloning
            ''' </summary>
            Protected Sub New()
                ' Passes only the table name and no document. Being Protected, it is reached from
                ' outside the class hierarchy only through Clone.
                MyBase.New("K174")

                ' PKEY is the only column flagged IsPKey in this table. The three relations and
                ' the detail-row lookups in K174Row all key on it.
                Me.PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                Me.BEZEICHNUNGColumn = New Data.Generic.ModelColumn(Of String)("BEZEICHNUNG", Nothing)
                Me.AFAKTORColumn = New Data.Generic.ModelColumn(Of Integer)("AFAKTOR", 0)
                Me.PROZEWANTEILColumn = New Data.Generic.ModelColumn(Of Decimal)("PROZEWANTEIL", 0)
                Me.NFAKTORColumn = New Data.Generic.ModelColumn(Of Integer)("NFAKTOR", 0)
                Me.USAGEColumn = New Data.Generic.ModelColumn(Of Integer)("USAGE", 0)
                Me.DEFAULTAMOUNTColumn = New Data.Generic.ModelColumn(Of Decimal)("DEFAULTAMOUNT", 0)

                ' Runs only after every column field has been assigned. Called earlier, it would
                ' register Nothing for the fields not yet set.
                AddColumns()

                ' Unlike the document constructor, this path creates no detail tables and no
                ' relations before InitClass.
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Normal construction path, also used by the K174View(document) constructor. It builds
            ''' the columns, then the detail tables, then the relations, and finally calls
            ''' InitClass, in that order.
            ''' </summary>
            Public Sub New(ByVal document As K174Document)
                ' Unlike the clone constructor, hands the document to the base constructor
                ' together with the table name.
                MyBase.New("K174", document)

                Me.PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                Me.BEZEICHNUNGColumn = New Data.Generic.ModelColumn(Of String)("BEZEICHNUNG", Nothing)
                Me.AFAKTORColumn = New Data.Generic.ModelColumn(Of Integer)("AFAKTOR", 0)
                Me.PROZEWANTEILColumn = New Data.Generic.ModelColumn(Of Decimal)("PROZEWANTEIL", 0)
                Me.NFAKTORColumn = New Data.Generic.ModelColumn(Of Integer)("NFAKTOR", 0)
                Me.USAGEColumn = New Data.Generic.ModelColumn(Of Integer)("USAGE", 0)
                Me.DEFAULTAMOUNTColumn = New Data.Generic.ModelColumn(Of Decimal)("DEFAULTAMOUNT", 0)

                AddColumns()

                ' Must run before the CreateRelation calls. Those calls look up each detail
                ' table's REFPKEY column by table name through Me.Column, so the detail tables
                ' have to exist first.
                CreateChildTables()


                ' Links K174.PKEY to EWSTAFFEL.REFPKEY. The row accessors in K174Row rely on the
                ' same pairing when they search the REFPKEY index with the parent's PKEY. Each
                ' relation name is built as parent name, underscore, child name.
                Me.CreateRelation("K174_EWSTAFFEL", Me.Columns.Column("PKEY"), Me.Column("EWSTAFFEL", "REFPKEY"), True)

                'User data
                Me.CreateRelation("K174_USERDATZUIDBER", Me.Columns.Column("PKEY"), Me.Column("USERDATZUIDBER", "REFPKEY"), True)

                'User data
                Me.CreateRelation("K174_USERDATAENIDBER", Me.Columns.Column("PKEY"), Me.Column("USERDATAENIDBER", "REFPKEY"), True)

                ' Called last, once the columns, the detail tables and all three relations are in
                ' place.
                Me.InitClass()

            End Sub

            ''' <summary>
            ''' Builds an empty K174Table through the protected constructor and passes it to
            ''' InitClone. That fresh instance gets the seven columns but no detail tables or
            ''' relations of its own.
            ''' </summary>
            Public Overrides Function Clone() As Data.ModelTable
                Return InitClone(New K174Table)
            End Function
#End Region

#Region "Spalten"

            ''' <summary>
            ''' Registers the seven column fields in Columns. The constructor's lookup
            ''' Me.Columns.Column("PKEY") depends on PKEY having been registered here first.
            ''' </summary>
            Protected Sub AddColumns()
                Me.Columns.Add(PKEYColumn)
                Me.Columns.Add(BEZEICHNUNGColumn)
                Me.Columns.Add(AFAKTORColumn)
                Me.Columns.Add(PROZEWANTEILColumn)
                Me.Columns.Add(NFAKTORColumn)
                Me.Columns.Add(USAGEColumn)
                Me.Columns.Add(DEFAULTAMOUNTColumn)
            End Sub

            ''' <summary>
            ''' Each detail table is constructed with this table as its parent. Afterwards they are
            ''' found only by name, through Me.Column and GetSafeChildTableProperties, so
            ''' constructing them with Me is what makes them reachable from this table.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()

                ' EWSTAFFELTable's public constructor takes a K174Table as its parent, so this
                ' detail table can only be created under this table type.
                Dim ewstaffelTable As New EWSTAFFELTable(Me)

                Dim userdatzuidberTable As New K174View.USERDATZUIDBERTable(Me)
                Dim userdataenidberTable As New K174View.USERDATAENIDBERTable(Me)

            End Sub

#End Region ' Spalten

#Region "Add-on-Code"

            ''' <summary>
            ''' Wraps this table in a new K174View through the K174View(K174Table) constructor, so
            ''' every view created here works on this same table instance.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As Data.ModelRelation, ByVal parentRow As Data.ModelRowBase) As Data.ModelView
                Return (New K174View(Me))
            End Function


            ''' <summary>
            ''' Seeds a freshly constructed row's primary key with initialPrimaryKeyValue from the
            ''' base table. The detail tables instead seed theirs with the row's own RowIdentifier.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As Data.ModelRow) As Data.ModelRow

                result.Item(Me.PrimaryKeyColumn) = initialPrimaryKeyValue
                Return (result)

            End Function

            ''' <summary>
            ''' Creates a typed K174Row bound to this table and seeds its key through InitRow. The
            ''' row is only constructed here; adding it to the table is a separate AddRow call, as
            ''' the detail accessors in K174Row show.
            ''' </summary>
            Public Overrides Function NewRow() As Data.ModelRowBase
                Return (Me.InitRow(New K174Row(Me)))
            End Function

            ''' <summary>
            ''' Typ der verwendeten Zeilen in dieser Tabelle
            ''' zur Früherkennung von Laufzeitfehlern in Language Extensions
            ''' überladen
            ''' </summary>
            ''' <returns></returns>
            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return (GetType(K174Row))
                End Get
            End Property

            ''' <summary>
            ''' Tabellentyp muss überladen werden
            ''' </summary>
            ''' <returns></returns>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    ' The main table reports tkUndefined, while all three detail tables report
                    ' tkDetail.
                    Return (enumTableKind.tkUndefined)
                End Get
            End Property

#End Region ' Add-on-Code

#Region "Row"

            ''' <summary>
            ''' Typed row of K174Table. Besides the seven column properties, it carries three
            ''' get-or-create accessors for the detail tables and string properties built on top of
            ''' them.
            ''' </summary>
            Public Class K174Row
                Inherits Data.ModelRow

                ''' <summary>
                ''' Taking a K174Table here matches the CType(_container, K174Table) casts made in
                ''' every property below.
                ''' </summary>
                Public Sub New(ByVal table As K174Table)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' typisiertes Property
                ''' </summary>
                Public Property PKEY As String
                    Get
                        ' Get(Of T) receives the ModelColumn field itself. Its type argument must
                        ' match the column's declared type, here String.
                        Return (Me.Get(Of String)(CType(_container, K174Table).PKEYColumn))
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, K174Table).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' typisiertes Property
                ''' </summary>
                Public Property BEZEICHNUNG As String
                    Get
                        Return (Me.Get(Of String)(CType(_container, K174Table).BEZEICHNUNGColumn))
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, K174Table).BEZEICHNUNGColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' typisiertes Property
                ''' </summary>
                Public Property AFAKTOR As Integer
                    Get
                        Return (Me.Get(Of Integer)(CType(_container, K174Table).AFAKTORColumn))
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(Of Integer)(CType(_container, K174Table).AFAKTORColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' typisiertes Property
                ''' </summary>
                Public Property PROZEWANTEIL As Decimal
                    Get
                        Return (Me.Get(Of Decimal)(CType(_container, K174Table).PROZEWANTEILColumn))
                    End Get
                    Set(ByVal value As Decimal)
                        Me.Set(Of Decimal)(CType(_container, K174Table).PROZEWANTEILColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' typisiertes Property
                ''' </summary>
                Public Property NFAKTOR As Integer
                    Get
                        Return (Me.Get(Of Integer)(CType(_container, K174Table).NFAKTORColumn))
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(Of Integer)(CType(_container, K174Table).NFAKTORColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' typisiertes Property
                ''' </summary>
                Public Property USAGE As Integer
                    Get
                        Return (Me.Get(Of Integer)(CType(_container, K174Table).USAGEColumn))
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(Of Integer)(CType(_container, K174Table).USAGEColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' typisiertes Property
                ''' </summary>
                Public Property DEFAULTAMOUNT As Decimal
                    Get
                        Return Me.Get(Of Decimal)(CType(_container, K174Table).DEFAULTAMOUNTColumn)
                    End Get
                    Set(ByVal value As Decimal)
                        Me.Set(Of Decimal)(CType(_container, K174Table).DEFAULTAMOUNTColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Returns the EWSTAFFEL row that belongs to this K174 row, creating one when there
                ''' is none. When several rows match, the first one the index returns is used and
                ''' the others are ignored.
                ''' </summary>
                Public ReadOnly Property EWSTAFFEL_Row As EWSTAFFELTable.EWSTAFFELRow
                    Get
                        ' The table is requested by the same name EWSTAFFELTable passes to its
                        ' base constructor. The CType fails if the table returned is not an
                        ' EWSTAFFELTable.
                        Dim table As EWSTAFFELTable = CType(Me.GetSafeChildTableProperties("EWSTAFFEL"), EWSTAFFELTable)

                        ' The index is taken on REFPKEY and queried with this row's PKEY. This is
                        ' the same column pair the EWSTAFFEL relation joins in the K174Table
                        ' constructor.
                        Dim rows = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(Me.PKEY)

                        ' Count is used directly as a Boolean: zero means there is no detail row
                        ' yet, and any other count means one exists.
                        If rows.Count Then
                            'Zeile zurückgegen
                            '
                            Return (CType(rows(0), EWSTAFFELTable.EWSTAFFELRow))

                        End If

                        'Zeile erzeugen und zurückgeben
                        '
                        Dim row As EWSTAFFELTable.EWSTAFFELRow = CType(table.NewRow, EWSTAFFELTable.EWSTAFFELRow)
                        ' Replaces the key that NewRow set from RowIdentifier with a fresh GUID in
                        ' "N" format, which is 32 hexadecimal digits without hyphens.
                        row.PKEY = Guid.NewGuid.ToString("N")
                        ' REFPKEY is set before AddRow, so the row enters the table already linked
                        ' to this parent. The next read of this property searches the index with
                        ' the same PKEY.
                        row.REFPKEY = Me.PKEY
                        ' Reading the property therefore changes the table. The first get on a
                        ' K174 row that has no EWSTAFFEL row appends one, even when the caller
                        ' only wanted to read a value.
                        table.AddRow(row)

                        Return (row)
                    End Get
                End Property

                ''' <summary>
                ''' String front for the EWSTAFFEL detail row. The getter returns VALUEDB, and the
                ''' setter keeps VALUEDB and VALUE equal whenever it writes.
                ''' </summary>
                Public Property EWSTAFFEL As String
                    Get
                        ' Goes through EWSTAFFEL_Row, so even a plain read creates the detail row
                        ' when it is missing.
                        Return (Me.EWSTAFFEL_Row.VALUEDB)
                    End Get
                    Set(ByVal value As String)

                        ' The With expression is evaluated once, so the comparison and both writes
                        ' act on the same row. If that row was missing, it is created here even
                        ' when nothing is written afterwards.
                        With Me.EWSTAFFEL_Row
                            ' Writes only when Compare.String reports a difference. Example: with
                            ' VALUEDB = "A", assigning "A" writes nothing and VALUE keeps whatever
                            ' it held, while assigning "B" sets both VALUEDB and VALUE to "B".
                            If (Not Common.CommonFunctions.Compare.[String](.VALUEDB, value)) Then

                                ' VALUEDB is written first and VALUE second, so after any write
                                ' through this setter the two columns hold the same string.
                                .VALUEDB = value
                                .VALUE = value

                            End If
                        End With

                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE rather than VALUEDB. The two match after every write made through
                ''' the EWSTAFFEL setter, so any difference comes from writes made elsewhere, such
                ''' as directly on EWSTAFFEL_Row.VALUE.
                ''' </summary>
                Public ReadOnly Property EWSTAFFEL_DESC As String
                    Get
                        Return (Me.EWSTAFFEL_Row.VALUE)
                    End Get
                End Property

                ''' <summary>
                ''' Same get-or-create pattern as EWSTAFFEL_Row, applied to the USERDATZUIDBER
                ''' table. It backs Author and Author_DESC.
                ''' </summary>
                Public ReadOnly Property USERDATZUIDBER_Row As USERDATZUIDBERTable.USERDATZUIDBERRow
                    Get
                        Dim table As USERDATZUIDBERTable = CType(Me.GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)

                        ' The first row the REFPKEY index returns for this PKEY is the one Author
                        ' reads and writes. Any further matching rows are not consulted.
                        Dim rows = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(Me.PKEY)

                        If rows.Count Then
                            'Zeile zurückgegen
                            '
                            Return (CType(rows(0), USERDATZUIDBERTable.USERDATZUIDBERRow))

                        End If

                        'Zeile erzeugen und zurückgeben
                        '
                        Dim row As USERDATZUIDBERTable.USERDATZUIDBERRow = CType(table.NewRow, USERDATZUIDBERTable.USERDATZUIDBERRow)
                        ' New user-data rows get a GUID key in the same "N" format as EWSTAFFEL
                        ' rows, which overwrites the RowIdentifier key set by InitRow.
                        row.PKEY = Guid.NewGuid.ToString("N")
                        row.REFPKEY = Me.PKEY
                        table.AddRow(row)

                        Return (row)
                    End Get
                End Property

                ''' <summary>
                ''' Author is stored in the VALUEDB and VALUE columns of the USERDATZUIDBER row.
                ''' This property does not touch that row's ID, IDDB or the other ID columns.
                ''' </summary>
                Public Property Author As String
                    Get
                        Return (Me.USERDATZUIDBER_Row.VALUEDB)
                    End Get
                    Set(ByVal value As String)

                        With Me.USERDATZUIDBER_Row
                            ' Same compare-then-write rule as EWSTAFFEL: an unchanged value
                            ' produces no write, but the detail row is still created by the With
                            ' expression if it was missing.
                            If (Not Common.CommonFunctions.Compare.[String](.VALUEDB, value)) Then

                                .VALUEDB = value
                                .VALUE = value

                            End If
                        End With

                    End Set
                End Property

                ''' <summary>
                ''' Reads VALUE from the same detail row; the Author setter keeps it equal to
                ''' VALUEDB.
                ''' </summary>
                Public ReadOnly Property Author_DESC As String
                    Get
                        Return (Me.USERDATZUIDBER_Row.VALUE)
                    End Get
                End Property

                ''' <summary>
                ''' Third copy of the get-or-create pattern, this time for USERDATAENIDBER. It backs
                ''' LastModifiedBy and LastModifiedBy_DESC.
                ''' </summary>
                Public ReadOnly Property USERDATAENIDBER_Row As USERDATAENIDBERTable.USERDATAENIDBERRow
                    Get
                        Dim table As USERDATAENIDBERTable = CType(Me.GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)

                        Dim rows = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(Me.PKEY)

                        ' As in the other accessors, Count acts as the condition, and a zero count
                        ' falls through to creating the row.
                        If rows.Count Then
                            'Zeile zurückgegen
                            '
                            Return (CType(rows(0), USERDATAENIDBERTable.USERDATAENIDBERRow))

                        End If

                        'Zeile erzeugen und zurückgeben
                        '
                        Dim row As USERDATAENIDBERTable.USERDATAENIDBERRow = CType(table.NewRow, USERDATAENIDBERTable.USERDATAENIDBERRow)
                        row.PKEY = Guid.NewGuid.ToString("N")
                        row.REFPKEY = Me.PKEY
                        table.AddRow(row)

                        Return (row)
                    End Get
                End Property

                ''' <summary>
                ''' LastModifiedBy is kept in the USERDATAENIDBER row, which is separate from the
                ''' USERDATZUIDBER row that holds Author, so the two values never share storage.
                ''' </summary>
                Public Property LastModifiedBy As String
                    Get
                        Return (Me.USERDATAENIDBER_Row.VALUEDB)
                    End Get
                    Set(ByVal value As String)

                        With Me.USERDATAENIDBER_Row
                            ' The With block evaluates USERDATAENIDBER_Row once, so the comparison
                            ' and both writes act on the same detail row.
                            If (Not Common.CommonFunctions.Compare.[String](.VALUEDB, value)) Then

                                .VALUEDB = value
                                .VALUE = value

                            End If
                        End With

                    End Set
                End Property

                ''' <summary>
                ''' Mirrors Author_DESC for the USERDATAENIDBER row: returns VALUE, which the
                ''' LastModifiedBy setter keeps equal to VALUEDB.
                ''' </summary>
                Public ReadOnly Property LastModifiedBy_DESC As String
                    Get
                        Return (Me.USERDATAENIDBER_Row.VALUE)
                    End Get
                End Property

            End Class

#End Region ' Row

        End Class

        ''' <summary>
        ''' Detail table whose rows point at K174 rows through REFPKEY. K174View maps five of its
        ''' eight columns into the view.
        ''' </summary>
        Public Class EWSTAFFELTable
            Inherits Data.Specialized.ModelTable

#Region "Spalten"

            ''' <summary>
            ''' As in K174Table, these ReadOnly fields are assigned in both constructors, and
            ''' AddColumns registers them in the order they are declared here.
            ''' </summary>
            Public ReadOnly PKEYColumn As Data.Generic.ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDXColumn As Data.Generic.ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As Data.Generic.ModelColumn(Of String)

#End Region ' Spalten

#Region "Subclasses"
            ''' <summary>
            ''' Only to be used for Cloning
            ''' </summary>
            Protected Sub New()
                ' Clone-only constructor: it passes the table name but no parent table.
                MyBase.New("EWSTAFFEL")

                Me.PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                Me.REFPKEYColumn = New Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
                Me.IDXColumn = New Data.Generic.ModelColumn(Of Integer)("IDX", 0)
                Me.VALUEColumn = New Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
                Me.VALUEFICColumn = New Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
                Me.VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
                Me.VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                Me.VALUEDBColumn = New Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

                ' Same ordering rule as in K174Table: every field must be assigned before
                ' AddColumns runs.
                AddColumns()

                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Called from K174Table.CreateChildTables with the K174 table as its parent. This
            ''' table creates no relation itself; the K174 constructor adds the K174_EWSTAFFEL
            ''' relation after this returns.
            ''' </summary>
            Public Sub New(ByVal parentTable As K174Table)

                ' The name "EWSTAFFEL" must match the strings used in K174Table's relation lookup,
                ' in K174Row's GetSafeChildTableProperties call and in K174View.CreateColumns.
                MyBase.New("EWSTAFFEL", parentTable)


                Me.PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                Me.REFPKEYColumn = New Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
                Me.IDXColumn = New Data.Generic.ModelColumn(Of Integer)("IDX", 0)
                Me.VALUEColumn = New Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
                Me.VALUEFICColumn = New Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
                Me.VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
                Me.VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                Me.VALUEDBColumn = New Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

                AddColumns()

                Me.InitClass()

            End Sub

            ''' <summary>
            ''' The instance handed to InitClone is built through the protected constructor, without
            ''' a parent table.
            ''' </summary>
            Public Overrides Function Clone() As Data.ModelTable
                Return InitClone(New EWSTAFFELTable)
            End Function

#End Region

#Region "Spalten"

            ''' <summary>
            ''' Registers the eight columns in declaration order. PKEY comes first and REFPKEY
            ''' second, as in every detail table here.
            ''' </summary>
            Protected Sub AddColumns()
                Me.Columns.Add(PKEYColumn)
                Me.Columns.Add(REFPKEYColumn)
                Me.Columns.Add(IDXColumn)
                Me.Columns.Add(VALUEColumn)
                Me.Columns.Add(VALUEFICColumn)
                Me.Columns.Add(VALUEQMODEColumn)
                Me.Columns.Add(VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(VALUEDBColumn)
            End Sub

#End Region ' Spalten

#Region "Add-on-code"


            ''' <summary>
            ''' Detail rows are seeded with their own RowIdentifier as key. EWSTAFFEL_Row overwrites
            ''' it with a GUID for the rows it creates, so rows made by calling NewRow elsewhere
            ''' keep it unless the caller sets PKEY.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As Data.ModelRow) As Data.ModelRow

                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return (result)

            End Function

            ''' <summary>
            ''' Builds the typed EWSTAFFELRow and seeds its key. The caller must still add it with
            ''' AddRow, as EWSTAFFEL_Row does.
            ''' </summary>
            Public Overrides Function NewRow() As Data.ModelRowBase
                Return (Me.InitRow(New EWSTAFFELRow(Me)))
            End Function

            ''' <summary>
            ''' Typ der verwendeten Zeilen in dieser Tabelle
            ''' zur Früherkennung von Laufzeitfehlern in Language Extensions
            ''' überladen
            ''' </summary>
            ''' <returns></returns>
            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return (GetType(EWSTAFFELRow))
                End Get
            End Property

            ''' <summary>
            ''' Tabellentyp muss überladen werden
            ''' </summary>
            ''' <returns></returns>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    ' Reported as tkDetail, like the two user-data tables and unlike tkUndefined
                    ' on K174Table.
                    Return (enumTableKind.tkDetail)
                End Get
            End Property


#End Region ' Add-on-code

#Region "Row"

            ''' <summary>
            ''' Typed row of EWSTAFFELTable. Each property casts _container to EWSTAFFELTable, which
            ''' matches the type its only constructor accepts.
            ''' </summary>
            Public Class EWSTAFFELRow
                Inherits Data.ModelRow

                Public Sub New(ByVal table As EWSTAFFELTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' typisiertes Property
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return Me.Get(Of String)(CType(_container, EWSTAFFELTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, EWSTAFFELTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' typisiertes Property
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return Me.Get(Of String)(CType(_container, EWSTAFFELTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, EWSTAFFELTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' typisiertes Property
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(_container, EWSTAFFELTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(Of Integer)(CType(_container, EWSTAFFELTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' typisiertes Property
                ''' </summary>
                Public Property VALUE As String
                    Get
                        ' VALUE is the column returned by K174Row.EWSTAFFEL_DESC and written by
                        ' the EWSTAFFEL setter.
                        Return Me.Get(Of String)(CType(_container, EWSTAFFELTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, EWSTAFFELTable).VALUEColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' typisiertes Property
                ''' </summary>
                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(Of String)(CType(_container, EWSTAFFELTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, EWSTAFFELTable).VALUEFICColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' typisiertes Property
                ''' </summary>
                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(Of String)(CType(_container, EWSTAFFELTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, EWSTAFFELTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(CType(_container, EWSTAFFELTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, EWSTAFFELTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB is the column K174Row.EWSTAFFEL returns and compares against before
                ''' writing.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return Me.Get(Of String)(CType(_container, EWSTAFFELTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, EWSTAFFELTable).VALUEDBColumn, value)
                    End Set
                End Property


            End Class

#End Region ' Partial Class Row

        End Class

        ''' <summary>
        ''' Detail table behind K174Row.Author. It has the EWSTAFFEL columns plus a parallel ID
        ''' group (ID, IDFIC, IDQMODE, IDINFOCONDPARAM, IDDB), thirteen columns in all.
        ''' K174View.CreateColumns maps none of them.
        ''' </summary>
        Public Class USERDATZUIDBERTable
            Inherits Data.Specialized.ModelTable

#Region "Spalten"

            ''' <summary>
            ''' Thirteen ReadOnly column fields, all assigned in both constructors and registered by
            ''' AddColumns in this order.
            ''' </summary>
            Public ReadOnly PKEYColumn As Data.Generic.ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDXColumn As Data.Generic.ModelColumn(Of Integer)
            Public ReadOnly IDColumn As Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDFICColumn As Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDQMODEColumn As Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDDBColumn As Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEColumn As Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As Data.Generic.ModelColumn(Of String)

#End Region ' Spalten

#Region "Subclasses"
            ''' <summary>
            ''' Only to be used for Cloning
            ''' </summary>
            Protected Sub New()
                ' Clone-only constructor: it passes the table name and no parent.
                MyBase.New("USERDATZUIDBER")

                Me.PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                Me.REFPKEYColumn = New Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
                Me.IDXColumn = New Data.Generic.ModelColumn(Of Integer)("IDX", 0)
                Me.IDColumn = New Data.Generic.ModelColumn(Of String)("ID", Nothing)
                Me.IDFICColumn = New Data.Generic.ModelColumn(Of String)("IDFIC", Nothing)
                Me.IDQMODEColumn = New Data.Generic.ModelColumn(Of String)("IDQMODE", Nothing)
                Me.IDINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
                Me.IDDBColumn = New Data.Generic.ModelColumn(Of String)("IDDB", Nothing)
                Me.VALUEColumn = New Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
                Me.VALUEFICColumn = New Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
                Me.VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
                Me.VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                Me.VALUEDBColumn = New Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

                AddColumns()

                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Called from K174Table.CreateChildTables. The K174_USERDATZUIDBER relation is added
            ''' by the K174 constructor after this returns.
            ''' </summary>
            Public Sub New(ByVal parentTable As K174Table)

                ' "USERDATZUIDBER" must match the name used in the K174 relation and in
                ' K174Row.USERDATZUIDBER_Row's table lookup.
                MyBase.New("USERDATZUIDBER", parentTable)

                Me.PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                Me.REFPKEYColumn = New Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
                Me.IDXColumn = New Data.Generic.ModelColumn(Of Integer)("IDX", 0)
                Me.IDColumn = New Data.Generic.ModelColumn(Of String)("ID", Nothing)
                Me.IDFICColumn = New Data.Generic.ModelColumn(Of String)("IDFIC", Nothing)
                Me.IDQMODEColumn = New Data.Generic.ModelColumn(Of String)("IDQMODE", Nothing)
                Me.IDINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
                Me.IDDBColumn = New Data.Generic.ModelColumn(Of String)("IDDB", Nothing)
                Me.VALUEColumn = New Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
                Me.VALUEFICColumn = New Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
                Me.VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
                Me.VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                Me.VALUEDBColumn = New Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

                AddColumns()

                Me.InitClass()

            End Sub

            ''' <summary>
            ''' The instance handed to InitClone comes from the protected constructor and has no
            ''' parent table.
            ''' </summary>
            Public Overrides Function Clone() As Data.ModelTable
                Return InitClone(New USERDATZUIDBERTable)
            End Function

#End Region

#Region "Spalten"

            ''' <summary>
            ''' Registers all thirteen columns, with the ID group placed before the VALUE group.
            ''' </summary>
            Protected Sub AddColumns()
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
            End Sub

#End Region ' Spalten

#Region "Add-on-code"

            ''' <summary>
            ''' Same RowIdentifier seeding as EWSTAFFELTable. USERDATZUIDBER_Row replaces the key
            ''' with a GUID for the rows it creates.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As Data.ModelRow) As Data.ModelRow

                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return (result)

            End Function

            ''' <summary>
            ''' Only constructs the typed row and seeds its key; attaching it to the table is left
            ''' to AddRow.
            ''' </summary>
            Public Overrides Function NewRow() As Data.ModelRowBase
                Return (Me.InitRow(New USERDATZUIDBERRow(Me)))
            End Function

            ''' <summary>
            ''' Typ der verwendeten Zeilen in dieser Tabelle
            ''' zur Früherkennung von Laufzeitfehlern in Language Extensions
            ''' überladen
            ''' </summary>
            ''' <returns></returns>
            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return (GetType(USERDATZUIDBERRow))
                End Get
            End Property

            ''' <summary>
            ''' Tabellentyp muss überladen werden
            ''' </summary>
            ''' <returns></returns>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    ' Reported as tkDetail, the same as the other two detail tables.
                    Return (enumTableKind.tkDetail)
                End Get
            End Property

#End Region ' Add-on-code

#Region "Row"

            ''' <summary>
            ''' Typed row of USERDATZUIDBERTable. Its constructor accepts only that table type,
            ''' matching the CType casts in every property.
            ''' </summary>
            Public Class USERDATZUIDBERRow
                Inherits Data.ModelRow

                Public Sub New(ByVal table As USERDATZUIDBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(_container, USERDATZUIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(Of Integer)(CType(_container, USERDATZUIDBERTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' K174Row's Author property uses only VALUE and VALUEDB, so the ID group is read
                ''' and written only through these properties.
                ''' </summary>
                Public Property ID As String
                    Get
                        Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).IDColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).IDColumn, value)
                    End Set
                End Property

                Public Property IDFIC As String
                    Get
                        Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).IDFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).IDFICColumn, value)
                    End Set
                End Property

                Public Property IDQMODE As String
                    Get
                        Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).IDQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property IDDB As String
                    Get
                        Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).IDDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).IDDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Returned by K174Row.Author_DESC and written by the Author setter.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Read and compared by K174Row.Author before any write.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

#End Region ' Row

        End Class

        ''' <summary>
        ''' Detail table behind K174Row.LastModifiedBy. It has the same thirteen columns as
        ''' USERDATZUIDBERTable under a different table name.
        ''' </summary>
        Public Class USERDATAENIDBERTable
            Inherits Data.Specialized.ModelTable

#Region "Spalten"

            ''' <summary>
            ''' Same thirteen fields and the same assignment rule as USERDATZUIDBERTable.
            ''' </summary>
            Public ReadOnly PKEYColumn As Data.Generic.ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDXColumn As Data.Generic.ModelColumn(Of Integer)
            Public ReadOnly IDColumn As Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDFICColumn As Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDQMODEColumn As Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDDBColumn As Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEColumn As Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As Data.Generic.ModelColumn(Of String)

#End Region ' Spalten

#Region "Subclasses"
            ''' <summary>
            ''' Only to be used for Cloning
            ''' </summary>
            Protected Sub New()
                ' Clone-only constructor: it passes the table name and no parent.
                MyBase.New("USERDATAENIDBER")

                Me.PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                Me.REFPKEYColumn = New Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
                Me.IDXColumn = New Data.Generic.ModelColumn(Of Integer)("IDX", 0)
                Me.IDColumn = New Data.Generic.ModelColumn(Of String)("ID", Nothing)
                Me.IDFICColumn = New Data.Generic.ModelColumn(Of String)("IDFIC", Nothing)
                Me.IDQMODEColumn = New Data.Generic.ModelColumn(Of String)("IDQMODE", Nothing)
                Me.IDINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
                Me.IDDBColumn = New Data.Generic.ModelColumn(Of String)("IDDB", Nothing)
                Me.VALUEColumn = New Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
                Me.VALUEFICColumn = New Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
                Me.VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
                Me.VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                Me.VALUEDBColumn = New Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

                AddColumns()

                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Created by K174Table.CreateChildTables. The K174_USERDATAENIDBER relation is added
            ''' by the K174 constructor afterwards.
            ''' </summary>
            Public Sub New(ByVal parentTable As K174Table)

                MyBase.New("USERDATAENIDBER", parentTable)

                Me.PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                Me.REFPKEYColumn = New Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
                Me.IDXColumn = New Data.Generic.ModelColumn(Of Integer)("IDX", 0)
                Me.IDColumn = New Data.Generic.ModelColumn(Of String)("ID", Nothing)
                Me.IDFICColumn = New Data.Generic.ModelColumn(Of String)("IDFIC", Nothing)
                Me.IDQMODEColumn = New Data.Generic.ModelColumn(Of String)("IDQMODE", Nothing)
                Me.IDINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
                Me.IDDBColumn = New Data.Generic.ModelColumn(Of String)("IDDB", Nothing)
                Me.VALUEColumn = New Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
                Me.VALUEFICColumn = New Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
                Me.VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
                Me.VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                Me.VALUEDBColumn = New Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

                AddColumns()

                Me.InitClass()

            End Sub

            ''' <summary>
            ''' The instance handed to InitClone comes from the protected constructor, with no
            ''' parent table.
            ''' </summary>
            Public Overrides Function Clone() As Data.ModelTable
                Return InitClone(New USERDATAENIDBERTable)
            End Function

#End Region

#Region "Spalten"

            ''' <summary>
            ''' Registers all thirteen columns in the same order as USERDATZUIDBERTable.
            ''' </summary>
            Protected Sub AddColumns()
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
            End Sub

#End Region ' Spalten

#Region "Add-on-code"

            ''' <summary>
            ''' Seeds the key with RowIdentifier. USERDATAENIDBER_Row overwrites it with a GUID for
            ''' the rows it creates.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As Data.ModelRow) As Data.ModelRow

                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return (result)

            End Function

            ''' <summary>
            ''' Constructs and seeds a typed row without adding it to the table.
            ''' </summary>
            Public Overrides Function NewRow() As Data.ModelRowBase
                Return (Me.InitRow(New USERDATAENIDBERRow(Me)))
            End Function

            ''' <summary>
            ''' Typ der verwendeten Zeilen in dieser Tabelle
            ''' zur Früherkennung von Laufzeitfehlern in Language Extensions
            ''' überladen
            ''' </summary>
            ''' <returns></returns>
            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return (GetType(USERDATAENIDBERRow))
                End Get
            End Property

            ''' <summary>
            ''' Tabellentyp muss überladen werden
            ''' </summary>
            ''' <returns></returns>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    ' Reported as tkDetail, like the other detail tables.
                    Return (enumTableKind.tkDetail)
                End Get
            End Property

#End Region ' Add-on-code

#Region "Row"

            ''' <summary>
            ''' Typed row of USERDATAENIDBERTable. Its constructor type matches the CType casts in
            ''' every property.
            ''' </summary>
            Public Class USERDATAENIDBERRow
                Inherits Data.ModelRow

                Public Sub New(ByVal table As USERDATAENIDBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return Me.Get(Of String)(CType(_container, USERDATAENIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, USERDATAENIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return Me.Get(Of String)(CType(_container, USERDATAENIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(_container, USERDATAENIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(Of Integer)(CType(_container, USERDATAENIDBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property ID As String
                    Get
                        Return Me.Get(Of String)(CType(_container, USERDATAENIDBERTable).IDColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, USERDATAENIDBERTable).IDColumn, value)
                    End Set
                End Property

                Public Property IDFIC As String
                    Get
                        Return Me.Get(Of String)(CType(_container, USERDATAENIDBERTable).IDFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, USERDATAENIDBERTable).IDFICColumn, value)
                    End Set
                End Property

                Public Property IDQMODE As String
                    Get
                        Return Me.Get(Of String)(CType(_container, USERDATAENIDBERTable).IDQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property IDDB As String
                    Get
                        Return Me.Get(Of String)(CType(_container, USERDATAENIDBERTable).IDDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, USERDATAENIDBERTable).IDDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Returned by K174Row.LastModifiedBy_DESC and written by the LastModifiedBy
                ''' setter.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return Me.Get(Of String)(CType(_container, USERDATAENIDBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, USERDATAENIDBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(Of String)(CType(_container, USERDATAENIDBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(Of String)(CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Read and compared by K174Row.LastModifiedBy before any write.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return Me.Get(Of String)(CType(_container, USERDATAENIDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

#End Region ' Row

        End Class

    End Class

End Namespace
