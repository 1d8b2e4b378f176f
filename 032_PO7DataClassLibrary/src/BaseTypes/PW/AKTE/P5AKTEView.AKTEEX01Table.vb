' Defines a nested table of P5AKTEView holding nineteen typed columns, a row class with typed
' accessors, and one of its child tables, FEGRUCAPTIONIDBERTable. The public constructor builds
' the columns, then four child tables, then relations from this table's PKEY to each child's
' REFPKEY, and that order matters because the relations look up child columns by table name. Each
' row reads and writes its columns through the owning table's column fields. Each row also exposes
' get-or-create accessors that find or add a single linked child row through an index on REFPKEY.
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Common
Imports PatConstants
Namespace BaseTypes.PW.AKTE
Partial Public Class P5AKTEView
    Inherits ObroFen.Data.Specialized.ModelView
    Partial Public Class AKTEEX01Table
        Inherits ObroFen.Data.Specialized.ModelTable

#Region "Constructor for AKTEEX01Table"
        ''' <summary>
        ''' Parameterless constructor reached only from Clone; it builds the columns but no child
        ''' tables or relations, so a cloned table has none of the four child links.
        ''' </summary>
        Protected Sub New()
            MyBase.New("AKTEEX01")
            AddColumns()
            InitClass()
        End Sub
        ''' <summary>
        ''' Order is columns, then child tables, then relations, then InitClass; swapping the
        ''' child-table and relation steps would leave the relation targets unresolved.
        ''' </summary>
        Public Sub New(ByVal parentTable As P5AKTETable)
            MyBase.New("AKTEEX01", parentTable)
            AddColumns()
            CreateChildTables()
            ' Each relation ties this table's PKEY to REFPKEY in the named child table. The child
            ' table name passed to Me.Column must match the name given in that child's
            ' constructor, for example "FEGRUCAPTIONIDBER".
            CreateRelation("AKTEEX01_AKTEEX01ST01", Me.Columns.Column("PKEY"), Me.Column("AKTEEX01ST01", "REFPKEY"), True)
            CreateRelation("AKTEEX01_USERDATZUIDBER", Me.Columns.Column("PKEY"), Me.Column("USERDATZUIDBER", "REFPKEY"), True)
            CreateRelation("AKTEEX01_USERDATAENIDBER", Me.Columns.Column("PKEY"), Me.Column("USERDATAENIDBER", "REFPKEY"), True)
            CreateRelation("AKTEEX01_FEGRUCAPTIONIDBER", Me.Columns.Column("PKEY"), Me.Column("FEGRUCAPTIONIDBER", "REFPKEY"), True)
            InitClass()
        End Sub
        ''' <summary>
        ''' Produces an empty table shell through the protected constructor, carrying over only
        ''' Expressions and ExtendedProperties; the shown code copies no rows and sets up no parent
        ''' or child tables.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Dim result As ObroFen.Data.ModelTable = New AKTEEX01Table()
            Expressions.CopyTo(result.Expressions)
            ExtendedProperties.CopyTo(result.ExtendedProperties)
            Return result
        End Function
#End Region
#Region "Column Initialization for AKTEEX01Table"
        ''' <summary>
        ''' Columns are added in a fixed order starting with PKEY. Code that reads columns by
        ''' position depends on this sequence, so new columns belong at the end.
        ''' </summary>
        Protected Sub AddColumns()
            Me.Columns.Add(PKEYColumn)
            Me.Columns.Add(APNAMEColumn)
            Me.Columns.Add(APTELColumn)
            Me.Columns.Add(APEMAILColumn)
            Me.Columns.Add(APBEMColumn)
            Me.Columns.Add(TECHNOColumn)
            Me.Columns.Add(DESCRIPTIONColumn)
            Me.Columns.Add(WEIGHTColumn)
            Me.Columns.Add(FACTORColumn)
            Me.Columns.Add(VALUEColumn)
            Me.Columns.Add(INTNRColumn)
            Me.Columns.Add(FACHGColumn)
            Me.Columns.Add(ABLGColumn)
            Me.Columns.Add(BEMColumn)
            Me.Columns.Add(LIPROColumn)
            Me.Columns.Add(INHRIGHTSColumn)
            Me.Columns.Add(VTRGINFColumn)
            Me.Columns.Add(LIZBEMColumn)
            Me.Columns.Add(FEGRUBERColumn)
        End Sub
#End Region
#Region "Child Table Initialization for AKTEEX01Table"
        ''' <summary>
        ''' Each child table is constructed with this table as its parent, and the local references
        ''' are not used after construction. The relations and the row accessors later reach these
        ''' children by name, such as "USERDATZUIDBER", so renaming a child table breaks both.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()
            Dim dummyAKTEEX01ST01Table As New AKTEEX01ST01Table(Me)
            Dim dummyUSERDATZUIDBERTable As New P5AKTEView.USERDATZUIDBERTable(Me)
            Dim dummyUSERDATAENIDBERTable As New P5AKTEView.USERDATAENIDBERTable(Me)
            Dim dummyFEGRUCAPTIONIDBERTable As New FEGRUCAPTIONIDBERTable(Me)
        End Sub
#End Region
#Region "Row Class for AKTEEX01Table"
        ''' <summary>
        ''' Typed row for AKTEEX01Table. Every accessor casts _container to AKTEEX01Table, so a row
        ''' only works while it belongs to a table of that type.
        ''' </summary>
        Public Class AKTEEX01Row
            Inherits ObroFen.Data.ModelRow
            Public Sub New(ByVal table As AKTEEX01Table)
                MyBase.New(table)
            End Sub
#Region "Table Property Wrappers for column PKEY"
            ''' <summary>
            ''' PKEY is also the key the three child-row accessors below search on; changing it
            ''' after a child row exists makes the next lookup miss that row and add a new one.
            ''' </summary>
            Public Property PKEY() As String
                Get
                    Return Me.Get(CType(Me._container, AKTEEX01Table).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(Me._container, AKTEEX01Table).PKEYColumn, value)
                End Set
            End Property
#End Region
#Region "Table Property Wrappers for column APNAME"
            Public Property APNAME() As String
                Get
                    Return Me.Get(CType(Me._container, AKTEEX01Table).APNAMEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(Me._container, AKTEEX01Table).APNAMEColumn, value)
                End Set
            End Property
#End Region
#Region "Table Property Wrappers for column APTEL"
            Public Property APTEL() As String
                Get
                    Return Me.Get(CType(Me._container, AKTEEX01Table).APTELColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(Me._container, AKTEEX01Table).APTELColumn, value)
                End Set
            End Property
#End Region
#Region "Table Property Wrappers for column APEMAIL"
            Public Property APEMAIL() As String
                Get
                    Return Me.Get(CType(Me._container, AKTEEX01Table).APEMAILColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(Me._container, AKTEEX01Table).APEMAILColumn, value)
                End Set
            End Property
#End Region
#Region "Table Property Wrappers for column APBEM"
            Public Property APBEM() As String
                Get
                    Return Me.Get(CType(Me._container, AKTEEX01Table).APBEMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(Me._container, AKTEEX01Table).APBEMColumn, value)
                End Set
            End Property
#End Region
#Region "Table Property Wrappers for column TECHNO"
            Public Property TECHNO() As String
                Get
                    Return Me.Get(CType(Me._container, AKTEEX01Table).TECHNOColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(Me._container, AKTEEX01Table).TECHNOColumn, value)
                End Set
            End Property
#End Region
#Region "Table Property Wrappers for column DESCRIPTION"
            Public Property DESCRIPTION() As String
                Get
                    Return Me.Get(CType(Me._container, AKTEEX01Table).DESCRIPTIONColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(Me._container, AKTEEX01Table).DESCRIPTIONColumn, value)
                End Set
            End Property
#End Region
#Region "Table Property Wrappers for column WEIGHT"
            ''' <summary>
            ''' WEIGHT and FACTOR are exposed as Integer and VALUE as Double. Every other column
            ''' here is a String.
            ''' </summary>
            Public Property WEIGHT() As Integer
                Get
                    Return Me.Get(CType(Me._container, AKTEEX01Table).WEIGHTColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(CType(Me._container, AKTEEX01Table).WEIGHTColumn, value)
                End Set
            End Property
#End Region
#Region "Table Property Wrappers for column FACTOR"
            Public Property FACTOR() As Integer
                Get
                    Return Me.Get(CType(Me._container, AKTEEX01Table).FACTORColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(CType(Me._container, AKTEEX01Table).FACTORColumn, value)
                End Set
            End Property
#End Region
#Region "Table Property Wrappers for column VALUE"
            Public Property VALUE() As Double
                Get
                    Return Me.Get(CType(Me._container, AKTEEX01Table).VALUEColumn)
                End Get
                Set(ByVal value As Double)
                    Me.Set(CType(Me._container, AKTEEX01Table).VALUEColumn, value)
                End Set
            End Property
#End Region
#Region "Table Property Wrappers for column INTNR"
            Public Property INTNR() As String
                Get
                    Return Me.Get(CType(Me._container, AKTEEX01Table).INTNRColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(Me._container, AKTEEX01Table).INTNRColumn, value)
                End Set
            End Property
#End Region
#Region "Table Property Wrappers for column FACHG"
            Public Property FACHG() As String
                Get
                    Return Me.Get(CType(Me._container, AKTEEX01Table).FACHGColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(Me._container, AKTEEX01Table).FACHGColumn, value)
                End Set
            End Property
#End Region
#Region "Table Property Wrappers for column ABLG"
            Public Property ABLG() As String
                Get
                    Return Me.Get(CType(Me._container, AKTEEX01Table).ABLGColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(Me._container, AKTEEX01Table).ABLGColumn, value)
                End Set
            End Property
#End Region
#Region "Table Property Wrappers for column BEM"
            Public Property BEM() As String
                Get
                    Return Me.Get(CType(Me._container, AKTEEX01Table).BEMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(Me._container, AKTEEX01Table).BEMColumn, value)
                End Set
            End Property
#End Region
#Region "Table Property Wrappers for column LIPRO"
            Public Property LIPRO() As String
                Get
                    Return Me.Get(CType(Me._container, AKTEEX01Table).LIPROColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(Me._container, AKTEEX01Table).LIPROColumn, value)
                End Set
            End Property
#End Region
#Region "Table Property Wrappers for column INHRIGHTS"
            Public Property INHRIGHTS() As String
                Get
                    Return Me.Get(CType(Me._container, AKTEEX01Table).INHRIGHTSColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(Me._container, AKTEEX01Table).INHRIGHTSColumn, value)
                End Set
            End Property
#End Region
#Region "Table Property Wrappers for column VTRGINF"
            Public Property VTRGINF() As String
                Get
                    Return Me.Get(CType(Me._container, AKTEEX01Table).VTRGINFColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(Me._container, AKTEEX01Table).VTRGINFColumn, value)
                End Set
            End Property
#End Region
#Region "Table Property Wrappers for column LIZBEM"
            Public Property LIZBEM() As String
                Get
                    Return Me.Get(CType(Me._container, AKTEEX01Table).LIZBEMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(Me._container, AKTEEX01Table).LIZBEMColumn, value)
                End Set
            End Property
#End Region
#Region "Table Property Wrappers for column FEGRUBER"
            Public Property FEGRUBER() As String
                Get
                    Return Me.Get(CType(Me._container, AKTEEX01Table).FEGRUBERColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(Me._container, AKTEEX01Table).FEGRUBERColumn, value)
                End Set
            End Property
#End Region
#Region "Child Row Properties for USERDATZUIDBERTable"
            ''' <summary>
            ''' Get-or-create accessor: reading it has a side effect, because it adds a child row
            ''' whenever none exists. Even reading Author or Author_DESC can therefore change the
            ''' child table.
            ''' </summary>
            Public ReadOnly Property USERDATZUIDBER_Row() As USERDATZUIDBERTable.USERDATZUIDBERRow
                Get
                    Dim table As USERDATZUIDBERTable = CType(Me.GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)
                    ' The REFPKEY index returns every child row whose REFPKEY equals this row's
                    ' PKEY. When there are several, only the first is used.
                    Dim rows As ModelRowCollection = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(Me.PKEY)
                    If rows.Count <> 0 Then
                        Return CType(rows(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
                    Else

                        ' The new row comes from the child table's own NewRow, but its PKEY is
                        ' then replaced with a GUID in "N" format, which is 32 hex digits with no
                        ' hyphens. REFPKEY is set to this row's PKEY so the index lookup above
                        ' finds it next time.
                        Dim result As USERDATZUIDBERTable.USERDATZUIDBERRow = CType(table.NewRow(), USERDATZUIDBERTable.USERDATZUIDBERRow)
                        result.PKEY = System.Guid.NewGuid.ToString("N")
                        result.REFPKEY = Me.PKEY
                        table.AddRow(result)
                        Return result
                    End If
                End Get
            End Property
            ''' <summary>
            ''' Stores the value in the linked child row rather than in a column of this table. The
            ''' setter writes only when CommonFunctions.Compare.String reports a difference from
            ''' VALUEDB, so assigning the current value leaves the child row untouched.
            ''' </summary>
            Public Property Author() As String
                Get
                    Return Me.USERDATZUIDBER_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    With Me.USERDATZUIDBER_Row
                        ' On a change, VALUEDB and VALUE are both set to the same string. Example:
                        ' with VALUEDB = "A", assigning "B" makes both "B", while assigning "A"
                        ' changes nothing.
                        If Not CommonFunctions.Compare.[String](.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property
            ''' <summary>
            ''' Returns the child row's VALUE rather than VALUEDB. The two agree after an Author
            ''' assignment, but they can differ if VALUE is set on the child row directly.
            ''' </summary>
            Public ReadOnly Property Author_DESC() As String
                Get
                    Return Me.USERDATZUIDBER_Row.VALUE
                End Get
            End Property
#End Region
#Region "Child Row Properties for USERDATAENIDBERTable"
            ''' <summary>
            ''' Same get-or-create pattern as USERDATZUIDBER_Row, applied to the "USERDATAENIDBER"
            ''' child table, with its own GUID-keyed row added on first access.
            ''' </summary>
            Public ReadOnly Property USERDATAENIDBER_Row() As USERDATAENIDBERTable.USERDATAENIDBERRow
                Get
                    Dim table As USERDATAENIDBERTable = CType(Me.GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)
                    Dim rows As ModelRowCollection = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(Me.PKEY)
                    If rows.Count <> 0 Then
                        Return CType(rows(0), USERDATAENIDBERTable.USERDATAENIDBERRow)
                    Else

                        Dim result As USERDATAENIDBERTable.USERDATAENIDBERRow = CType(table.NewRow(), USERDATAENIDBERTable.USERDATAENIDBERRow)
                        result.PKEY = System.Guid.NewGuid.ToString("N")
                        result.REFPKEY = Me.PKEY
                        table.AddRow(result)
                        Return result
                    End If
                End Get
            End Property
            ''' <summary>
            ''' Works like Author, but against the USERDATAENIDBER child row: it writes VALUEDB and
            ''' VALUE together, and only when the compare finds a difference.
            ''' </summary>
            Public Property LastModifiedBy() As String
                Get
                    Return Me.USERDATAENIDBER_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    With Me.USERDATAENIDBER_Row
                        If Not CommonFunctions.Compare.[String](.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property
            ''' <summary>
            ''' Reads VALUE from the USERDATAENIDBER child row, which the getter creates if it is
            ''' absent.
            ''' </summary>
            Public ReadOnly Property LastModifiedBy_DESC() As String
                Get
                    Return Me.USERDATAENIDBER_Row.VALUE
                End Get
            End Property
#End Region
#Region "Child Row Properties for FEGRUCAPTIONIDBERTable"
            ''' <summary>
            ''' Same get-or-create pattern for the "FEGRUCAPTIONIDBER" child table, whose
            ''' REFPKEYColumn is declared below in FEGRUCAPTIONIDBERTable.
            ''' </summary>
            Public ReadOnly Property FEGRUCAPTIONIDBER_Row() As FEGRUCAPTIONIDBERTable.FEGRUCAPTIONIDBERRow
                Get
                    Dim table As FEGRUCAPTIONIDBERTable = CType(Me.GetSafeChildTableProperties("FEGRUCAPTIONIDBER"), FEGRUCAPTIONIDBERTable)
                    Dim rows As ModelRowCollection = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(Me.PKEY)
                    If rows.Count <> 0 Then
                        Return CType(rows(0), FEGRUCAPTIONIDBERTable.FEGRUCAPTIONIDBERRow)
                    Else

                        Dim result As FEGRUCAPTIONIDBERTable.FEGRUCAPTIONIDBERRow = CType(table.NewRow(), FEGRUCAPTIONIDBERTable.FEGRUCAPTIONIDBERRow)
                        result.PKEY = System.Guid.NewGuid.ToString("N")
                        result.REFPKEY = Me.PKEY
                        table.AddRow(result)
                        Return result
                    End If
                End Get
            End Property
            ''' <summary>
            ''' This property shares its name with the child table. Like Author, it reads VALUEDB
            ''' and writes VALUEDB and VALUE only on change.
            ''' </summary>
            Public Property FEGRUCAPTIONIDBER() As String
                Get
                    Return Me.FEGRUCAPTIONIDBER_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    With Me.FEGRUCAPTIONIDBER_Row
                        If Not CommonFunctions.Compare.[String](.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property
            ''' <summary>
            ''' Reads the child row's VALUE, creating the child row on first access like the other
            ''' accessors.
            ''' </summary>
            Public ReadOnly Property FEGRUCAPTIONIDBER_DESC() As String
                Get
                    Return Me.FEGRUCAPTIONIDBER_Row.VALUE
                End Get
            End Property
#End Region
        End Class
#End Region
#Region "Type Info for AKTEEX01Table"
        ''' <summary>
        ''' Gives each new row a primary key taken from its RowIdentifier before the row is
        ''' returned. The child accessors overwrite this default PKEY with a GUID on rows they
        ''' create.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function
        ''' <summary>
        ''' Always creates an AKTEEX01Row and routes it through InitRow, so callers get a typed row
        ''' that already has a key.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Dim result As New AKTEEX01Row(Me)
            Return InitRow(result)
        End Function
        ''' <summary>
        ''' Must name the same class that NewRow builds. Code that checks or creates rows by this
        ''' type would otherwise disagree with NewRow.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(AKTEEX01Row)
            End Get
        End Property
        Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
                Return enumTableKind.VirtualSpecializedTable
            End Get
        End Property
#End Region
    End Class
    Partial Public Class FEGRUCAPTIONIDBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

#Region "Column-Field Definitions for FEGRUCAPTIONIDBERTable"
        ''' <summary>
        ''' PKEY is flagged with IsPKey; the child accessors fill it with a GUID string when they
        ''' create a row.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
        ''' <summary>
        ''' IDX is the only non-string column here and defaults to 0; every other column defaults to
        ''' Nothing.
        ''' </summary>
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
        Public ReadOnly IDColumn As New ModelColumn(Of String)("ID", Nothing)
        Public ReadOnly IDFICColumn As New ModelColumn(Of String)("IDFIC", Nothing)
        Public ReadOnly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE", Nothing)
        Public ReadOnly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
        Public ReadOnly IDDBColumn As New ModelColumn(Of String)("IDDB", Nothing)
        ''' <summary>
        ''' VALUE and VALUEDB are the two columns the parent row's FEGRUCAPTIONIDBER property writes
        ''' together, and VALUE is what FEGRUCAPTIONIDBER_DESC reads.
        ''' </summary>
        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)
#End Region
#Region "Constructor for FEGRUCAPTIONIDBERTable"
        ''' <summary>
        ''' Protected constructor used by Clone; it builds the columns with no parent table.
        ''' </summary>
        Protected Sub New()
            MyBase.New("FEGRUCAPTIONIDBER")
            AddColumns()
            InitClass()
        End Sub
        ''' <summary>
        ''' Called from AKTEEX01Table.CreateChildTables with the parent passed in. The name
        ''' "FEGRUCAPTIONIDBER" must match the one used by the relation and by
        ''' GetSafeChildTableProperties.
        ''' </summary>
        Public Sub New(ByVal parentTable As AKTEEX01Table)
            MyBase.New("FEGRUCAPTIONIDBER", parentTable)
            AddColumns()
            InitClass()
        End Sub
        ''' <summary>
        ''' As with AKTEEX01Table.Clone, the copy is built with no parent and carries over only
        ''' Expressions and ExtendedProperties.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Dim result As ObroFen.Data.ModelTable = New FEGRUCAPTIONIDBERTable()
            Expressions.CopyTo(result.Expressions)
            ExtendedProperties.CopyTo(result.ExtendedProperties)
            Return result
        End Function
#End Region
    End Class
End Class
End Namespace
