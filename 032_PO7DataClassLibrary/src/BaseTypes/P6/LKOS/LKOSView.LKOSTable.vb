' Defines the typed table for LKOS records, nested in LKOSView, together with its typed row class.
' The constructor builds one ModelColumn per field and registers them in order. It then creates
' the dependent tables and links each one through a relation from this table's PKEY to that
' table's REFPKEY, and finishes with InitClass. LKOSRow properties read and write values through
' the column objects held by the owning LKOSTable. The indexed accessors find the child rows whose
' REFPKEY equals the row's PKEY, and can append new child rows when the requested position does
' not exist yet.
Option Strict Off
Option Explicit On

Imports PatConstants

Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Collections

Namespace BaseTypes.P6.LKOS
  Partial Public Class LKOSView
    Inherits ObroFen.Data.Specialized.ModelView

    Partial Public Class LKOSTable
      Inherits ObroFen.Data.Specialized.ModelTable
      ''' <summary>
      ''' The order of steps matters here. The column objects must exist before AddColumns registers
      ''' them. The child tables must exist before CreateRelation asks Me.Column for their REFPKEY
      ''' columns. InitClass runs last, when columns, children and relations are all in place. The
      ''' document is handed to the base constructor together with the table name "LKOS".
      ''' </summary>
      Public Sub New(ByVal document As LKOSDocument)
        MyBase.New("LKOS", document)
        ' PKEY is the only column flagged IsPKey. InitRow later fills it through PrimaryKeyColumn.
        ' Like every String column here, its default value is Nothing rather than an empty string.
        PKEYColumn = New ModelColumn(Of [String])("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
        ' Each DateTime column defaults to DateTime.MinValue, since DateTime cannot be Nothing.
        ' Callers cannot tell an unset date apart from an explicit MinValue by the value alone.
        DATUMÄN1Column = New ModelColumn(Of [DateTime])("DATUMÄN1", DateTime.MinValue, New ModelColumnFilter() {})
        USERÄN1Column = New ModelColumn(Of [String])("USERÄN1", Nothing, New ModelColumnFilter() {})
        DATUMÄN2Column = New ModelColumn(Of [DateTime])("DATUMÄN2", DateTime.MinValue, New ModelColumnFilter() {})
        USERÄN2Column = New ModelColumn(Of [String])("USERÄN2", Nothing, New ModelColumnFilter() {})
        DATUMÄN3Column = New ModelColumn(Of [DateTime])("DATUMÄN3", DateTime.MinValue, New ModelColumnFilter() {})
        USERÄN3Column = New ModelColumn(Of [String])("USERÄN3", Nothing, New ModelColumnFilter() {})
        DATUMZUColumn = New ModelColumn(Of [DateTime])("DATUMZU", DateTime.MinValue, New ModelColumnFilter() {})
        USERZUColumn = New ModelColumn(Of [String])("USERZU", Nothing, New ModelColumnFilter() {})
        STATUSColumn = New ModelColumn(Of [String])("STATUS", Nothing, New ModelColumnFilter() {})
        STATUSDATUMColumn = New ModelColumn(Of [DateTime])("STATUSDATUM", DateTime.MinValue, New ModelColumnFilter() {})
        BEZDATSEGColumn = New ModelColumn(Of [String])("BEZDATSEG", Nothing, New ModelColumnFilter() {})
        SPRSLColumn = New ModelColumn(Of [String])("SPRSL", Nothing, New ModelColumnFilter() {})
        AUSGDATUMColumn = New ModelColumn(Of [DateTime])("AUSGDATUM", DateTime.MinValue, New ModelColumnFilter() {})
        GEBOBEZColumn = New ModelColumn(Of [String])("GEBOBEZ", Nothing, New ModelColumnFilter() {})
        POSTXTColumn = New ModelColumn(Of [String])("POSTXT", Nothing, New ModelColumnFilter() {})
        ABGERPOSKYColumn = New ModelColumn(Of [String])("ABGERPOSKY", Nothing, New ModelColumnFilter() {})
        ' Decimal columns such as ANTEIL, OPPOSBETRAG and ISTZEIT default to Decimal.Zero. Every
        ' column is given an empty filter array, so none carries its own ModelColumnFilter.
        ANTEILColumn = New ModelColumn(Of [Decimal])("ANTEIL", Decimal.Zero, New ModelColumnFilter() {})
        STATUSUIDColumn = New ModelColumn(Of [String])("STATUSUID", Nothing, New ModelColumnFilter() {})
        OPWÄHRSLColumn = New ModelColumn(Of [String])("OPWÄHRSL", Nothing, New ModelColumnFilter() {})
        OPPOSBETRAGColumn = New ModelColumn(Of [Decimal])("OPPOSBETRAG", Decimal.Zero, New ModelColumnFilter() {})
        ' Integer columns default to 0. The code attaches no other meaning to their values, so any
        ' range rules live outside this table.
        ISMUSTERMASKEColumn = New ModelColumn(Of Integer)("ISMUSTERMASKE", 0, New ModelColumnFilter() {})
        ISTZEITColumn = New ModelColumn(Of [Decimal])("ISTZEIT", Decimal.Zero, New ModelColumnFilter() {})
        ISTLEISTUNGColumn = New ModelColumn(Of [String])("ISTLEISTUNG", Nothing, New ModelColumnFilter() {})
        ANSICHTV23LANGColumn = New ModelColumn(Of Integer)("ANSICHTV23LANG", 0, New ModelColumnFilter() {})
        OPKOKYColumn = New ModelColumn(Of [String])("OPKOKY", Nothing, New ModelColumnFilter() {})
        ZEITMESSUNGPKEYColumn = New ModelColumn(Of [String])("ZEITMESSUNGPKEY", Nothing, New ModelColumnFilter() {})
        NULLABRColumn = New ModelColumn(Of Integer)("NULLABR", 0, New ModelColumnFilter() {})
        ANSICHTV20LANGColumn = New ModelColumn(Of Integer)("ANSICHTV20LANG", 0, New ModelColumnFilter() {})
        REDATUMColumn = New ModelColumn(Of [DateTime])("REDATUM", DateTime.MinValue, New ModelColumnFilter() {})
        RENRColumn = New ModelColumn(Of [String])("RENR", Nothing, New ModelColumnFilter() {})
        COSTINDEXColumn = New ModelColumn(Of [String])("COSTINDEX", Nothing, New ModelColumnFilter() {})
        HINTXTColumn = New ModelColumn(Of [String])("HINTXT", Nothing, New ModelColumnFilter() {})
        ISTZEITBEZOGENColumn = New ModelColumn(Of Integer)("ISTZEITBEZOGEN", 0, New ModelColumnFilter() {})
        ' AddColumns registers the column objects assigned above, so it must follow those
        ' assignments. If it ran earlier, Columns.Add would receive Nothing for every field.
        Call AddColumns()
        ' Creates the thirteen dependent tables. The relations that follow look up their REFPKEY
        ' columns by table name, so this call must come first.
        Call CreateChildTables()
        ' Each relation pairs this table's PKEY column with the REFPKEY column of the named child
        ' table. The relation name is "LKOS_" followed by the child table name. All thirteen calls
        ' pass True as the last argument.
        Call CreateRelation("LKOS_LKOSST01", Columns.Column("PKEY"), Me.Column("LKOSST01", "REFPKEY"), True)
        Call CreateRelation("LKOS_LKOSST02", Columns.Column("PKEY"), Me.Column("LKOSST02", "REFPKEY"), True)
        Call CreateRelation("LKOS_LKOSST03", Columns.Column("PKEY"), Me.Column("LKOSST03", "REFPKEY"), True)
        Call CreateRelation("LKOS_MNGIDBER", Columns.Column("PKEY"), Me.Column("MNGIDBER", "REFPKEY"), True)
        Call CreateRelation("LKOS_ADRSNR", Columns.Column("PKEY"), Me.Column("ADRSNR", "REFPKEY"), True)
        Call CreateRelation("LKOS_GEBONR", Columns.Column("PKEY"), Me.Column("GEBONR", "REFPKEY"), True)
        Call CreateRelation("LKOS_GRUID", Columns.Column("PKEY"), Me.Column("GRUID", "REFPKEY"), True)
        Call CreateRelation("LKOS_PROJECT", Columns.Column("PKEY"), Me.Column("PROJECT", "REFPKEY"), True)
        Call CreateRelation("LKOS_USERDATAENIDBER", Columns.Column("PKEY"), Me.Column("USERDATAENIDBER", "REFPKEY"), True)
        Call CreateRelation("LKOS_USERDATZUIDBER", Columns.Column("PKEY"), Me.Column("USERDATZUIDBER", "REFPKEY"), True)
        Call CreateRelation("LKOS_UZ", Columns.Column("PKEY"), Me.Column("UZ", "REFPKEY"), True)
        Call CreateRelation("LKOS_ZTRGICD", Columns.Column("PKEY"), Me.Column("ZTRGICD", "REFPKEY"), True)
        ' The child table here is named "_RELA_RELA", so the relation name ends up with a double
        ' underscore.
        Call CreateRelation("LKOS__RELA_RELA", Columns.Column("PKEY"), Me.Column("_RELA_RELA", "REFPKEY"), True)

        ' Runs only after columns, child tables and relations exist, so any setup it does can rely
        ' on all three.
        Call InitClass()
      End Sub
      ''' <summary>
      ''' Creates an empty LKOSTable with the parameterless constructor and passes it to the base
      ''' InitClone. Whatever InitClone returns is typed as the base ModelTable.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New LKOSTable())
      End Function
      ''' <summary>
      ''' Adds the columns in the same order as the constructor creates them, so the Columns
      ''' collection follows this sequence. The constructor is the only caller shown.
      ''' </summary>
      Protected Sub AddColumns()
        Call Columns.Add(PKEYColumn)
        Call Columns.Add(DATUMÄN1Column)
        Call Columns.Add(USERÄN1Column)
        Call Columns.Add(DATUMÄN2Column)
        Call Columns.Add(USERÄN2Column)
        Call Columns.Add(DATUMÄN3Column)
        Call Columns.Add(USERÄN3Column)
        Call Columns.Add(DATUMZUColumn)
        Call Columns.Add(USERZUColumn)
        Call Columns.Add(STATUSColumn)
        Call Columns.Add(STATUSDATUMColumn)
        Call Columns.Add(BEZDATSEGColumn)
        Call Columns.Add(SPRSLColumn)
        Call Columns.Add(AUSGDATUMColumn)
        Call Columns.Add(GEBOBEZColumn)
        Call Columns.Add(POSTXTColumn)
        Call Columns.Add(ABGERPOSKYColumn)
        Call Columns.Add(ANTEILColumn)
        Call Columns.Add(STATUSUIDColumn)
        Call Columns.Add(OPWÄHRSLColumn)
        Call Columns.Add(OPPOSBETRAGColumn)
        Call Columns.Add(ISMUSTERMASKEColumn)
        Call Columns.Add(ISTZEITColumn)
        Call Columns.Add(ISTLEISTUNGColumn)
        Call Columns.Add(ANSICHTV23LANGColumn)
        Call Columns.Add(OPKOKYColumn)
        Call Columns.Add(ZEITMESSUNGPKEYColumn)
        Call Columns.Add(NULLABRColumn)
        Call Columns.Add(ANSICHTV20LANGColumn)
        Call Columns.Add(REDATUMColumn)
        Call Columns.Add(RENRColumn)
        Call Columns.Add(COSTINDEXColumn)
        Call Columns.Add(HINTXTColumn)
        Call Columns.Add(ISTZEITBEZOGENColumn)
      End Sub
      ''' <summary>
      ''' The instances are kept only in locals and are passed Me. The relations in the constructor
      ''' then reach them through this table by name. An override must still supply tables with the
      ''' thirteen names used by CreateRelation, each with a REFPKEY column.
      ''' </summary>
      Protected Overridable Sub CreateChildTables()
        Dim lkosst01Table As New LKOSST01View.LKOSST01Table(Me)
        Dim lkosst02Table As New LKOSST02View.LKOSST02Table(Me)
        Dim lkosst03Table As New LKOSST03View.LKOSST03Table(Me)
        Dim mngidberTable As New MNGIDBERView.MNGIDBERTable(Me)
        ' ADRSNR, GEBONR, GRUID, PROJECT, UZ and ZTRGICD are named without a view prefix. They
        ' resolve by name from this scope, while the LKOSST and MNGIDBER tables are reached
        ' through their own view classes.
        Dim adrsnrTable As New ADRSNRTable(Me)
        Dim gebonrTable As New GEBONRTable(Me)
        Dim gruidTable As New GRUIDTable(Me)
        Dim projectTable As New PROJECTTable(Me)
        ' USERDATAENIDBERTable and USERDATZUIDBERTable are nested in LKOSView itself, not in
        ' separate view classes.
        Dim userdataenidberTable As New LKOSView.USERDATAENIDBERTable(Me)
        Dim userdatzuidberTable As New LKOSView.USERDATZUIDBERTable(Me)
        Dim uzTable As New UZTable(Me)
        Dim ztrgicdTable As New ZTRGICDTable(Me)
        Dim _rela_relaTable As New _RELA_RELAView._RELA_RELATable(Me)
      End Sub
      ''' <summary>
      ''' Both arguments are ignored. Every call returns a new LKOSView built on this table,
      ''' whatever relation or parent row is passed.
      ''' </summary>
      Public Overloads Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
        Return New LKOSView(Me)
      End Function
      ''' <summary>
      ''' Writes initialPrimaryKeyValue into the primary key column of each new row. The column is
      ''' found through PrimaryKeyColumn rather than PKEYColumn.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = initialPrimaryKeyValue
        Return result
      End Function
      ''' <summary>
      ''' Builds a row bound to this table and runs it through InitRow. The row is not added to the
      ''' table here; the child accessors below call AddRow separately after NewRow.
      ''' </summary>
      Public Overloads Overrides Function NewRow() As ModelRowBase
        Return Me.InitRow(New LKOSRow(Me))
      End Function
      ''' <summary>
      ''' Must name the same class that NewRow creates, so code that checks row types agrees with
      ''' the rows it actually receives.
      ''' </summary>
      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(LKOSRow)
        End Get
      End Property
      ''' <summary>
      ''' Reports this table as a child table, even though it is itself the parent in the thirteen
      ''' relations built above.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind() As enumTableKind
        Get
          Return enumTableKind.ChildTable
        End Get

      End Property
      Partial Public Class LKOSRow
        Inherits ObroFen.Data.ModelRow
        ''' <summary>
        ''' The row is tied to the given table, and every property below reaches that table through
        ''' _container.
        ''' </summary>
        Public Sub New(ByVal table As LKOSTable)
          MyBase.New(table)
        End Sub
        ''' <summary>
        ''' Each property casts _container to LKOSTable and passes the matching column object to the
        ''' base Get or Set. If a row sits in a container of another type, the DirectCast throws
        ''' InvalidCastException.
        ''' </summary>
        Public Property [PKEY]() As [String]
          Get
            ' For a new row, this returns whatever InitRow stored from initialPrimaryKeyValue
            ' until a caller assigns a key.
            Return Me.[Get](Of [String])(DirectCast(_container, LKOSTable).[PKEYColumn])
          End Get
          Set(ByVal value As [String])
            Me.[Set](Of [String])(DirectCast(_container, LKOSTable).[PKEYColumn], value)
          End Set
        End Property

        ''' <summary>
        ''' The DateTime properties return DateTime.MinValue as the column default. Code reading
        ''' DATUMÄN1, REDATUM and the other dates should treat MinValue as an unset value.
        ''' </summary>
        Public Property [DATUMÄN1]() As [DateTime]
          Get
            Return Me.[Get](Of [DateTime])(DirectCast(_container, LKOSTable).[DATUMÄN1Column])
          End Get
          Set(ByVal value As [DateTime])
            Me.[Set](Of [DateTime])(DirectCast(_container, LKOSTable).[DATUMÄN1Column], value)
          End Set
        End Property

        Public Property [USERÄN1]() As [String]
          Get
            Return Me.[Get](Of [String])(DirectCast(_container, LKOSTable).[USERÄN1Column])
          End Get
          Set(ByVal value As [String])
            Me.[Set](Of [String])(DirectCast(_container, LKOSTable).[USERÄN1Column], value)
          End Set
        End Property

        Public Property [DATUMÄN2]() As [DateTime]
          Get
            Return Me.[Get](Of [DateTime])(DirectCast(_container, LKOSTable).[DATUMÄN2Column])
          End Get
          Set(ByVal value As [DateTime])
            Me.[Set](Of [DateTime])(DirectCast(_container, LKOSTable).[DATUMÄN2Column], value)
          End Set
        End Property

        Public Property [USERÄN2]() As [String]
          Get
            Return Me.[Get](Of [String])(DirectCast(_container, LKOSTable).[USERÄN2Column])
          End Get
          Set(ByVal value As [String])
            Me.[Set](Of [String])(DirectCast(_container, LKOSTable).[USERÄN2Column], value)
          End Set
        End Property

        Public Property [DATUMÄN3]() As [DateTime]
          Get
            Return Me.[Get](Of [DateTime])(DirectCast(_container, LKOSTable).[DATUMÄN3Column])
          End Get
          Set(ByVal value As [DateTime])
            Me.[Set](Of [DateTime])(DirectCast(_container, LKOSTable).[DATUMÄN3Column], value)
          End Set
        End Property

        Public Property [USERÄN3]() As [String]
          Get
            Return Me.[Get](Of [String])(DirectCast(_container, LKOSTable).[USERÄN3Column])
          End Get
          Set(ByVal value As [String])
            Me.[Set](Of [String])(DirectCast(_container, LKOSTable).[USERÄN3Column], value)
          End Set
        End Property

        Public Property [DATUMZU]() As [DateTime]
          Get
            Return Me.[Get](Of [DateTime])(DirectCast(_container, LKOSTable).[DATUMZUColumn])
          End Get
          Set(ByVal value As [DateTime])
            Me.[Set](Of [DateTime])(DirectCast(_container, LKOSTable).[DATUMZUColumn], value)
          End Set
        End Property

        Public Property [USERZU]() As [String]
          Get
            Return Me.[Get](Of [String])(DirectCast(_container, LKOSTable).[USERZUColumn])
          End Get
          Set(ByVal value As [String])
            Me.[Set](Of [String])(DirectCast(_container, LKOSTable).[USERZUColumn], value)
          End Set
        End Property

        Public Property [STATUS]() As [String]
          Get
            Return Me.[Get](Of [String])(DirectCast(_container, LKOSTable).[STATUSColumn])
          End Get
          Set(ByVal value As [String])
            Me.[Set](Of [String])(DirectCast(_container, LKOSTable).[STATUSColumn], value)
          End Set
        End Property

        Public Property [STATUSDATUM]() As [DateTime]
          Get
            Return Me.[Get](Of [DateTime])(DirectCast(_container, LKOSTable).[STATUSDATUMColumn])
          End Get
          Set(ByVal value As [DateTime])
            Me.[Set](Of [DateTime])(DirectCast(_container, LKOSTable).[STATUSDATUMColumn], value)
          End Set
        End Property

        Public Property [BEZDATSEG]() As [String]
          Get
            Return Me.[Get](Of [String])(DirectCast(_container, LKOSTable).[BEZDATSEGColumn])
          End Get
          Set(ByVal value As [String])
            Me.[Set](Of [String])(DirectCast(_container, LKOSTable).[BEZDATSEGColumn], value)
          End Set
        End Property

        Public Property [SPRSL]() As [String]
          Get
            Return Me.[Get](Of [String])(DirectCast(_container, LKOSTable).[SPRSLColumn])
          End Get
          Set(ByVal value As [String])
            Me.[Set](Of [String])(DirectCast(_container, LKOSTable).[SPRSLColumn], value)
          End Set
        End Property

        Public Property [AUSGDATUM]() As [DateTime]
          Get
            Return Me.[Get](Of [DateTime])(DirectCast(_container, LKOSTable).[AUSGDATUMColumn])
          End Get
          Set(ByVal value As [DateTime])
            Me.[Set](Of [DateTime])(DirectCast(_container, LKOSTable).[AUSGDATUMColumn], value)
          End Set
        End Property

        Public Property [GEBOBEZ]() As [String]
          Get
            Return Me.[Get](Of [String])(DirectCast(_container, LKOSTable).[GEBOBEZColumn])
          End Get
          Set(ByVal value As [String])
            Me.[Set](Of [String])(DirectCast(_container, LKOSTable).[GEBOBEZColumn], value)
          End Set
        End Property

        Public Property [POSTXT]() As [String]
          Get
            Return Me.[Get](Of [String])(DirectCast(_container, LKOSTable).[POSTXTColumn])
          End Get
          Set(ByVal value As [String])
            Me.[Set](Of [String])(DirectCast(_container, LKOSTable).[POSTXTColumn], value)
          End Set
        End Property

        Public Property [ABGERPOSKY]() As [String]
          Get
            Return Me.[Get](Of [String])(DirectCast(_container, LKOSTable).[ABGERPOSKYColumn])
          End Get
          Set(ByVal value As [String])
            Me.[Set](Of [String])(DirectCast(_container, LKOSTable).[ABGERPOSKYColumn], value)
          End Set
        End Property

        ''' <summary>
        ''' Decimal values go through Get(Of Decimal) and Set(Of Decimal) unchanged. This class
        ''' applies no rounding or range check.
        ''' </summary>
        Public Property [ANTEIL]() As [Decimal]
          Get
            Return Me.[Get](Of [Decimal])(DirectCast(_container, LKOSTable).[ANTEILColumn])
          End Get
          Set(ByVal value As [Decimal])
            Me.[Set](Of [Decimal])(DirectCast(_container, LKOSTable).[ANTEILColumn], value)
          End Set
        End Property

        Public Property [STATUSUID]() As [String]
          Get
            Return Me.[Get](Of [String])(DirectCast(_container, LKOSTable).[STATUSUIDColumn])
          End Get
          Set(ByVal value As [String])
            Me.[Set](Of [String])(DirectCast(_container, LKOSTable).[STATUSUIDColumn], value)
          End Set
        End Property

        Public Property [OPWÄHRSL]() As [String]
          Get
            Return Me.[Get](Of [String])(DirectCast(_container, LKOSTable).[OPWÄHRSLColumn])
          End Get
          Set(ByVal value As [String])
            Me.[Set](Of [String])(DirectCast(_container, LKOSTable).[OPWÄHRSLColumn], value)
          End Set
        End Property

        Public Property [OPPOSBETRAG]() As [Decimal]
          Get
            Return Me.[Get](Of [Decimal])(DirectCast(_container, LKOSTable).[OPPOSBETRAGColumn])
          End Get
          Set(ByVal value As [Decimal])
            Me.[Set](Of [Decimal])(DirectCast(_container, LKOSTable).[OPPOSBETRAGColumn], value)
          End Set
        End Property

        ''' <summary>
        ''' The Integer properties follow the same get and set pattern. Their value is only 0 by
        ''' default, and nothing here limits them to particular values.
        ''' </summary>
        Public Property [ISMUSTERMASKE]() As Integer
          Get
            Return Me.[Get](Of Integer)(DirectCast(_container, LKOSTable).[ISMUSTERMASKEColumn])
          End Get
          Set(ByVal value As Integer)
            Me.[Set](Of Integer)(DirectCast(_container, LKOSTable).[ISMUSTERMASKEColumn], value)
          End Set
        End Property

        Public Property [ISTZEIT]() As [Decimal]
          Get
            Return Me.[Get](Of [Decimal])(DirectCast(_container, LKOSTable).[ISTZEITColumn])
          End Get
          Set(ByVal value As [Decimal])
            Me.[Set](Of [Decimal])(DirectCast(_container, LKOSTable).[ISTZEITColumn], value)
          End Set
        End Property

        Public Property [ISTLEISTUNG]() As [String]
          Get
            Return Me.[Get](Of [String])(DirectCast(_container, LKOSTable).[ISTLEISTUNGColumn])
          End Get
          Set(ByVal value As [String])
            Me.[Set](Of [String])(DirectCast(_container, LKOSTable).[ISTLEISTUNGColumn], value)
          End Set
        End Property

        Public Property [ANSICHTV23LANG]() As Integer
          Get
            Return Me.[Get](Of Integer)(DirectCast(_container, LKOSTable).[ANSICHTV23LANGColumn])
          End Get
          Set(ByVal value As Integer)
            Me.[Set](Of Integer)(DirectCast(_container, LKOSTable).[ANSICHTV23LANGColumn], value)
          End Set
        End Property

        Public Property [OPKOKY]() As [String]
          Get
            Return Me.[Get](Of [String])(DirectCast(_container, LKOSTable).[OPKOKYColumn])
          End Get
          Set(ByVal value As [String])
            Me.[Set](Of [String])(DirectCast(_container, LKOSTable).[OPKOKYColumn], value)
          End Set
        End Property

        Public Property [ZEITMESSUNGPKEY]() As [String]
          Get
            Return Me.[Get](Of [String])(DirectCast(_container, LKOSTable).[ZEITMESSUNGPKEYColumn])
          End Get
          Set(ByVal value As [String])
            Me.[Set](Of [String])(DirectCast(_container, LKOSTable).[ZEITMESSUNGPKEYColumn], value)
          End Set
        End Property

        Public Property [NULLABR]() As Integer
          Get
            Return Me.[Get](Of Integer)(DirectCast(_container, LKOSTable).[NULLABRColumn])
          End Get
          Set(ByVal value As Integer)
            Me.[Set](Of Integer)(DirectCast(_container, LKOSTable).[NULLABRColumn], value)
          End Set
        End Property

        Public Property [ANSICHTV20LANG]() As Integer
          Get
            Return Me.[Get](Of Integer)(DirectCast(_container, LKOSTable).[ANSICHTV20LANGColumn])
          End Get
          Set(ByVal value As Integer)
            Me.[Set](Of Integer)(DirectCast(_container, LKOSTable).[ANSICHTV20LANGColumn], value)
          End Set
        End Property

        ''' <summary>
        ''' REDATUM and RENR sit next to each other but are stored in separate columns. Setting one
        ''' does not touch the other.
        ''' </summary>
        Public Property [REDATUM]() As [DateTime]
          Get
            Return Me.[Get](Of [DateTime])(DirectCast(_container, LKOSTable).[REDATUMColumn])
          End Get
          Set(ByVal value As [DateTime])
            Me.[Set](Of [DateTime])(DirectCast(_container, LKOSTable).[REDATUMColumn], value)
          End Set
        End Property

        Public Property [RENR]() As [String]
          Get
            Return Me.[Get](Of [String])(DirectCast(_container, LKOSTable).[RENRColumn])
          End Get
          Set(ByVal value As [String])
            Me.[Set](Of [String])(DirectCast(_container, LKOSTable).[RENRColumn], value)
          End Set
        End Property

        Public Property [COSTINDEX]() As [String]
          Get
            Return Me.[Get](Of [String])(DirectCast(_container, LKOSTable).[COSTINDEXColumn])
          End Get
          Set(ByVal value As [String])
            Me.[Set](Of [String])(DirectCast(_container, LKOSTable).[COSTINDEXColumn], value)
          End Set
        End Property

        Public Property [HINTXT]() As [String]
          Get
            Return Me.[Get](Of [String])(DirectCast(_container, LKOSTable).[HINTXTColumn])
          End Get
          Set(ByVal value As [String])
            Me.[Set](Of [String])(DirectCast(_container, LKOSTable).[HINTXTColumn], value)
          End Set
        End Property

        ''' <summary>
        ''' This is the last scalar column. Any new column needs a field, a constructor line, an
        ''' AddColumns entry and a property like this one.
        ''' </summary>
        Public Property [ISTZEITBEZOGEN]() As Integer
          Get
            Return Me.[Get](Of Integer)(DirectCast(_container, LKOSTable).[ISTZEITBEZOGENColumn])
          End Get
          Set(ByVal value As Integer)
            Me.[Set](Of Integer)(DirectCast(_container, LKOSTable).[ISTZEITBEZOGENColumn], value)
          End Set
        End Property

        ''' <summary>
        ''' This is the class's Default property, so row(i) and row(i, True) map to it. Example:
        ''' with one child row and rowIndex 3, ensureRow True appends rows with IDX 1, 2 and 3, then
        ''' returns the row with IDX 3. With ensureRow False it returns Nothing.
        ''' </summary>
        Default Public ReadOnly Property LKOSST01_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As LKOSST01View.LKOSST01Table.LKOSST01Row
          Get
            Dim result As LKOSST01View.LKOSST01Table.LKOSST01Row
            ' Looks up the child table by the name used in CreateChildTables and casts it to the
            ' LKOSST01 table type so that its REFPKEY column can be used.
            Dim childTable = DirectCast(GetSafeChildTableProperties("LKOSST01"), LKOSST01View.LKOSST01Table)
            ' Uses the index on REFPKEY to collect the child rows whose REFPKEY equals this row's
            ' PKEY. The collection is fetched once and read again in the loop below.
            Dim rows As ModelRowCollection = DirectCast(childTable, ModelRowContainer).IndexContainer.GetIndex({childTable.REFPKEYColumn}).Rows({PKEY})
            ' When the position exists, the row at that position in the index's collection is
            ' returned. It is not compared against IDX.
            If (rows.Count > rowIndex) Then
              result = DirectCast(rows(rowIndex), LKOSST01View.LKOSST01Table.LKOSST01Row)
            ElseIf ensureRow Then
              ' The loop checks its condition only after each addition, so it adds at least one
              ' row. It ends only if rows grows with each AddRow.
              Do
                result = DirectCast(childTable.NewRow(), LKOSST01View.LKOSST01Table.LKOSST01Row)
                ' Each new child gets a fresh GUID in "N" format, which is 32 hex digits without
                ' hyphens, as its own key.
                result.PKEY = System.Guid.NewGuid().ToString("N")
                result.REFPKEY = PKEY
                ' IDX is set to the count before adding, so appended rows get consecutive
                ' positions starting at the current count. For example, with 2 existing rows the
                ' next one gets IDX 2.
                result.IDX = rows.Count
                ' NewRow only builds the row. AddRow is what puts it into the child table and
                ' makes it appear in rows.
                Call DirectCast(childTable, ObroFen.Data.ModelTable).AddRow(result)
              Loop Until rows.Count > rowIndex
            Else
              ' Without ensureRow, a missing position gives Nothing and the table is left
              ' unchanged.
              result = Nothing
            End If
            Return result
          End Get
        End Property

        ''' <summary>
        ''' Uses the same REFPKEY lookup as LKOSST01_Row but never creates rows. A row with no
        ''' children yields an empty sequence.
        ''' </summary>
        Public ReadOnly Property LKOSST01_Rows() As IEnumerable(Of LKOSST01View.LKOSST01Table.LKOSST01Row)
          Get
            Dim childTable = DirectCast(GetSafeChildTableProperties("LKOSST01"), LKOSST01View.LKOSST01Table)
            ' AsEnumerable(Of T) exposes the index's collection as typed LKOSST01 rows, so callers
            ' need no casts.
            Return DirectCast(childTable, ModelRowContainer).IndexContainer.GetIndex({childTable.REFPKEYColumn}).Rows({PKEY}).AsEnumerable(Of LKOSST01View.LKOSST01Table.LKOSST01Row)()
          End Get
        End Property

        ''' <summary>
        ''' Works like LKOSST01_Row but against the LKOSST02 child table. It is not a Default
        ''' property, so it must be called by name.
        ''' </summary>
        Public ReadOnly Property LKOSST02_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As LKOSST02View.LKOSST02Table.LKOSST02Row
          Get
            Dim result As LKOSST02View.LKOSST02Table.LKOSST02Row
            Dim childTable = DirectCast(GetSafeChildTableProperties("LKOSST02"), LKOSST02View.LKOSST02Table)
            Dim rows As ModelRowCollection = DirectCast(childTable, ModelRowContainer).IndexContainer.GetIndex({childTable.REFPKEYColumn}).Rows({PKEY})
            If (rows.Count > rowIndex) Then
              result = DirectCast(rows(rowIndex), LKOSST02View.LKOSST02Table.LKOSST02Row)
            ElseIf ensureRow Then
              ' Appends LKOSST02 rows, each with a GUID key, this row's PKEY as REFPKEY and the
              ' current count as IDX, until the requested position exists.
              Do
                result = DirectCast(childTable.NewRow(), LKOSST02View.LKOSST02Table.LKOSST02Row)
                result.PKEY = System.Guid.NewGuid().ToString("N")
                result.REFPKEY = PKEY
                result.IDX = rows.Count
                Call DirectCast(childTable, ObroFen.Data.ModelTable).AddRow(result)
              Loop Until rows.Count > rowIndex
            Else
              result = Nothing
            End If
            Return result
          End Get
        End Property

        ''' <summary>
        ''' Returns the LKOSST02 children of this row without creating any. The result is empty when
        ''' none reference this PKEY.
        ''' </summary>
        Public ReadOnly Property LKOSST02_Rows() As IEnumerable(Of LKOSST02View.LKOSST02Table.LKOSST02Row)
          Get
            Dim childTable = DirectCast(GetSafeChildTableProperties("LKOSST02"), LKOSST02View.LKOSST02Table)
            Return DirectCast(childTable, ModelRowContainer).IndexContainer.GetIndex({childTable.REFPKEYColumn}).Rows({PKEY}).AsEnumerable(Of LKOSST02View.LKOSST02Table.LKOSST02Row)()
          End Get
        End Property

        ''' <summary>
        ''' Works like LKOSST01_Row for the LKOSST03 child table. It returns the existing row,
        ''' appends rows up to rowIndex when ensureRow is True, or returns Nothing.
        ''' </summary>
        Public ReadOnly Property LKOSST03_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As LKOSST03View.LKOSST03Table.LKOSST03Row
          Get
            Dim result As LKOSST03View.LKOSST03Table.LKOSST03Row
            Dim childTable = DirectCast(GetSafeChildTableProperties("LKOSST03"), LKOSST03View.LKOSST03Table)
            Dim rows As ModelRowCollection = DirectCast(childTable, ModelRowContainer).IndexContainer.GetIndex({childTable.REFPKEYColumn}).Rows({PKEY})
            If (rows.Count > rowIndex) Then
              result = DirectCast(rows(rowIndex), LKOSST03View.LKOSST03Table.LKOSST03Row)
            ElseIf ensureRow Then
              Do
                result = DirectCast(childTable.NewRow(), LKOSST03View.LKOSST03Table.LKOSST03Row)
                result.PKEY = System.Guid.NewGuid().ToString("N")
                result.REFPKEY = PKEY
                ' As in the other accessors, IDX follows the current count. A child created for
                ' position 0 in an empty set therefore gets IDX 0.
                result.IDX = rows.Count
                Call DirectCast(childTable, ObroFen.Data.ModelTable).AddRow(result)
              Loop Until rows.Count > rowIndex
            Else
              result = Nothing
            End If
            Return result
          End Get
        End Property

      End Class
    End Class
  End Class
End Namespace
