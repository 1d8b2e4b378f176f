' Defines the schema and typed rows of the "GEBO" model table: twenty-six typed columns keyed by
' PKEY, a GEBORow class with one property per column, and twenty child tables, each linked from
' this table's PKEY to its own REFPKEY column. The protected parameterless constructor builds only
' the columns and is what Clone starts from. The document constructor also creates the child
' tables and then the relations that name them. On the row side, BV_BESCHRBER_Row finds child rows
' through the index on the child's REFPKEY column and can append missing ones. BESCHREl, AMTGEBEl
' and HONORAREl build on it to read or write one field of the nth child row.
Imports ObroFen.Data
Imports PatConstants
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic
Imports PO7DataClassLibrary.DataDocumentTypes
Imports PO7DataClassLibrary.TypedRows
Imports PO7DataClassLibrary.BaseData
Imports PO7DataClassLibrary.Helpers.CDateTime
Imports PO7DataClassLibrary.Types
Imports PO7DataClassLibrary.DataDocType

Namespace BaseTypes.P6.GEBO

  Partial Public Class GEBOView
    Inherits ObroFen.Data.Specialized.ModelView
    Partial Public Class GEBOTable
      Inherits ObroFen.Data.Specialized.ModelTable

#Region "Constructors"
      ''' <summary>
      ''' Used by Clone; it builds the same twenty-six columns as the document constructor, but it
      ''' creates no child tables and no relations and has no document.
      ''' </summary>
      Protected Sub New()
        MyBase.New("GEBO")
        ' Each column gets a name, a default value and an empty filter array. Strings default to
        ' Nothing, dates to DateTime.MinValue and numbers to 0 or 0.0. PKEY is the only column
        ' marked IsPKey.
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
        DATUMÄN1Column = New ModelColumn(Of DateTime)("DATUMÄN1", DateTime.MinValue, New ModelColumnFilter() {})
        USERÄN1Column = New ModelColumn(Of String)("USERÄN1", Nothing, New ModelColumnFilter() {})
        DATUMÄN2Column = New ModelColumn(Of DateTime)("DATUMÄN2", DateTime.MinValue, New ModelColumnFilter() {})
        USERÄN2Column = New ModelColumn(Of String)("USERÄN2", Nothing, New ModelColumnFilter() {})
        DATUMÄN3Column = New ModelColumn(Of DateTime)("DATUMÄN3", DateTime.MinValue, New ModelColumnFilter() {})
        USERÄN3Column = New ModelColumn(Of String)("USERÄN3", Nothing, New ModelColumnFilter() {})
        DATUMZUColumn = New ModelColumn(Of DateTime)("DATUMZU", DateTime.MinValue, New ModelColumnFilter() {})
        USERZUColumn = New ModelColumn(Of String)("USERZU", Nothing, New ModelColumnFilter() {})
        BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG", Nothing, New ModelColumnFilter() {})
        VTXTELColumn = New ModelColumn(Of String)("VTXTEL", Nothing, New ModelColumnFilter() {})
        ABFRColumn = New ModelColumn(Of String)("ABFR", Nothing, New ModelColumnFilter() {})
        AUSColumn = New ModelColumn(Of Integer)("AUS", 0, New ModelColumnFilter() {})
        HINColumn = New ModelColumn(Of Integer)("HIN", 0, New ModelColumnFilter() {})
        HINTXTColumn = New ModelColumn(Of String)("HINTXT", Nothing, New ModelColumnFilter() {})
        LSTKSTGRColumn = New ModelColumn(Of String)("LSTKSTGR", Nothing, New ModelColumnFilter() {})
        ANTEILColumn = New ModelColumn(Of Double)("ANTEIL", 0.0, New ModelColumnFilter() {})
        LFDNRColumn = New ModelColumn(Of String)("LFDNR", Nothing, New ModelColumnFilter() {})
        ISTTAXColumn = New ModelColumn(Of Integer)("ISTTAX", 0, New ModelColumnFilter() {})
        ISMUSTERMASKEColumn = New ModelColumn(Of Integer)("ISMUSTERMASKE", 0, New ModelColumnFilter() {})
        TAX5JGColumn = New ModelColumn(Of Integer)("TAX5JG", 0, New ModelColumnFilter() {})
        ÜBERWEINZLPOSColumn = New ModelColumn(Of Integer)("ÜBERWEINZLPOS", 0, New ModelColumnFilter() {})
        EXTGEBNRColumn = New ModelColumn(Of String)("EXTGEBNR", Nothing, New ModelColumnFilter() {})
        HGRUFARColumn = New ModelColumn(Of Double)("HGRUFAR", 0.0, New ModelColumnFilter() {})
        VGRUFARColumn = New ModelColumn(Of Double)("VGRUFAR", 0.0, New ModelColumnFilter() {})
        PREISDATUMColumn = New ModelColumn(Of DateTime)("PREISDATUM", DateTime.MinValue, New ModelColumnFilter() {})
        ' AddColumns adds the column fields to Columns, so it has to run after every field above
        ' is assigned; called any earlier, it would add Nothing for any field not yet set.
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Builds the full table for a GEBODocument: columns first, then the child tables, then one
      ''' relation per child table, and InitClass last.
      ''' </summary>
      Public Sub New(ByVal document As GEBODocument)
        MyBase.New("GEBO", document)
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
        DATUMÄN1Column = New ModelColumn(Of DateTime)("DATUMÄN1", DateTime.MinValue, New ModelColumnFilter() {})
        USERÄN1Column = New ModelColumn(Of String)("USERÄN1", Nothing, New ModelColumnFilter() {})
        DATUMÄN2Column = New ModelColumn(Of DateTime)("DATUMÄN2", DateTime.MinValue, New ModelColumnFilter() {})
        USERÄN2Column = New ModelColumn(Of String)("USERÄN2", Nothing, New ModelColumnFilter() {})
        DATUMÄN3Column = New ModelColumn(Of DateTime)("DATUMÄN3", DateTime.MinValue, New ModelColumnFilter() {})
        USERÄN3Column = New ModelColumn(Of String)("USERÄN3", Nothing, New ModelColumnFilter() {})
        DATUMZUColumn = New ModelColumn(Of DateTime)("DATUMZU", DateTime.MinValue, New ModelColumnFilter() {})
        USERZUColumn = New ModelColumn(Of String)("USERZU", Nothing, New ModelColumnFilter() {})
        BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG", Nothing, New ModelColumnFilter() {})
        VTXTELColumn = New ModelColumn(Of String)("VTXTEL", Nothing, New ModelColumnFilter() {})
        ABFRColumn = New ModelColumn(Of String)("ABFR", Nothing, New ModelColumnFilter() {})
        AUSColumn = New ModelColumn(Of Integer)("AUS", 0, New ModelColumnFilter() {})
        HINColumn = New ModelColumn(Of Integer)("HIN", 0, New ModelColumnFilter() {})
        HINTXTColumn = New ModelColumn(Of String)("HINTXT", Nothing, New ModelColumnFilter() {})
        LSTKSTGRColumn = New ModelColumn(Of String)("LSTKSTGR", Nothing, New ModelColumnFilter() {})
        ANTEILColumn = New ModelColumn(Of Double)("ANTEIL", 0.0, New ModelColumnFilter() {})
        LFDNRColumn = New ModelColumn(Of String)("LFDNR", Nothing, New ModelColumnFilter() {})
        ISTTAXColumn = New ModelColumn(Of Integer)("ISTTAX", 0, New ModelColumnFilter() {})
        ISMUSTERMASKEColumn = New ModelColumn(Of Integer)("ISMUSTERMASKE", 0, New ModelColumnFilter() {})
        TAX5JGColumn = New ModelColumn(Of Integer)("TAX5JG", 0, New ModelColumnFilter() {})
        ÜBERWEINZLPOSColumn = New ModelColumn(Of Integer)("ÜBERWEINZLPOS", 0, New ModelColumnFilter() {})
        EXTGEBNRColumn = New ModelColumn(Of String)("EXTGEBNR", Nothing, New ModelColumnFilter() {})
        HGRUFARColumn = New ModelColumn(Of Double)("HGRUFAR", 0.0, New ModelColumnFilter() {})
        VGRUFARColumn = New ModelColumn(Of Double)("VGRUFAR", 0.0, New ModelColumnFilter() {})
        PREISDATUMColumn = New ModelColumn(Of DateTime)("PREISDATUM", DateTime.MinValue, New ModelColumnFilter() {})
        AddColumns()
        ' The CreateRelation calls below find each child's REFPKEY column by table name, so the
        ' child tables have to exist before them; this call creates all of them.
        CreateChildTables()
        ' All twenty relations follow one pattern: a relation name "GEBO_" plus the child table
        ' name, this table's PKEY as the parent column, the child's REFPKEY as the child column,
        ' and True as the last argument.
        CreateRelation("GEBO_BV_BESCHRBER", Columns.Column("PKEY"), Column("BV_BESCHRBER", "REFPKEY"), True)
        CreateRelation("GEBO_BV_CDZUOBER", Columns.Column("PKEY"), Column("BV_CDZUOBER", "REFPKEY"), True)
        CreateRelation("GEBO_BV_SECIDEL", Columns.Column("PKEY"), Column("BV_SECIDEL", "REFPKEY"), True)
        CreateRelation("GEBO_FEGRU", Columns.Column("PKEY"), Column("FEGRU", "REFPKEY"), True)
        CreateRelation("GEBO_SEKTBER", Columns.Column("PKEY"), Column("SEKTBER", "REFPKEY"), True)
        CreateRelation("GEBO_SORTNRBER", Columns.Column("PKEY"), Column("SORTNRBER", "REFPKEY"), True)
        CreateRelation("GEBO_BEARBEITER", Columns.Column("PKEY"), Column("BEARBEITER", "REFPKEY"), True)
        CreateRelation("GEBO_BEREICHSTR", Columns.Column("PKEY"), Column("BEREICHSTR", "REFPKEY"), True)
        CreateRelation("GEBO_GEBOVGARTSTR", Columns.Column("PKEY"), Column("GEBOVGARTSTR", "REFPKEY"), True)
        CreateRelation("GEBO_GEMID", Columns.Column("PKEY"), Column("GEMID", "REFPKEY"), True)
        CreateRelation("GEBO_HGRU", Columns.Column("PKEY"), Column("HGRU", "REFPKEY"), True)
        CreateRelation("GEBO_LANDSLSTR", Columns.Column("PKEY"), Column("LANDSLSTR", "REFPKEY"), True)
        CreateRelation("GEBO_SORTKY", Columns.Column("PKEY"), Column("SORTKY", "REFPKEY"), True)
        CreateRelation("GEBO_TXTAUFBRG", Columns.Column("PKEY"), Column("TXTAUFBRG", "REFPKEY"), True)
        CreateRelation("GEBO_ÜBERWBEZAUF", Columns.Column("PKEY"), Column("ÜBERWBEZAUF", "REFPKEY"), True)
        CreateRelation("GEBO_UGRU", Columns.Column("PKEY"), Column("UGRU", "REFPKEY"), True)
        CreateRelation("GEBO_USERDATAENIDBER", Columns.Column("PKEY"), Column("USERDATAENIDBER", "REFPKEY"), True)
        CreateRelation("GEBO_USERDATZUIDBER", Columns.Column("PKEY"), Column("USERDATZUIDBER", "REFPKEY"), True)
        CreateRelation("GEBO_VERZID", Columns.Column("PKEY"), Column("VERZID", "REFPKEY"), True)
        CreateRelation("GEBO_ZTRGICD", Columns.Column("PKEY"), Column("ZTRGICD", "REFPKEY"), True)
        ' InitClass runs last in both constructors, so it sees the finished column set and, on
        ' this path, the relations too.
        InitClass()
      End Sub
#End Region

#Region "Methods"
      ''' <summary>
      ''' Starts from the parameterless constructor, so InitClone receives a table that has the
      ''' columns but none of the child tables or relations made by the document constructor.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New GEBOTable())
      End Function

      ''' <summary>
      ''' The order of these Add calls sets the column order in Columns, and both constructors share
      ''' it; a new column needs both a field assignment in each constructor and a line here.
      ''' </summary>
      Protected Sub AddColumns()
        Columns.Add(PKEYColumn)
        Columns.Add(DATUMÄN1Column)
        Columns.Add(USERÄN1Column)
        Columns.Add(DATUMÄN2Column)
        Columns.Add(USERÄN2Column)
        Columns.Add(DATUMÄN3Column)
        Columns.Add(USERÄN3Column)
        Columns.Add(DATUMZUColumn)
        Columns.Add(USERZUColumn)
        Columns.Add(BEZEICHNUNGColumn)
        Columns.Add(VTXTELColumn)
        Columns.Add(ABFRColumn)
        Columns.Add(AUSColumn)
        Columns.Add(HINColumn)
        Columns.Add(HINTXTColumn)
        Columns.Add(LSTKSTGRColumn)
        Columns.Add(ANTEILColumn)
        Columns.Add(LFDNRColumn)
        Columns.Add(ISTTAXColumn)
        Columns.Add(ISMUSTERMASKEColumn)
        Columns.Add(TAX5JGColumn)
        Columns.Add(ÜBERWEINZLPOSColumn)
        Columns.Add(EXTGEBNRColumn)
        Columns.Add(HGRUFARColumn)
        Columns.Add(VGRUFARColumn)
        Columns.Add(PREISDATUMColumn)
      End Sub

      ''' <summary>
      ''' Each child table is built with this table as its argument, and the locals z1 to z20 are
      ''' never read again, so any attaching must happen inside those constructors. The method is
      ''' Overridable, so a derived table can supply a different set; the CreateRelation calls in
      ''' the document constructor still name all twenty tables.
      ''' </summary>
      Protected Overridable Sub CreateChildTables()
        Dim z1 = New BV_BESCHRBERView.BV_BESCHRBERTable(Me)
        Dim z2 = New BV_CDZUOBERView.BV_CDZUOBERTable(Me)
        Dim z3 = New BV_SECIDELView.BV_SECIDELTable(Me)
        Dim z4 = New FEGRUView.FEGRUTable(Me)
        Dim z5 = New SEKTBERView.SEKTBERTable(Me)
        Dim z6 = New SORTNRBERView.SORTNRBERTable(Me)
        Dim z7 = New BEARBEITERTable(Me)
        Dim z8 = New BEREICHSTRTable(Me)
        Dim z9 = New GEBOVGARTSTRView.GEBOVGARTSTRTable(Me)
        Dim z10 = New GEMIDTable(Me)
        Dim z11 = New HGRUTable(Me)
        Dim z12 = New LANDSLSTRTable(Me)
        Dim z13 = New SORTKYTable(Me)
        Dim z14 = New TXTAUFBRGTable(Me)
        Dim z15 = New ÜBERWBEZAUFTable(Me)
        Dim z16 = New UGRUTable(Me)
        Dim z17 = New GEBOView.USERDATAENIDBERTable(Me)
        Dim z18 = New GEBOView.USERDATZUIDBERTable(Me)
        Dim z19 = New VERZIDTable(Me)
        Dim z20 = New ZTRGICDTable(Me)
      End Sub

      ''' <summary>
      ''' Both arguments are ignored; every call returns a new GEBOView over this table, whatever
      ''' the parent relation or row.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
        Return New GEBOView(Me)
      End Function

      ''' <summary>
      ''' Every new row has initialPrimaryKeyValue written into its primary key column before the
      ''' caller sees it. NewRow goes through here, so rows from NewRow never keep the column
      ''' default of Nothing.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = initialPrimaryKeyValue
        Return result
      End Function

      ''' <summary>
      ''' Builds a GEBORow bound to this table and passes it through InitRow, so it already has its
      ''' initial primary key.
      ''' </summary>
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return Me.InitRow(New GEBORow(Me))
      End Function

      ''' <summary>
      ''' Reports GEBORow as the row class, matching the type that NewRow creates.
      ''' </summary>
      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(GEBORow)
        End Get
      End Property

#End Region
#Region "Properties"

      ''' <summary>
      ''' Marks this as a base table rather than a child table; the child tables created above are
      ''' attached to it.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return enumTableKind.BaseTable
        End Get
      End Property
#End Region
      Partial Public Class GEBORow
        Inherits ObroFen.Data.ModelRow
#Region "Constructors"
        ''' <summary>
        ''' The table passed in becomes the row's container; the typed properties below cast that
        ''' container back to GEBOTable to reach their column fields.
        ''' </summary>
        Sub New(table As GEBOTable)
          MyBase.New(table)
        End Sub
#End Region

#Region "Properties"
        ''' <summary>
        ''' Each column property uses the same pattern: DirectCast the container to GEBOTable, then
        ''' call the base Get or Set with that column field. If the row's container is not a
        ''' GEBOTable, the DirectCast throws InvalidCastException.
        ''' </summary>
        Public Property PKEY As String
          Get
            Return [Get](Of String)(DirectCast(_container, GEBOTable).PKEYColumn)
          End Get
          Set(value As String)
            [Set](Of String)(DirectCast(_container, GEBOTable).PKEYColumn, value)
          End Set
        End Property

        Public Property DATUMÄN1 As DateTime
          Get
            Return [Get](Of DateTime)(DirectCast(_container, GEBOTable).DATUMÄN1Column)
          End Get
          Set(value As DateTime)
            [Set](Of DateTime)(DirectCast(_container, GEBOTable).DATUMÄN1Column, value)
          End Set
        End Property

        Public Property USERÄN1 As String
          Get
            Return [Get](Of String)(DirectCast(_container, GEBOTable).USERÄN1Column)
          End Get
          Set(value As String)
            [Set](Of String)(DirectCast(_container, GEBOTable).USERÄN1Column, value)
          End Set
        End Property

        Public Property DATUMÄN2 As DateTime
          Get
            Return [Get](Of DateTime)(DirectCast(_container, GEBOTable).DATUMÄN2Column)
          End Get
          Set(value As DateTime)
            [Set](Of DateTime)(DirectCast(_container, GEBOTable).DATUMÄN2Column, value)
          End Set
        End Property

        Public Property USERÄN2 As String
          Get
            Return [Get](Of String)(DirectCast(_container, GEBOTable).USERÄN2Column)
          End Get
          Set(value As String)
            [Set](Of String)(DirectCast(_container, GEBOTable).USERÄN2Column, value)
          End Set
        End Property

        Public Property DATUMÄN3 As DateTime
          Get
            Return [Get](Of DateTime)(DirectCast(_container, GEBOTable).DATUMÄN3Column)
          End Get
          Set(value As DateTime)
            [Set](Of DateTime)(DirectCast(_container, GEBOTable).DATUMÄN3Column, value)
          End Set
        End Property

        Public Property USERÄN3 As String
          Get
            Return [Get](Of String)(DirectCast(_container, GEBOTable).USERÄN3Column)
          End Get
          Set(value As String)
            [Set](Of String)(DirectCast(_container, GEBOTable).USERÄN3Column, value)
          End Set
        End Property

        Public Property DATUMZU As DateTime
          Get
            Return [Get](Of DateTime)(DirectCast(_container, GEBOTable).DATUMZUColumn)
          End Get
          Set(value As DateTime)
            [Set](Of DateTime)(DirectCast(_container, GEBOTable).DATUMZUColumn, value)
          End Set
        End Property

        Public Property USERZU As String
          Get
            Return [Get](Of String)(DirectCast(_container, GEBOTable).USERZUColumn)
          End Get
          Set(value As String)
            [Set](Of String)(DirectCast(_container, GEBOTable).USERZUColumn, value)
          End Set
        End Property

        Public Property BEZEICHNUNG As String
          Get
            Return [Get](Of String)(DirectCast(_container, GEBOTable).BEZEICHNUNGColumn)
          End Get
          Set(value As String)
            [Set](Of String)(DirectCast(_container, GEBOTable).BEZEICHNUNGColumn, value)
          End Set
        End Property

        Public Property VTXTEL As String
          Get
            Return [Get](Of String)(DirectCast(_container, GEBOTable).VTXTELColumn)
          End Get
          Set(value As String)
            [Set](Of String)(DirectCast(_container, GEBOTable).VTXTELColumn, value)
          End Set
        End Property

        Public Property ABFR As String
          Get
            Return [Get](Of String)(DirectCast(_container, GEBOTable).ABFRColumn)
          End Get
          Set(value As String)
            [Set](Of String)(DirectCast(_container, GEBOTable).ABFRColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' AUS, HIN and the other Integer columns read back 0 when no value was set, because that
        ''' is the default given at column creation.
        ''' </summary>
        Public Property AUS As Integer
          Get
            Return [Get](Of Integer)(DirectCast(_container, GEBOTable).AUSColumn)
          End Get
          Set(value As Integer)
            [Set](Of Integer)(DirectCast(_container, GEBOTable).AUSColumn, value)
          End Set
        End Property

        Public Property HIN As Integer
          Get
            Return [Get](Of Integer)(DirectCast(_container, GEBOTable).HINColumn)
          End Get
          Set(value As Integer)
            [Set](Of Integer)(DirectCast(_container, GEBOTable).HINColumn, value)
          End Set
        End Property

        Public Property HINTXT As String
          Get
            Return [Get](Of String)(DirectCast(_container, GEBOTable).HINTXTColumn)
          End Get
          Set(value As String)
            [Set](Of String)(DirectCast(_container, GEBOTable).HINTXTColumn, value)
          End Set
        End Property

        Public Property LSTKSTGR As String
          Get
            Return [Get](Of String)(DirectCast(_container, GEBOTable).LSTKSTGRColumn)
          End Get
          Set(value As String)
            [Set](Of String)(DirectCast(_container, GEBOTable).LSTKSTGRColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' ANTEIL, HGRUFAR and VGRUFAR are Double columns with default 0.0.
        ''' </summary>
        Public Property ANTEIL As Double
          Get
            Return [Get](Of Double)(DirectCast(_container, GEBOTable).ANTEILColumn)
          End Get
          Set(value As Double)
            [Set](Of Double)(DirectCast(_container, GEBOTable).ANTEILColumn, value)
          End Set
        End Property

        Public Property LFDNR As String
          Get
            Return [Get](Of String)(DirectCast(_container, GEBOTable).LFDNRColumn)
          End Get
          Set(value As String)
            [Set](Of String)(DirectCast(_container, GEBOTable).LFDNRColumn, value)
          End Set
        End Property

        Public Property ISTTAX As Integer
          Get
            Return [Get](Of Integer)(DirectCast(_container, GEBOTable).ISTTAXColumn)
          End Get
          Set(value As Integer)
            [Set](Of Integer)(DirectCast(_container, GEBOTable).ISTTAXColumn, value)
          End Set
        End Property

        Public Property ISMUSTERMASKE As Integer
          Get
            Return [Get](Of Integer)(DirectCast(_container, GEBOTable).ISMUSTERMASKEColumn)
          End Get
          Set(value As Integer)
            [Set](Of Integer)(DirectCast(_container, GEBOTable).ISMUSTERMASKEColumn, value)
          End Set
        End Property

        Public Property TAX5JG As Integer
          Get
            Return [Get](Of Integer)(DirectCast(_container, GEBOTable).TAX5JGColumn)
          End Get
          Set(value As Integer)
            [Set](Of Integer)(DirectCast(_container, GEBOTable).TAX5JGColumn, value)
          End Set
        End Property

        Public Property ÜBERWEINZLPOS As Integer
          Get
            Return [Get](Of Integer)(DirectCast(_container, GEBOTable).ÜBERWEINZLPOSColumn)
          End Get
          Set(value As Integer)
            [Set](Of Integer)(DirectCast(_container, GEBOTable).ÜBERWEINZLPOSColumn, value)
          End Set
        End Property

        Public Property EXTGEBNR As String
          Get
            Return [Get](Of String)(DirectCast(_container, GEBOTable).EXTGEBNRColumn)
          End Get
          Set(value As String)
            [Set](Of String)(DirectCast(_container, GEBOTable).EXTGEBNRColumn, value)
          End Set
        End Property

        Public Property HGRUFAR As Double
          Get
            Return [Get](Of Double)(DirectCast(_container, GEBOTable).HGRUFARColumn)
          End Get
          Set(value As Double)
            [Set](Of Double)(DirectCast(_container, GEBOTable).HGRUFARColumn, value)
          End Set
        End Property

        Public Property VGRUFAR As Double
          Get
            Return [Get](Of Double)(DirectCast(_container, GEBOTable).VGRUFARColumn)
          End Get
          Set(value As Double)
            [Set](Of Double)(DirectCast(_container, GEBOTable).VGRUFARColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' PREISDATUM, like the other DateTime columns, defaults to DateTime.MinValue rather than
        ''' Nothing.
        ''' </summary>
        Public Property PREISDATUM As DateTime
          Get
            Return [Get](Of DateTime)(DirectCast(_container, GEBOTable).PREISDATUMColumn)
          End Get
          Set(value As DateTime)
            [Set](Of DateTime)(DirectCast(_container, GEBOTable).PREISDATUMColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Default property that returns the child row at position rowIndex among this row's
        ''' BV_BESCHRBER children. It finds them through the index on the child's REFPKEY column,
        ''' keyed by this row's PKEY. If that many rows exist, it returns the one at that position.
        ''' With ensureRow it appends rows until the position exists. Otherwise it returns Nothing.
        ''' </summary>
        Default Public ReadOnly Property BV_BESCHRBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As BV_BESCHRBERView.BV_BESCHRBERTable.BV_BESCHRBERRow
          Get
            Dim ct As BV_BESCHRBERView.BV_BESCHRBERTable = DirectCast(GetSafeChildTableProperties("BV_BESCHRBER"), BV_BESCHRBERView.BV_BESCHRBERTable)
            ' irc holds the child rows whose REFPKEY equals this row's PKEY, so the result depends
            ' on PKEY being set before this property is used.
            Dim irc = ct.IndexContainer.GetIndex(ct.REFPKEYColumn).Rows(PKEY)
            Dim result As BV_BESCHRBERView.BV_BESCHRBERTable.BV_BESCHRBERRow
            If irc.Count > rowIndex Then
              result = DirectCast(irc(rowIndex), BV_BESCHRBERView.BV_BESCHRBERTable.BV_BESCHRBERRow)
            ElseIf ensureRow Then
              ' Example: with two existing children and rowIndex 4, the loop adds rows with IDX 2,
              ' 3 and 4 and returns the last one. The loop condition rereads irc.Count after each
              ' AddRow, so it ends only if the index collection grows as rows are added.
              Do
                result = DirectCast(ct.NewRow(), BV_BESCHRBERView.BV_BESCHRBERTable.BV_BESCHRBERRow)
                ' Each appended child gets a new GUID in "N" format, which is 32 hex digits with
                ' no hyphens, as its own primary key.
                result.PKEY = Guid.NewGuid.ToString("N")
                ' Setting REFPKEY to this row's PKEY is what places the new row in this row's
                ' index entry and ties it to the relation.
                result.REFPKEY = PKEY
                ' IDX is set to the count before the row is added, so appended rows get
                ' consecutive positions that continue from the existing children.
                result.IDX = irc.Count
                ct.AddRow(result)
              Loop While irc.Count <= rowIndex
            Else
              ' A read with ensureRow False never creates rows; the field getters below rely on
              ' this to return Nothing for a missing position.
              result = Nothing
            End If
            Return result
          End Get
        End Property

        ''' <summary>
        ''' Returns all BV_BESCHRBER children of this row from the same REFPKEY index lookup as the
        ''' default property, typed as BV_BESCHRBERRow. It creates nothing and yields no rows when
        ''' there are no children.
        ''' </summary>
        Public ReadOnly Property BV_BESCHRBER_Rows As IEnumerable(Of BV_BESCHRBERView.BV_BESCHRBERTable.BV_BESCHRBERRow)
          Get
            Dim ct As BV_BESCHRBERView.BV_BESCHRBERTable = DirectCast(GetSafeChildTableProperties("BV_BESCHRBER"), BV_BESCHRBERView.BV_BESCHRBERTable)
            Return ct.IndexContainer.GetIndex(ct.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of BV_BESCHRBERView.BV_BESCHRBERTable.BV_BESCHRBERRow)
          End Get
        End Property

        ''' <summary>
        ''' The getter calls BV_BESCHRBER_Row with ensureRow False, so reading past the last child
        ''' returns Nothing and adds no rows. The setter passes True, so writing at index 1 on a row
        ''' with no children first creates two child rows and then sets BESCHR on the second.
        ''' </summary>
        Public Property BESCHREl(index As Integer) As String
          Get
            Dim result = Me.BV_BESCHRBER_Row(index, False)
            If result IsNot Nothing Then
              Return result.BESCHR
            Else
              Return Nothing
            End If
          End Get
          Set(value As String)
            Me.BV_BESCHRBER_Row(index, True).BESCHR = value
          End Set
        End Property

        ''' <summary>
        ''' Same read and write behavior as BESCHREl, but for the AMTGEB field of the child row at
        ''' that position; a write can append child rows, and a read never does.
        ''' </summary>
        Public Property AMTGEBEl(index As Integer) As String
          Get
            Dim result = Me.BV_BESCHRBER_Row(index, False)
            If result IsNot Nothing Then
              Return result.AMTGEB
            Else
              Return Nothing
            End If
          End Get
          Set(value As String)
            Me.BV_BESCHRBER_Row(index, True).AMTGEB = value
          End Set
        End Property

        ''' <summary>
        ''' Same pattern for the HONORAR field. All three indexed properties share the child rows,
        ''' so writing HONORAREl(3) creates positions 0 to 3, which BESCHREl and AMTGEBEl then read
        ''' as existing rows.
        ''' </summary>
        Public Property HONORAREl(index As Integer) As String
          Get
            Dim result = Me.BV_BESCHRBER_Row(index, False)
            If result IsNot Nothing Then
              Return result.HONORAR
            Else
              Return Nothing
            End If
          End Get
          Set(value As String)
            Me.BV_BESCHRBER_Row(index, True).HONORAR = value
          End Set
        End Property
#End Region
      End Class
    End Class

  End Class
End Namespace
