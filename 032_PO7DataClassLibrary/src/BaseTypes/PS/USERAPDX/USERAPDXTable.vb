' Defines the in-memory tables behind a USERAPDX record: the main USERAPDX table and four child
' tables that point back to it through REFPKEY. Building USERAPDXTable for a document adds its six
' columns, creates the child tables with itself as parent and then relates its PKEY to each
' child's REFPKEY, in that order, because the relations look the child columns up by name. The
' main row type exposes its own columns plus get-or-create accessors. Each accessor finds the
' child rows whose REFPKEY equals the row's PKEY and, when none is there, adds a new row with a
' fresh GUID key. USERDATZUIDBER, USERDATAENIDBER and DASB are read as a single row per main row,
' while APDFBER rows are read as an indexed list.
Imports PatConstants
Imports ObroFen
Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.PS.USERAPDX
Partial Public Class USERAPDXView
   
#Region "Tables"

    ''' <summary>
    ''' Main table (TableKind Main) whose rows own the child rows. Its column fields are ReadOnly,
    ''' so they can only be assigned inside the constructors.
    ''' </summary>
    Public Class USERAPDXTable
        Inherits ObroFen.Data.Specialized.ModelTable

#Region "Columns"
        ''' <summary>
        ''' PKEY is flagged IsPKey and is the value child rows copy into REFPKEY. The other five
        ''' columns hold the record's own data.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly USERIDColumn As ModelColumn(Of String)
        Public ReadOnly CONTEXTColumn As ModelColumn(Of String)
        Public ReadOnly BEZEICHNUNGColumn As ModelColumn(Of String)
        Public ReadOnly COPYMODEColumn As ModelColumn(Of Integer)
        Public ReadOnly DOMAINRESTRICTIONColumn As ModelColumn(Of Integer)
#End Region

#Region "Constructors"
        ''' <summary>
        ''' Parameterless form used by Clone. It sets up the same six columns but creates no child
        ''' tables and no relations.
        ''' </summary>
        Protected Sub New()
            MyBase.New("USERAPDX")
            ' The column fields must be assigned before AddColumns, which adds whatever the fields
            ' hold at that moment. COPYMODE and DOMAINRESTRICTION get 0 as their default argument.
            PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            USERIDColumn = New ModelColumn(Of String)("USERID")
            CONTEXTColumn = New ModelColumn(Of String)("CONTEXT")
            BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG")
            COPYMODEColumn = New ModelColumn(Of Integer)("COPYMODE", 0)
            DOMAINRESTRICTIONColumn = New ModelColumn(Of Integer)("DOMAINRESTRICTION", 0)
            AddColumns()
            InitClass()
        End Sub
        ''' <summary>
        ''' Document-bound constructor. It builds the columns, then the child tables, then the
        ''' relations, then calls InitClass. The relations refer to child tables by name, so
        ''' CreateChildTables must run before them.
        ''' </summary>
        Public Sub New(ByVal document As USERAPDXDocument)
            MyBase.New("USERAPDX", document)
            PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            USERIDColumn = New ModelColumn(Of String)("USERID")
            CONTEXTColumn = New ModelColumn(Of String)("CONTEXT")
            BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG")
            COPYMODEColumn = New ModelColumn(Of Integer)("COPYMODE", 0)
            DOMAINRESTRICTIONColumn = New ModelColumn(Of Integer)("DOMAINRESTRICTION", 0)
            AddColumns()
            CreateChildTables()

            ' Each relation is named USERAPDX_<child> and links this table's PKEY to the REFPKEY
            ' column of one child table. The row accessors below rely on the same PKEY-to-REFPKEY
            ' match when they search a child index. The meaning of the final True argument is set
            ' by CreateRelation.
            CreateRelation("USERAPDX_USERDATZUIDBER", Columns.Column("PKEY"), Column("USERDATZUIDBER", "REFPKEY"), True)
            CreateRelation("USERAPDX_USERDATAENIDBER", Columns.Column("PKEY"), Column("USERDATAENIDBER", "REFPKEY"), True)
            CreateRelation("USERAPDX_APDFBER", Columns.Column("PKEY"), Column("APDFBER", "REFPKEY"), True)
            CreateRelation("USERAPDX_DASB", Columns.Column("PKEY"), Column("DASB", "REFPKEY"), True)
            InitClass()

        End Sub


        ''' <summary>
        ''' The new instance passed to InitClone comes from the parameterless constructor, so it is
        ''' itself built without CreateChildTables or CreateRelation.
        ''' </summary>
        Public Overrides Function Clone() As Data.ModelTable
            Return InitClone(New USERAPDXTable)
        End Function
        ''' <summary>
        ''' Registers the six column fields in the table's Columns collection. It must follow their
        ''' assignment in each constructor.
        ''' </summary>
        Protected Sub AddColumns()
            Columns.Add(PKEYColumn)
            Columns.Add(USERIDColumn)
            Columns.Add(CONTEXTColumn)
            Columns.Add(BEZEICHNUNGColumn)
            Columns.Add(COPYMODEColumn)
            Columns.Add(DOMAINRESTRICTIONColumn)
        End Sub
        ''' <summary>
        ''' Creates the four child tables with Me as parent and keeps no reference to them. Later
        ''' code finds them only by name, through Column(...) in the constructor and
        ''' GetSafeChildTableProperties in the row accessors. An override must still supply tables
        ''' named USERDATZUIDBER, USERDATAENIDBER, APDFBER and DASB, each with a REFPKEY column, or
        ''' the relations and accessors have nothing to find.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()
            Dim fDummyUSERDATZUIDBERTable As New USERAPDXView.USERDATZUIDBERTable(Me)
            Dim fDummyUSERDATAENIDBERTable As New USERAPDXView.USERDATAENIDBERTable(Me)
            ' APDFBER's table type comes from APDFBERView, while the other three child tables are
            ' declared in this file.
            Dim fDummyAPDFBERTable As New APDFBERView.APDFBERTable(Me)
            Dim fDummyDASBTable As New DASBTable(Me)
        End Sub

#End Region

#Region "Misc"

        ''' <summary>
        ''' Returns a view over this table each time; parentRelation and parentRow are not used.
        ''' </summary>
        Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As Data.ModelRowBase) As Data.ModelView
            Return New USERAPDXView(Me)
        End Function


#End Region

#Region "Rows/Views"
        ''' <summary>
        ''' New main rows get initialPrimaryKeyValue as their primary key. The child tables in this
        ''' file use the row's RowIdentifier instead.
        ''' </summary>
        Protected Overrides Function InitRow(result As Data.ModelRow) As Data.ModelRow
            result.Item(PrimaryKeyColumn) = initialPrimaryKeyValue
            Return result
        End Function
        ''' <summary>
        ''' NewRow only builds and initialises the row. Adding it to the table is a separate step,
        ''' which the child accessors below perform with AddRow.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New USERAPDXRow(Me))
        End Function
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(USERAPDXRow)
            End Get
        End Property


        ''' <summary>
        ''' Main marks this as the owning table; the three child tables declared in this file report
        ''' Lookup.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.Main
            End Get
        End Property

        ''' <summary>
        ''' Typed row of the main table. It has plain column properties plus accessors into the four
        ''' child tables, all matched on this row's PKEY.
        ''' </summary>
        Public Class USERAPDXRow
            Inherits Data.ModelRow

#Region "Constructors"
            Public Sub New(ByVal table As USERAPDXTable)
                MyBase.New(table)
            End Sub
#End Region

#Region "Properties"
            ''' <summary>
            ''' Each property casts _container to USERAPDXTable to reach its column field, so the
            ''' row must belong to a USERAPDXTable.
            ''' </summary>
            Public Property PKEY As String
                Get
                    Return [Get](CType(_container, USERAPDXTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, USERAPDXTable).PKEYColumn, value)
                End Set
            End Property
            Public Property USERID As String
                Get
                    Return [Get](CType(_container, USERAPDXTable).USERIDColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, USERAPDXTable).USERIDColumn, value)
                End Set
            End Property
            Public Property CONTEXT As String
                Get
                    Return [Get](CType(_container, USERAPDXTable).CONTEXTColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, USERAPDXTable).CONTEXTColumn, value)
                End Set
            End Property
            Public Property BEZEICHNUNG As String
                Get
                    Return [Get](CType(_container, USERAPDXTable).BEZEICHNUNGColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, USERAPDXTable).BEZEICHNUNGColumn, value)
                End Set
            End Property
            Public Property COPYMODE As Integer
                Get
                    Return [Get](CType(_container, USERAPDXTable).COPYMODEColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](CType(_container, USERAPDXTable).COPYMODEColumn, value)
                End Set
            End Property
            Public Property DOMAINRESTRICTION As Integer
                Get
                    Return [Get](CType(_container, USERAPDXTable).DOMAINRESTRICTIONColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](CType(_container, USERAPDXTable).DOMAINRESTRICTIONColumn, value)
                End Set
            End Property

#End Region

#Region "USERDATZUIDBER"
            ''' <summary>
            ''' Get-or-create. It reads the REFPKEY index of the USERDATZUIDBER table with this
            ''' row's PKEY and returns the first match. Because of this, merely reading the property
            ''' adds a child row when none exists, so even a read of Author or Author_DESC can
            ''' change the table.
            ''' </summary>
            Public ReadOnly Property USERDATZUIDBER_Row As USERDATZUIDBERTable.USERDATZUIDBERRow
                Get
                    Dim fUSERDATZUIDBERTable As USERDATZUIDBERTable = CType(GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)
                    ' Rows(PKEY) yields every child row whose REFPKEY equals PKEY. Only the first
                    ' is used here; any further matches are ignored.
                    Dim indexRows As Data.Collections.ModelRowCollection = fUSERDATZUIDBERTable.IndexContainer.GetIndex(fUSERDATZUIDBERTable.REFPKEYColumn).Rows(PKEY)
                    If indexRows.Count <> 0 Then
                        Return CType(indexRows(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
                    End If
                    Dim createdRow As USERDATZUIDBERTable.USERDATZUIDBERRow = CType(fUSERDATZUIDBERTable.NewRow, USERDATZUIDBERTable.USERDATZUIDBERRow)
                    ' The new child gets its own key, a GUID in "N" format (32 hex digits, no
                    ' hyphens), which replaces the RowIdentifier that InitRow set. It points back
                    ' through REFPKEY to the PKEY value this row holds at this moment.
                    createdRow.PKEY = Guid.NewGuid.ToString("N")
                    createdRow.REFPKEY = PKEY
                    ' Adding the row is what lets a later lookup return it instead of creating a
                    ' second one.
                    fUSERDATZUIDBERTable.AddRow(createdRow)
                    Return createdRow
                End Get
            End Property
            ''' <summary>
            ''' Stores the value in VALUEDB of the USERDATZUIDBER child row. Reading it creates that
            ''' row if it is missing.
            ''' </summary>
            Public Property Author As String
                Get
                    Return USERDATZUIDBER_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    Dim refRow As USERDATZUIDBERTable.USERDATZUIDBERRow = USERDATZUIDBER_Row
                    ' Writes only when CommonFunctions.Compare.String reports a difference, so
                    ' assigning the current value leaves both columns untouched. When it does
                    ' write, VALUE receives the same string as VALUEDB, so Author_DESC then
                    ' returns what was just set.
                    If Not CommonFunctions.Compare.String(refRow.VALUEDB, value) Then
                        refRow.VALUEDB = value
                        refRow.VALUE = value
                    End If
                End Set
            End Property
            ''' <summary>
            ''' Returns VALUE, which equals Author after a change made through Author but can differ
            ''' if VALUE is written directly on the child row.
            ''' </summary>
            Public ReadOnly Property Author_DESC As String
                Get
                    Return USERDATZUIDBER_Row.VALUE
                End Get
            End Property
#End Region

#Region "USERDATAENIDBER"
            ''' <summary>
            ''' Same get-or-create pattern as USERDATZUIDBER_Row, applied to the USERDATAENIDBER
            ''' table. It returns the first row matching PKEY, or adds a new row with a GUID key and
            ''' returns that.
            ''' </summary>
            Public ReadOnly Property USERDATAENIDBER_Row As USERDATAENIDBERTable.USERDATAENIDBERRow
                Get
                    Dim fUSERDATAENIDBERTable As USERDATAENIDBERTable = CType(GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)
                    Dim indexRows As Data.Collections.ModelRowCollection = fUSERDATAENIDBERTable.IndexContainer.GetIndex(fUSERDATAENIDBERTable.REFPKEYColumn).Rows(PKEY)
                    If indexRows.Count <> 0 Then
                        Return CType(indexRows(0), USERDATAENIDBERTable.USERDATAENIDBERRow)
                    End If
                    Dim createdRow As USERDATAENIDBERTable.USERDATAENIDBERRow = CType(fUSERDATAENIDBERTable.NewRow, USERDATAENIDBERTable.USERDATAENIDBERRow)
                    createdRow.PKEY = Guid.NewGuid.ToString("N")
                    createdRow.REFPKEY = PKEY
                    fUSERDATAENIDBERTable.AddRow(createdRow)
                    Return createdRow
                End Get
            End Property
            ''' <summary>
            ''' Mirror of Author over the USERDATAENIDBER row. VALUEDB and VALUE are both set, and
            ''' only when the new value differs.
            ''' </summary>
            Public Property LastModifiedBy As String
                Get
                    Return USERDATAENIDBER_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    Dim refRow As USERDATAENIDBERTable.USERDATAENIDBERRow = USERDATAENIDBER_Row
                    If Not CommonFunctions.Compare.String(refRow.VALUEDB, value) Then
                        refRow.VALUEDB = value
                        refRow.VALUE = value
                    End If

                End Set
            End Property

            ''' <summary>
            ''' Reads VALUE from the USERDATAENIDBER row, creating that row first if none exists.
            ''' </summary>
            Public ReadOnly Property LastModifiedBy_DESC As String
                Get
                    Return USERDATAENIDBER_Row.VALUE
                End Get
            End Property
#End Region

#Region "APDFBER"
            ''' <summary>
            ''' Default property, so row(i) means APDFBER_Row(i). It returns the child row at
            ''' zero-based position rowIndex among the APDFBER rows whose REFPKEY equals PKEY. With
            ''' ensureRow False, a missing position gives Nothing and nothing is added.
            ''' </summary>
            Default Public ReadOnly Property APDFBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As APDFBERView.APDFBERTable.APDFBERRow
                Get
                    Dim fAPDFBERTable As APDFBERView.APDFBERTable = CType(GetSafeChildTableProperties("APDFBER"), APDFBERView.APDFBERTable)
                    Dim indexRows As Data.Collections.ModelRowCollection = fAPDFBERTable.IndexContainer.GetIndex(fAPDFBERTable.REFPKEYColumn).Rows(PKEY)

                    ' With three matching rows, rowIndex 0 to 2 return an existing row without
                    ' creating anything.
                    If indexRows.Count > rowIndex Then
                        Return CType(indexRows(rowIndex), APDFBERView.APDFBERTable.APDFBERRow)
                    End If

                    If ensureRow Then
                        Dim createdRow As APDFBERView.APDFBERTable.APDFBERRow
                        ' Fills the gap up to rowIndex, giving each new row an IDX equal to the
                        ' count before it is added. For example, two existing rows and rowIndex 4
                        ' create rows with IDX 2, 3 and 4; the loop stops once the count reaches 5
                        ' and returns the row with IDX 4. The condition rereads indexRows.Count,
                        ' so the loop ends only because AddRow makes each new row appear in that
                        ' same collection.
                        Do
                            createdRow = CType(fAPDFBERTable.NewRow(), APDFBERView.APDFBERTable.APDFBERRow)
                            createdRow.PKEY = Guid.NewGuid.ToString("N")
                            createdRow.REFPKEY = PKEY
                            ' IDX matches the row's position only for rows made here; rows that
                            ' already existed keep whatever IDX they had.
                            createdRow.IDX = indexRows.Count
                            fAPDFBERTable.AddRow(createdRow)
                        Loop While indexRows.Count <= rowIndex
                        Return createdRow
                    End If

                    Return Nothing
                End Get
            End Property
            ''' <summary>
            ''' Returns all APDFBER rows for this PKEY in the order the index gives them. Nothing is
            ''' created, so a row with no children yields an empty sequence.
            ''' </summary>
            Public ReadOnly Property APDFBER_Rows As IEnumerable(Of APDFBERView.APDFBERTable.APDFBERRow)
                Get
                    Dim fAPDFBERTable As APDFBERView.APDFBERTable = CType(GetSafeChildTableProperties("APDFBER"), APDFBERView.APDFBERTable)
                    Dim indexRows As Data.Collections.ModelRowCollection = fAPDFBERTable.IndexContainer.GetIndex(fAPDFBERTable.REFPKEYColumn).Rows(PKEY)
                    Return indexRows.AsEnumerable(Of APDFBERView.APDFBERTable.APDFBERRow)
                End Get
            End Property
            ''' <summary>
            ''' Indexed access to APDFBER VALUEDB values. Reading past the end returns Nothing
            ''' without adding rows. Writing to index 3 when only one row exists first creates rows
            ''' at positions 1 to 3. Unlike Author and DASB, the setter always writes VALUEDB alone,
            ''' with no comparison and no VALUE update.
            ''' </summary>
            Public Property APDFEl(ByVal index As Integer) As String
                Get
                    Dim refRow As APDFBERView.APDFBERTable.APDFBERRow = APDFBER_Row(index, False)
                    If refRow IsNot Nothing Then
                        Return refRow.VALUEDB
                    Else
                        Return Nothing
                    End If
                End Get
                Set(ByVal value As String)
                    APDFBER_Row(index, True).VALUEDB = value
                End Set
            End Property

#End Region

#Region "DASB"
            ''' <summary>
            ''' Get-or-create for the DASB child row, using the same lookup and creation steps as
            ''' USERDATZUIDBER_Row.
            ''' </summary>
            Public ReadOnly Property DASB_Row As DASBTable.DASBRow
                Get
                    Dim fDASBTable As DASBTable = CType(GetSafeChildTableProperties("DASB"), DASBTable)
                    Dim indexRows As Data.Collections.ModelRowCollection = fDASBTable.IndexContainer.GetIndex(fDASBTable.REFPKEYColumn).Rows(PKEY)
                    If indexRows.Count <> 0 Then
                        Return CType(indexRows(0), DASBTable.DASBRow)
                    End If
                    Dim createdRow As DASBTable.DASBRow = CType(fDASBTable.NewRow, DASBTable.DASBRow)
                    createdRow.PKEY = Guid.NewGuid.ToString("N")
                    createdRow.REFPKEY = PKEY
                    fDASBTable.AddRow(createdRow)
                    Return createdRow
                End Get
            End Property
            ''' <summary>
            ''' VALUEDB of the DASB row; the view exposes this same column as DASB_VALUEDB.
            ''' </summary>
            Public Property DASB As String
                Get
                    Return DASB_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    Dim refRow As DASBTable.DASBRow = DASB_Row
                    ' Only a changed value is written, and it goes to both VALUEDB and VALUE, so
                    ' DASB and DASB_DESC agree afterwards.
                    If Not CommonFunctions.Compare.String(refRow.VALUEDB, value) Then
                        refRow.VALUEDB = value
                        refRow.VALUE = value
                    End If
                End Set
            End Property
            ''' <summary>
            ''' Reads VALUE of the DASB row, which the view shows as DASB_VALUE.
            ''' </summary>
            Public ReadOnly Property DASB_DESC As String
                Get
                    Return DASB_Row.VALUE
                End Get
            End Property
#End Region

        End Class

#End Region

    End Class

    ''' <summary>
    ''' Child table (TableKind Lookup) whose rows point at a USERAPDX row through REFPKEY.
    ''' USERAPDXRow reads only its first matching row, through USERDATZUIDBER_Row and Author.
    ''' </summary>
    Public Class USERDATZUIDBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

#Region "Columns"
        ''' <summary>
        ''' The ID* and VALUE* groups are parallel sets of five columns each. Of these ten, only
        ''' VALUE and VALUEDB are read or written by code in this file.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        ''' <summary>
        ''' IDX defaults to 0, and the get-or-create accessor in USERAPDXRow leaves it at that
        ''' value.
        ''' </summary>
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)
        Public ReadOnly IDColumn As ModelColumn(Of String)
        Public ReadOnly IDFICColumn As ModelColumn(Of String)
        Public ReadOnly IDQMODEColumn As ModelColumn(Of String)
        Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly IDDBColumn As ModelColumn(Of String)
        Public ReadOnly VALUEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
#End Region

#Region "Constructors"
        ''' <summary>
        ''' Parameterless form for Clone, with the same thirteen columns and no parent table.
        ''' </summary>
        Protected Sub New()
            MyBase.New("USERDATZUIDBER")
            PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            IDColumn = New ModelColumn(Of String)("ID")
            IDFICColumn = New ModelColumn(Of String)("IDFIC")
            IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")
            IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")
            IDDBColumn = New ModelColumn(Of String)("IDDB")
            VALUEColumn = New ModelColumn(Of String)("VALUE")
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
            AddColumns()
            InitClass()
        End Sub
        ''' <summary>
        ''' Parent-bound form called from USERAPDXTable.CreateChildTables. It passes the parent to
        ''' the base constructor and creates no tables or relations of its own; USERAPDXTable builds
        ''' the relation after this returns.
        ''' </summary>
        Public Sub New(ByVal parentTable As USERAPDXTable)
            MyBase.New("USERDATZUIDBER", parentTable)
            PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            IDColumn = New ModelColumn(Of String)("ID")
            IDFICColumn = New ModelColumn(Of String)("IDFIC")
            IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")
            IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")
            IDDBColumn = New ModelColumn(Of String)("IDDB")
            VALUEColumn = New ModelColumn(Of String)("VALUE")
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' The instance handed to InitClone comes from the parameterless constructor.
        ''' </summary>
        Public Overrides Function Clone() As Data.ModelTable
            Return InitClone(New USERDATZUIDBERTable)
        End Function
        ''' <summary>
        ''' Must run after every column field is assigned, as both constructors do.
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
#End Region

#Region "Rows/Views"
        ''' <summary>
        ''' Uses the row's RowIdentifier as the initial primary key. USERAPDXRow overwrites it with
        ''' a GUID when it creates a child row through its accessor.
        ''' </summary>
        Protected Overrides Function InitRow(result As Data.ModelRow) As Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New USERDATZUIDBERRow(Me))
        End Function
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(USERDATZUIDBERRow)
            End Get
        End Property

        ''' <summary>
        ''' Lookup distinguishes this child table from the Main USERAPDX table.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.Lookup
            End Get
        End Property

        ''' <summary>
        ''' Typed row. Each property casts _container to USERDATZUIDBERTable to reach its column, so
        ''' the row must stay in a table of that type.
        ''' </summary>
        Public Class USERDATZUIDBERRow
            Inherits Data.ModelRow

            Public Sub New(ByVal table As USERDATZUIDBERTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    Return [Get](CType(_container, USERDATZUIDBERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, USERDATZUIDBERTable).PKEYColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' REFPKEY holds the PKEY of the owning USERAPDX row and is the column indexed by the
            ''' main row's accessor.
            ''' </summary>
            Public Property REFPKEY As String
                Get
                    Return [Get](CType(_container, USERDATZUIDBERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
                End Set
            End Property
            Public Property IDX As Integer
                Get
                    Return [Get](CType(_container, USERDATZUIDBERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](CType(_container, USERDATZUIDBERTable).IDXColumn, value)
                End Set
            End Property
            Public Property ID As String
                Get
                    Return [Get](CType(_container, USERDATZUIDBERTable).IDColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, USERDATZUIDBERTable).IDColumn, value)
                End Set
            End Property
            Public Property IDFIC As String
                Get
                    Return [Get](CType(_container, USERDATZUIDBERTable).IDFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, USERDATZUIDBERTable).IDFICColumn, value)
                End Set
            End Property
            Public Property IDQMODE As String
                Get
                    Return [Get](CType(_container, USERDATZUIDBERTable).IDQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
                End Set
            End Property
            Public Property IDINFOCONDPARAM As String
                Get
                    Return [Get](CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
                End Set
            End Property
            Public Property IDDB As String
                Get
                    Return [Get](CType(_container, USERDATZUIDBERTable).IDDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, USERDATZUIDBERTable).IDDBColumn, value)
                End Set
            End Property
            Public Property VALUE As String
                Get
                    Return [Get](CType(_container, USERDATZUIDBERTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, USERDATZUIDBERTable).VALUEColumn, value)
                End Set
            End Property
            Public Property VALUEFIC As String
                Get
                    Return [Get](CType(_container, USERDATZUIDBERTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
                End Set
            End Property
            Public Property VALUEQMODE As String
                Get
                    Return [Get](CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return [Get](CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUEDB is what Author reads and, together with VALUE, what Author writes.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return [Get](CType(_container, USERDATZUIDBERTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
                End Set
            End Property
        End Class
#End Region

    End Class

    ''' <summary>
    ''' Same layout and behaviour as USERDATZUIDBERTable, under the table name USERDATAENIDBER. Its
    ''' rows back LastModifiedBy and LastModifiedBy_DESC.
    ''' </summary>
    Public Class USERDATAENIDBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

#Region "Columns"
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)
        Public ReadOnly IDColumn As ModelColumn(Of String)
        Public ReadOnly IDFICColumn As ModelColumn(Of String)
        Public ReadOnly IDQMODEColumn As ModelColumn(Of String)
        Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly IDDBColumn As ModelColumn(Of String)
        Public ReadOnly VALUEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
#End Region

#Region "Constructors"
        ''' <summary>
        ''' Parameterless form for Clone, with the same thirteen columns and no parent.
        ''' </summary>
        Protected Sub New()
            MyBase.New("USERDATAENIDBER")
            PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            IDColumn = New ModelColumn(Of String)("ID")
            IDFICColumn = New ModelColumn(Of String)("IDFIC")
            IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")
            IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")
            IDDBColumn = New ModelColumn(Of String)("IDDB")
            VALUEColumn = New ModelColumn(Of String)("VALUE")
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
            AddColumns()
            InitClass()
        End Sub
        ''' <summary>
        ''' Created with the USERAPDX table as parent from CreateChildTables. The parent adds the
        ''' USERAPDX_USERDATAENIDBER relation afterwards.
        ''' </summary>
        Public Sub New(ByVal parentTable As USERAPDXTable)
            MyBase.New("USERDATAENIDBER", parentTable)
            PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            IDColumn = New ModelColumn(Of String)("ID")
            IDFICColumn = New ModelColumn(Of String)("IDFIC")
            IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")
            IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")
            IDDBColumn = New ModelColumn(Of String)("IDDB")
            VALUEColumn = New ModelColumn(Of String)("VALUE")
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
            AddColumns()
            InitClass()
        End Sub

        Public Overrides Function Clone() As Data.ModelTable
            Return InitClone(New USERDATAENIDBERTable)
        End Function
        ''' <summary>
        ''' Registers the column fields; both constructors call it after assigning them.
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
#End Region

#Region "Rows/Views"
        ''' <summary>
        ''' Starts the key at RowIdentifier; the main row's accessor replaces it with a GUID.
        ''' </summary>
        Protected Overrides Function InitRow(result As Data.ModelRow) As Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New USERDATAENIDBERRow(Me))
        End Function
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(USERDATAENIDBERRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.Lookup
            End Get
        End Property

        ''' <summary>
        ''' Typed row over USERDATAENIDBERTable. Only PKEY, REFPKEY, VALUE and VALUEDB are set by
        ''' code in this file.
        ''' </summary>
        Public Class USERDATAENIDBERRow
            Inherits Data.ModelRow

            Public Sub New(ByVal table As USERDATAENIDBERTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    Return [Get](CType(_container, USERDATAENIDBERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, USERDATAENIDBERTable).PKEYColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Matched against the owning row's PKEY by USERAPDXRow.USERDATAENIDBER_Row.
            ''' </summary>
            Public Property REFPKEY As String
                Get
                    Return [Get](CType(_container, USERDATAENIDBERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
                End Set
            End Property
            Public Property IDX As Integer
                Get
                    Return [Get](CType(_container, USERDATAENIDBERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](CType(_container, USERDATAENIDBERTable).IDXColumn, value)
                End Set
            End Property
            Public Property ID As String
                Get
                    Return [Get](CType(_container, USERDATAENIDBERTable).IDColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, USERDATAENIDBERTable).IDColumn, value)
                End Set
            End Property
            Public Property IDFIC As String
                Get
                    Return [Get](CType(_container, USERDATAENIDBERTable).IDFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, USERDATAENIDBERTable).IDFICColumn, value)
                End Set
            End Property
            Public Property IDQMODE As String
                Get
                    Return [Get](CType(_container, USERDATAENIDBERTable).IDQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
                End Set
            End Property
            Public Property IDINFOCONDPARAM As String
                Get
                    Return [Get](CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
                End Set
            End Property
            Public Property IDDB As String
                Get
                    Return [Get](CType(_container, USERDATAENIDBERTable).IDDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, USERDATAENIDBERTable).IDDBColumn, value)
                End Set
            End Property
            Public Property VALUE As String
                Get
                    Return [Get](CType(_container, USERDATAENIDBERTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, USERDATAENIDBERTable).VALUEColumn, value)
                End Set
            End Property
            Public Property VALUEFIC As String
                Get
                    Return [Get](CType(_container, USERDATAENIDBERTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
                End Set
            End Property
            Public Property VALUEQMODE As String
                Get
                    Return [Get](CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return [Get](CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Read by LastModifiedBy, and written together with VALUE when the value changes.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return [Get](CType(_container, USERDATAENIDBERTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
                End Set
            End Property
        End Class
#End Region

    End Class

    ''' <summary>
    ''' Child table behind the DASB properties of USERAPDXRow and the DASB_* columns of
    ''' USERAPDXView. It has the VALUE* columns of the other two child tables but no ID* columns.
    ''' </summary>
    Public Class DASBTable
        Inherits ObroFen.Data.Specialized.ModelTable

#Region "Columns"
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)
        Public ReadOnly VALUEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
#End Region

#Region "Constructors"
        ''' <summary>
        ''' Parameterless form for Clone, with the eight DASB columns and no parent.
        ''' </summary>
        Protected Sub New()
            MyBase.New("DASB")
            PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            VALUEColumn = New ModelColumn(Of String)("VALUE")
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
            AddColumns()
            InitClass()
        End Sub
        ''' <summary>
        ''' Parent-bound form used by USERAPDXTable.CreateChildTables. The view and the row accessor
        ''' later find this table under the name DASB, so the name passed here must stay in step
        ''' with those lookups.
        ''' </summary>
        Public Sub New(ByVal parentTable As USERAPDXTable)
            MyBase.New("DASB", parentTable)
            PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            VALUEColumn = New ModelColumn(Of String)("VALUE")
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
            AddColumns()
            InitClass()
        End Sub

        Public Overrides Function Clone() As Data.ModelTable
            Return InitClone(New DASBTable)
        End Function
        ''' <summary>
        ''' Registers the eight column fields after both constructors assign them.
        ''' </summary>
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
#End Region

#Region "Rows/Views"
        ''' <summary>
        ''' The initial key is RowIdentifier, which is replaced by a GUID when USERAPDXRow.DASB_Row
        ''' creates the row.
        ''' </summary>
        Protected Overrides Function InitRow(result As Data.ModelRow) As Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New DASBRow(Me))
        End Function
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(DASBRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.Lookup
            End Get
        End Property

        ''' <summary>
        ''' Typed row over DASBTable, reached from USERAPDXRow.DASB_Row.
        ''' </summary>
        Public Class DASBRow
            Inherits Data.ModelRow

            Public Sub New(ByVal table As DASBTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    Return [Get](CType(_container, DASBTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, DASBTable).PKEYColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Holds the owning USERAPDX row's PKEY; DASB_Row returns the first row whose REFPKEY
            ''' matches.
            ''' </summary>
            Public Property REFPKEY As String
                Get
                    Return [Get](CType(_container, DASBTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, DASBTable).REFPKEYColumn, value)
                End Set
            End Property
            Public Property IDX As Integer
                Get
                    Return [Get](CType(_container, DASBTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](CType(_container, DASBTable).IDXColumn, value)
                End Set
            End Property
            Public Property VALUE As String
                Get
                    Return [Get](CType(_container, DASBTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, DASBTable).VALUEColumn, value)
                End Set
            End Property
            Public Property VALUEFIC As String
                Get
                    Return [Get](CType(_container, DASBTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, DASBTable).VALUEFICColumn, value)
                End Set
            End Property
            Public Property VALUEQMODE As String
                Get
                    Return [Get](CType(_container, DASBTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, DASBTable).VALUEQMODEColumn, value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return [Get](CType(_container, DASBTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, DASBTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Written together with VALUE by USERAPDXRow.DASB when the value changes; the view
            ''' maps this column as DASB_VALUEDB.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return [Get](CType(_container, DASBTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, DASBTable).VALUEDBColumn, value)
                End Set
            End Property
        End Class
#End Region

    End Class

#End Region

End Class
End Namespace
