' Models BV_AUFT records, each owning detail rows in four tables (AUFTBETRAGBER, AUFTKENNZBER,
' AUFTPERSONBER, AUFTUSTBER) that point back through REFPKEY to the owner's PKEY. BV_AUFTTable
' builds its columns, creates the four detail tables with itself as parent and then links them,
' and its CreateView picks a BV_AUFTView constructor from the parent row's runtime type.
' BV_AUFTView flattens the detail data into twenty string columns, five per detail table, created
' in CreateColumns and read through BV_AUFTRowView. BV_AUFTRow finds or creates its detail rows
' through an index on REFPKEY, and its code setters keep a detail row's VALUEDB and VALUE equal.
Imports PatConstants
Imports ObroFen
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Collections.Generic
Imports ObroFen.Common.CommonFunctions
Imports ObroFen.TypeInfos

Namespace BaseTypes.PW.RENNETO

#Region "Model"

  Partial Public Class BV_AUFTView
    Inherits ObroFen.Data.Specialized.ModelView


#Region "Constructors"

    ''' <summary>
    ''' Erzeugt eine leere Datenmenge
    ''' </summary>
    <CLSCompliant(False)> Public Sub New(ByVal mt As BV_AUFTTable)
      ' Creates the view over the whole BV_AUFT table with no parent focus. Every constructor of
      ' this view passes the same name, "P5RENNETO_BV_AUFT", to the base.
      MyBase.New("P5RENNETO_BV_AUFT", mt)
    End Sub

    ''' <summary>
    ''' Creates a View focused on a specified Parent Row
    ''' </summary>
    <CLSCompliant(False)> Public Sub New(ByVal parentRow As PO7DataClassLibrary.BaseTypes.PW.RENNETO.P5RENNETOView.P5RENNETORowView, ByVal relation As ObroFen.Data.ModelRelation)
      ' Focuses the view on a P5RENNETO row view. CreateView picks this overload when its parentRow
      ' is a P5RENNETORowView.
      MyBase.New("P5RENNETO_BV_AUFT", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Creates a View focused on a specified Parent Row
    ''' </summary>
    <CLSCompliant(False)> Public Sub New(ByVal parentRow As PO7DataClassLibrary.BaseTypes.PW.RENNETO.P5RENNETOView.P5RENNETOTable.P5RENNETORow, ByVal relation As ObroFen.Data.ModelRelation)
      ' Same focus as the overload above, but for a P5RENNETO table row rather than its row view.
      MyBase.New("P5RENNETO_BV_AUFT", parentRow, relation)
    End Sub


    ''' <summary>
    ''' Creates a View focused on a specified Parent Row
    ''' </summary>
    <CLSCompliant(False)> Public Sub New(ByVal parentRow As PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.BV_AUFTRowView, ByVal relation As ObroFen.Data.ModelRelation)
      ' Focuses the view on a BV_AUFT row view, so a BV_AUFT row can act as parent of another
      ' BV_AUFT view. CreateView picks this overload when parentRow is a BV_AUFTRowView.
      MyBase.New("P5RENNETO_BV_AUFT", parentRow, relation)
    End Sub


    ''' <summary>
    ''' Creates a View focused on a specified Parent Row
    ''' </summary>
    <CLSCompliant(False)> Public Sub New(ByVal parentRow As PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.BV_AUFTTable.BV_AUFTRow, ByVal relation As ObroFen.Data.ModelRelation)
      ' Same focus as the overload above, but for a BV_AUFT table row. CreateView picks it when
      ' parentRow is a BV_AUFTRow rather than its row view.
      MyBase.New("P5RENNETO_BV_AUFT", parentRow, relation)
    End Sub

#End Region

#Region "Populate ModelView from ModelTable"

    ''' <summary>
    ''' Builds the view's twenty columns from the four detail tables. Each ModelColumn pairs a view
    ''' column name (detail table name, underscore, detail column name) with the detail table's own
    ''' column object. Each new column is stored in its protected field and also added to Columns.
    ''' Those fields stay Nothing until this method has run, so the public ...Column properties and
    ''' every BV_AUFTRowView accessor depend on it having run first. Columns are added table by
    ''' table, five per table, in the order VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM,
    ''' VALUEDB.
    ''' </summary>
    Protected Overrides Sub CreateColumns()


      ' Each detail table is fetched from _tables under the same string its constructor passes to
      ' its base, here "AUFTBETRAGBER". DirectCast raises InvalidCastException if the stored entry
      ' is of another type. Renaming a detail table means changing this string, the constructor's
      ' string and the CreateRelation calls together.
      Dim TableAUFTBETRAGBER As PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTBETRAGBERTable = DirectCast(Me._tables.Value("AUFTBETRAGBER"), BaseTypes.PW.RENNETO.BV_AUFTView.AUFTBETRAGBERTable)
      Dim TableAUFTKENNZBER As PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTKENNZBERTable = DirectCast(Me._tables.Value("AUFTKENNZBER"), BaseTypes.PW.RENNETO.BV_AUFTView.AUFTKENNZBERTable)
      Dim TableAUFTPERSONBER As PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTPERSONBERTable = DirectCast(Me._tables.Value("AUFTPERSONBER"), BaseTypes.PW.RENNETO.BV_AUFTView.AUFTPERSONBERTable)
      ' The four typed locals exist only so the column objects below can be reached as fields such
      ' as VALUEColumn instead of by name.
      Dim TableAUFTUSTBER As PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTUSTBERTable = DirectCast(Me._tables.Value("AUFTUSTBER"), BaseTypes.PW.RENNETO.BV_AUFTView.AUFTUSTBERTable)

      ' The view column name here must stay in step with the field it is stored in and with the
      ' BV_AUFTRowView property that reads that field. For example, "AUFTBETRAGBER_VALUE" goes
      ' into _AUFTBETRAGBER_VALUEColumn, which BV_AUFTRowView.AUFTBETRAGBER_VALUE uses.
      Me._AUFTBETRAGBER_VALUEColumn = New ModelColumn(Of String, String)("AUFTBETRAGBER_VALUE", TableAUFTBETRAGBER.VALUEColumn)
      Me.Columns.Add(Me._AUFTBETRAGBER_VALUEColumn)

      Me._AUFTBETRAGBER_VALUEFICColumn = New ModelColumn(Of String, String)("AUFTBETRAGBER_VALUEFIC", TableAUFTBETRAGBER.VALUEFICColumn)
      Me.Columns.Add(Me._AUFTBETRAGBER_VALUEFICColumn)

      Me._AUFTBETRAGBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("AUFTBETRAGBER_VALUEQMODE", TableAUFTBETRAGBER.VALUEQMODEColumn)
      Me.Columns.Add(Me._AUFTBETRAGBER_VALUEQMODEColumn)

      Me._AUFTBETRAGBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("AUFTBETRAGBER_VALUEINFOCONDPARAM", TableAUFTBETRAGBER.VALUEINFOCONDPARAMColumn)
      Me.Columns.Add(Me._AUFTBETRAGBER_VALUEINFOCONDPARAMColumn)

      ' The VALUEDB column comes last for each table. Its row-view property carries the bare
      ' DisplayName "AUFTBETRAGBER", while the VALUE column's property is shown as
      ' "AUFTBETRAGBER_DESC".
      Me._AUFTBETRAGBER_VALUEDBColumn = New ModelColumn(Of String, String)("AUFTBETRAGBER_VALUEDB", TableAUFTBETRAGBER.VALUEDBColumn)
      Me.Columns.Add(Me._AUFTBETRAGBER_VALUEDBColumn)

      ' AUFTKENNZBER follows the same five-column pattern. Each line must use TableAUFTKENNZBER;
      ' taking a column from another table variable would bind this view column to another detail
      ' table's data.
      Me._AUFTKENNZBER_VALUEColumn = New ModelColumn(Of String, String)("AUFTKENNZBER_VALUE", TableAUFTKENNZBER.VALUEColumn)
      Me.Columns.Add(Me._AUFTKENNZBER_VALUEColumn)

      Me._AUFTKENNZBER_VALUEFICColumn = New ModelColumn(Of String, String)("AUFTKENNZBER_VALUEFIC", TableAUFTKENNZBER.VALUEFICColumn)
      Me.Columns.Add(Me._AUFTKENNZBER_VALUEFICColumn)

      Me._AUFTKENNZBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("AUFTKENNZBER_VALUEQMODE", TableAUFTKENNZBER.VALUEQMODEColumn)
      Me.Columns.Add(Me._AUFTKENNZBER_VALUEQMODEColumn)

      Me._AUFTKENNZBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("AUFTKENNZBER_VALUEINFOCONDPARAM", TableAUFTKENNZBER.VALUEINFOCONDPARAMColumn)
      Me.Columns.Add(Me._AUFTKENNZBER_VALUEINFOCONDPARAMColumn)

      Me._AUFTKENNZBER_VALUEDBColumn = New ModelColumn(Of String, String)("AUFTKENNZBER_VALUEDB", TableAUFTKENNZBER.VALUEDBColumn)
      Me.Columns.Add(Me._AUFTKENNZBER_VALUEDBColumn)

      ' The AUFTPERSONBER block, built from TableAUFTPERSONBER in the same order as the blocks
      ' before it.
      Me._AUFTPERSONBER_VALUEColumn = New ModelColumn(Of String, String)("AUFTPERSONBER_VALUE", TableAUFTPERSONBER.VALUEColumn)
      Me.Columns.Add(Me._AUFTPERSONBER_VALUEColumn)

      Me._AUFTPERSONBER_VALUEFICColumn = New ModelColumn(Of String, String)("AUFTPERSONBER_VALUEFIC", TableAUFTPERSONBER.VALUEFICColumn)
      Me.Columns.Add(Me._AUFTPERSONBER_VALUEFICColumn)

      Me._AUFTPERSONBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("AUFTPERSONBER_VALUEQMODE", TableAUFTPERSONBER.VALUEQMODEColumn)
      Me.Columns.Add(Me._AUFTPERSONBER_VALUEQMODEColumn)

      Me._AUFTPERSONBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("AUFTPERSONBER_VALUEINFOCONDPARAM", TableAUFTPERSONBER.VALUEINFOCONDPARAMColumn)
      Me.Columns.Add(Me._AUFTPERSONBER_VALUEINFOCONDPARAMColumn)

      Me._AUFTPERSONBER_VALUEDBColumn = New ModelColumn(Of String, String)("AUFTPERSONBER_VALUEDB", TableAUFTPERSONBER.VALUEDBColumn)
      Me.Columns.Add(Me._AUFTPERSONBER_VALUEDBColumn)

      ' The AUFTUSTBER block is the last of the four. After it, this method has added 4 tables × 5
      ' columns = 20 columns.
      Me._AUFTUSTBER_VALUEColumn = New ModelColumn(Of String, String)("AUFTUSTBER_VALUE", TableAUFTUSTBER.VALUEColumn)
      Me.Columns.Add(Me._AUFTUSTBER_VALUEColumn)

      Me._AUFTUSTBER_VALUEFICColumn = New ModelColumn(Of String, String)("AUFTUSTBER_VALUEFIC", TableAUFTUSTBER.VALUEFICColumn)
      Me.Columns.Add(Me._AUFTUSTBER_VALUEFICColumn)

      Me._AUFTUSTBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("AUFTUSTBER_VALUEQMODE", TableAUFTUSTBER.VALUEQMODEColumn)
      Me.Columns.Add(Me._AUFTUSTBER_VALUEQMODEColumn)

      Me._AUFTUSTBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("AUFTUSTBER_VALUEINFOCONDPARAM", TableAUFTUSTBER.VALUEINFOCONDPARAMColumn)
      Me.Columns.Add(Me._AUFTUSTBER_VALUEINFOCONDPARAMColumn)

      Me._AUFTUSTBER_VALUEDBColumn = New ModelColumn(Of String, String)("AUFTUSTBER_VALUEDB", TableAUFTUSTBER.VALUEDBColumn)
      ' This is the last field filled here. Any new detail column needs a line pair like this, a
      ' protected field, a public property and a BV_AUFTRowView accessor.
      Me.Columns.Add(Me._AUFTUSTBER_VALUEDBColumn)

    End Sub

#End Region


#Region "Public Properties"

    ''' <summary>
    ''' Returns the field set in CreateColumns, or Nothing if that method has not yet run. Every
    ''' ...Column property below behaves the same way.
    ''' </summary>
    Public ReadOnly Property AUFTBETRAGBER_VALUEColumn() As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return Me._AUFTBETRAGBER_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property AUFTBETRAGBER_VALUEFICColumn() As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return Me._AUFTBETRAGBER_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property AUFTBETRAGBER_VALUEQMODEColumn() As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return Me._AUFTBETRAGBER_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property AUFTBETRAGBER_VALUEINFOCONDPARAMColumn() As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return Me._AUFTBETRAGBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    ''' <summary>
    ''' Column for the AUFTBETRAGBER detail row's VALUEDB. BV_AUFTRowView.AUFTBETRAGBER_VALUEDB
    ''' reads and writes through it.
    ''' </summary>
    Public ReadOnly Property AUFTBETRAGBER_VALUEDBColumn() As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return Me._AUFTBETRAGBER_VALUEDBColumn
      End Get
    End Property

    ''' <summary>
    ''' The AUFTKENNZBER group of five properties mirrors the AUFTBETRAGBER group, field for field.
    ''' </summary>
    Public ReadOnly Property AUFTKENNZBER_VALUEColumn() As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return Me._AUFTKENNZBER_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property AUFTKENNZBER_VALUEFICColumn() As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return Me._AUFTKENNZBER_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property AUFTKENNZBER_VALUEQMODEColumn() As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return Me._AUFTKENNZBER_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property AUFTKENNZBER_VALUEINFOCONDPARAMColumn() As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return Me._AUFTKENNZBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property AUFTKENNZBER_VALUEDBColumn() As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return Me._AUFTKENNZBER_VALUEDBColumn
      End Get
    End Property

    ''' <summary>
    ''' The AUFTPERSONBER group also returns fields filled by CreateColumns, in the same five-column
    ''' layout.
    ''' </summary>
    Public ReadOnly Property AUFTPERSONBER_VALUEColumn() As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return Me._AUFTPERSONBER_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property AUFTPERSONBER_VALUEFICColumn() As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return Me._AUFTPERSONBER_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property AUFTPERSONBER_VALUEQMODEColumn() As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return Me._AUFTPERSONBER_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property AUFTPERSONBER_VALUEINFOCONDPARAMColumn() As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return Me._AUFTPERSONBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property AUFTPERSONBER_VALUEDBColumn() As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return Me._AUFTPERSONBER_VALUEDBColumn
      End Get
    End Property

    ''' <summary>
    ''' The AUFTUSTBER group, last of the four, with the same layout.
    ''' </summary>
    Public ReadOnly Property AUFTUSTBER_VALUEColumn() As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return Me._AUFTUSTBER_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property AUFTUSTBER_VALUEFICColumn() As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return Me._AUFTUSTBER_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property AUFTUSTBER_VALUEQMODEColumn() As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return Me._AUFTUSTBER_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property AUFTUSTBER_VALUEINFOCONDPARAMColumn() As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return Me._AUFTUSTBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    ''' <summary>
    ''' Last public column property. Its field is the last one CreateColumns assigns.
    ''' </summary>
    Public ReadOnly Property AUFTUSTBER_VALUEDBColumn() As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return Me._AUFTUSTBER_VALUEDBColumn
      End Get
    End Property

#End Region

#Region "Private/Protected Declarations and Properties"

    ''' <summary>
    ''' Wraps an inner table row in a BV_AUFTRowView bound to this view. The DirectCast requires
    ''' innerRow to be a BV_AUFTRow, which is the type BV_AUFTTable.NewRow builds; any other
    ''' ModelRowBase raises InvalidCastException here.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
      Return New BV_AUFTView.BV_AUFTRowView(Me, DirectCast(innerRow, BV_AUFTView.BV_AUFTTable.BV_AUFTRow))
    End Function

    ''' <summary>
    ''' Reports BV_AUFTRowView, the type NewRow builds. The two must be changed together so the
    ''' declared row type matches the actual rows.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(BV_AUFTView.BV_AUFTRowView)
      End Get
    End Property

#End Region

#Region "Embedded classes"

#Region "TableClass"

    ''' <summary>
    ''' Table of BV_AUFT rows with the columns IDX, PKEY and REFPKEY. Only the constructor taking a
    ''' P5RENNETOTable creates the four detail tables and their relations. The protected
    ''' parameterless constructor, which Clone uses, adds just the three columns.
    ''' </summary>
    Public Class BV_AUFTTable
      Inherits ObroFen.Data.Specialized.ModelTable

#Region "Column Member variables"

      ''' <summary>
      ''' The column fields are ReadOnly and can only be assigned in a constructor. That is why both
      ''' constructors repeat the same three creation lines instead of sharing a helper.
      ''' </summary>
      Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of System.Int32)
      Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
      ''' <summary>
      ''' REFPKEY is an ordinary column of this table. The relations below run from this table's
      ''' PKEY to the detail tables' REFPKEY, not from this column.
      ''' </summary>
      Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)

#End Region

#Region "Constructors"

      ''' <summary>
      ''' Standard Constructor
      ''' </summary>
      <CLSCompliant(False)> Protected Sub New()

        ' Gives the base the table name "BV_AUFT" with no parent table.
        MyBase.New("BV_AUFT")

        ' IDX defaults to 0, while PKEY and REFPKEY default to Nothing.
        Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of System.Int32)("IDX", 0)
        ' PKEY is the only column flagged IsPKey. InitRow fills the table's PrimaryKeyColumn with
        ' each new row's RowIdentifier.
        Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("PKEY", Nothing) With {.IsPKey=True}
        Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("REFPKEY", Nothing)

        ' AddColumns adds the three fields, which are Nothing until the assignments above, so it
        ' must follow them.
        Me.AddColumns()
        ' InitClass runs last in every constructor of this file, after all columns exist and, in
        ' the relation constructor, after all relations exist.
        Me.InitClass()

      End Sub

      ''' <summary>
      ''' Constructor for creating relations
      ''' </summary>
      <CLSCompliant(False)> Public Sub New(ByVal parentTable As PO7DataClassLibrary.BaseTypes.PW.RENNETO.P5RENNETOView.P5RENNETOTable)

        ' Passing parentTable makes this table a child of the given P5RENNETO table in the base.
        MyBase.New("BV_AUFT", parentTable)

        Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of System.Int32)("IDX", 0)
        Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("PKEY", Nothing) With {.IsPKey=True}
        Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("REFPKEY", Nothing)

        ' Columns must be added before the relations: CreateRelation below looks up this table's
        ' PKEY by name through Me.Columns.Column("PKEY").
        Me.AddColumns()
        ' The detail tables must exist before the relations, because each CreateRelation call
        ' addresses the detail REFPKEY column by table name and column name.
        Me.CreateChildTables()


        ' Links each BV_AUFT row's PKEY to the AUFTBETRAGBER rows whose REFPKEY holds the same
        ' string. BV_AUFTRow.AUFTBETRAGBER_Row looks rows up by this same pair of columns. The
        ' relation name joins both table names with an underscore.
        Me.CreateRelation("BV_AUFT_AUFTBETRAGBER", Me.Columns.Column("PKEY"), Me.Column("AUFTBETRAGBER", "REFPKEY"), True)



        ' Same link from PKEY to REFPKEY for AUFTKENNZBER. The table name must match the string
        ' the AUFTKENNZBERTable constructor passes to its base.
        Me.CreateRelation("BV_AUFT_AUFTKENNZBER", Me.Columns.Column("PKEY"), Me.Column("AUFTKENNZBER", "REFPKEY"), True)



        ' Same link for AUFTPERSONBER.
        Me.CreateRelation("BV_AUFT_AUFTPERSONBER", Me.Columns.Column("PKEY"), Me.Column("AUFTPERSONBER", "REFPKEY"), True)



        ' Same link for AUFTUSTBER, the last of the four detail tables created in
        ' CreateChildTables.
        Me.CreateRelation("BV_AUFT_AUFTUSTBER", Me.Columns.Column("PKEY"), Me.Column("AUFTUSTBER", "REFPKEY"), True)

        ' Runs only after all four relations exist.
        Me.InitClass()

      End Sub

#End Region

#Region "Clone Row functions"

      ''' <summary>
      ''' Clone the dataset
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable

        ' Builds a new table with the protected constructor, then copies Expressions and
        ' ExtendedProperties into it. The clone holds no rows. Because that constructor creates no
        ' detail tables or relations, the clone has only the three columns.
        Dim tbl As ObroFen.Data.ModelTable  = New BV_AUFTView.BV_AUFTTable
        Me.Expressions.CopyTo(tbl.Expressions)
        Me.ExtendedProperties.CopyTo(tbl.ExtendedProperties)
        Return tbl

      End Function


#End Region

#Region "Protected Declarations and Properties"

      ''' <summary>
      ''' Adds the three ReadOnly column fields in the order IDX, PKEY, REFPKEY. Both constructors
      ''' call it straight after assigning those fields.
      ''' </summary>
      Protected Sub AddColumns()

        Me.Columns.Add(Me.IDXColumn)
        Me.Columns.Add(Me.PKEYColumn)
        Me.Columns.Add(Me.REFPKEYColumn)

      End Sub

      ''' <summary>
      ''' Constructs the four detail tables with this table as their parent. The locals are never
      ''' read again; later code reaches the tables only by name. Being Overridable, a subclass can
      ''' change which detail tables are made, but the CreateRelation calls in the constructor and
      ''' the row's detail properties still expect these four names.
      ''' </summary>
      Protected Overridable Sub CreateChildTables()

        Dim childTable As PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTBETRAGBERTable = New PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTBETRAGBERTable(Me)
        Dim childTable10001 As PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTKENNZBERTable = New PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTKENNZBERTable(Me)
        Dim childTable10002 As PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTPERSONBERTable = New PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTPERSONBERTable(Me)
        Dim childTable10003 As PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTUSTBERTable = New PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTUSTBERTable(Me)

      End Sub

      ''' <summary>
      ''' Chooses a BV_AUFTView constructor from the runtime type of parentRow, testing in order.
      ''' Nothing gives an unfocused view over this table. A P5RENNETO row view or row, or a BV_AUFT
      ''' row view or row, gives a view focused on that row through parentRelation. Any other row
      ''' type goes to the base implementation. For example, a P5RENNETORowView p with relation r
      ''' leads to New BV_AUFTView(p, r).
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView


        If parentRow Is Nothing Then
          ' With no parent row, parentRelation is not passed on, and the view covers the whole
          ' table.
          Return New BV_AUFTView(Me)

        ElseIf TypeOf parentRow Is PO7DataClassLibrary.BaseTypes.PW.RENNETO.P5RENNETOView.P5RENNETORowView Then

          ' The row view is tested before the plain row, so a P5RENNETORowView always gets the
          ' row-view overload.
          Return New BV_AUFTView(DirectCast(parentRow, PO7DataClassLibrary.BaseTypes.PW.RENNETO.P5RENNETOView.P5RENNETORowView), parentRelation)

        ElseIf TypeOf parentRow Is PO7DataClassLibrary.BaseTypes.PW.RENNETO.P5RENNETOView.P5RENNETOTable.P5RENNETORow Then

          Return New BV_AUFTView(DirectCast(parentRow, PO7DataClassLibrary.BaseTypes.PW.RENNETO.P5RENNETOView.P5RENNETOTable.P5RENNETORow), parentRelation)

        ElseIf TypeOf parentRow Is BV_AUFTView.BV_AUFTRowView Then

          ' A BV_AUFT row can also be a parent: the new view is focused on that row through
          ' parentRelation.
          Return New BV_AUFTView(DirectCast(parentRow, BV_AUFTView.BV_AUFTRowView), parentRelation)

        ElseIf TypeOf parentRow Is BV_AUFTView.BV_AUFTTable.BV_AUFTRow Then

          ' Same as above, for a BV_AUFT table row rather than its row view.
          Return New BV_AUFTView(DirectCast(parentRow, BV_AUFTView.BV_AUFTTable.BV_AUFTRow), parentRelation)

        End If

        ' Reached only when parentRow is not Nothing and matches none of the four types tested
        ' above.
        Return MyBase.CreateView(parentRelation, parentRow)

      End Function

      ''' <summary>
      ''' Writes the row's RowIdentifier into the primary key column before NewRow hands the row
      ''' out, so each new row starts with a key. The detail properties of BV_AUFTRow then replace
      ''' PKEY on the detail rows they create.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

        result.item(Me.PrimaryKeyColumn) = result.RowIdentifier
        Return result

      End Function

      ''' <summary>
      ''' Creates a BV_AUFTRow for this table and runs InitRow on it. NewRow itself does not call
      ''' AddRow; the detail properties add their rows with AddRow after setting the keys.
      ''' </summary>
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase

        Return Me.InitRow(New BV_AUFTView.BV_AUFTTable.BV_AUFTRow(Me))

      End Function

      ''' <summary>
      ''' Must name the same class that NewRow builds.
      ''' </summary>
      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(BV_AUFTView.BV_AUFTTable.BV_AUFTRow)
        End Get
      End Property


      ''' <summary>
      ''' BV_AUFT is marked TechnicalTable, while its four detail tables report DetailTable.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.TechnicalTable
        End Get
      End Property


#End Region

#Region "RowClass"

      ''' <summary>
      ''' Typed row of BV_AUFTTable. Its column properties read and write through the owning table's
      ''' column fields. The detail properties find, or create, the detail row tied to this row's
      ''' PKEY in each detail table. They expose that row's VALUEDB as a code and its VALUE as a
      ''' description.
      ''' </summary>
      Public Class BV_AUFTRow
        Inherits ObroFen.Data.ModelRow

#Region "properties of the row"

        ''' <summary>
        ''' The table passed here becomes the row's container, which every property below casts back
        ''' to BV_AUFTTable.
        ''' </summary>
        Public Sub New(ByVal table As BV_AUFTView.BV_AUFTTable)

          MyBase.New(table)

        End Sub 

        Public Property IDX() As System.Int32
          Get
            ' The cast of _container to BV_AUFTTable reaches the column field. A row whose
            ' container is another table type raises InvalidCastException; this holds for every
            ' property of this row.
            Return MyBase.Get(Of System.Int32)(DirectCast(Me._container, PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.BV_AUFTTable).IDXColumn)
          End Get
          Set(ByVal value As System.Int32)
            MyBase.Set(Of System.Int32)(DirectCast(Me._container, PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.BV_AUFTTable).IDXColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Detail rows are matched on this value: each detail property looks for rows whose REFPKEY
        ''' equals PKEY.
        ''' </summary>
        Public Property PKEY() As System.String
          Get
            Return MyBase.Get(Of System.String)(DirectCast(Me._container, PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.BV_AUFTTable).PKEYColumn)
          End Get
          Set(ByVal value As System.String)
            MyBase.Set(Of System.String)(DirectCast(Me._container, PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.BV_AUFTTable).PKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' A plain column on this table; the detail lookups below do not use it.
        ''' </summary>
        Public Property REFPKEY() As System.String
          Get
            Return MyBase.Get(Of System.String)(DirectCast(Me._container, PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.BV_AUFTTable).REFPKEYColumn)
          End Get
          Set(ByVal value As System.String)
            MyBase.Set(Of System.String)(DirectCast(Me._container, PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.BV_AUFTTable).REFPKEYColumn, value)
          End Set
        End Property

#End Region

#Region "Child relation properties"

        ''' <summary>
        ''' Returns the AUFTBETRAGBER row whose REFPKEY equals this row's PKEY, found through an
        ''' index on REFPKEY. If several rows match, only the first one in the index result is used.
        ''' If none match, a new detail row is created, keyed and added, so even reading this
        ''' property can add a row to the detail table.
        ''' </summary>
        Public ReadOnly Property AUFTBETRAGBER_Row() As PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTBETRAGBERTable.AUFTBETRAGBERRow
          Get
            ' Fetches the detail table by the name "AUFTBETRAGBER" and casts it. The cast fails if
            ' that name resolves to a table of another type.
            Dim tbl As PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTBETRAGBERTable = DirectCast(MyBase.GetSafeChildTableProperties("AUFTBETRAGBER"), PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTBETRAGBERTable)
            ' The index is requested for the single column REFPKEY and then asked for the rows
            ' carrying this row's PKEY. For example, PKEY "a1" yields every AUFTBETRAGBER row
            ' whose REFPKEY is "a1".
            Dim relRes As ObroFen.Data.Collections.ModelRowCollection = (DirectCast(tbl, ObroFen.Data.ModelRowContainer)).IndexContainer.GetIndex({tbl.REFPKEYColumn}).Rows(Me.PKEY)
            Dim row As PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTBETRAGBERTable.AUFTBETRAGBERRow
            If relRes.Count <> 0 Then
              ' relRes(0) picks the first match; any further rows with the same REFPKEY are not
              ' reachable through this property.
              row = DirectCast(relRes(0), PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTBETRAGBERTable.AUFTBETRAGBERRow)
            Else
              ' NewRow already filled the primary key from RowIdentifier. The next line replaces
              ' PKEY with a new GUID in "N" format, which is 32 hex digits without hyphens.
              row = DirectCast(tbl.NewRow, PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTBETRAGBERTable.AUFTBETRAGBERRow)
              row.PKEY = Guid.NewGuid.ToString("N")
              ' Setting REFPKEY ties the new row to this row, so the next lookup returns it
              ' instead of creating another.
              row.REFPKEY = Me.PKEY
              ' The row must be added to the table for the REFPKEY index to find it on the next
              ' access. Without AddRow, every read would build a fresh, unreachable row.
              tbl.AddRow(row)
            End If
            Return row
          End Get
        End Property

        ''' <summary>
        ''' Code value of the AUFTBETRAGBER detail. Reading goes through AUFTBETRAGBER_Row, so on a
        ''' row without a detail it creates one and returns that row's VALUEDB, which starts at the
        ''' column default Nothing.
        ''' </summary>
        Public Property AUFTBETRAG() As String
          Get

            Return Me.AUFTBETRAGBER_Row.VALUEDB

          End Get
          Set(ByVal value As String)

            Dim row As PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTBETRAGBERTable.AUFTBETRAGBERRow
            row = Me.AUFTBETRAGBER_Row

            ' Writes only when Compare.String reports a difference, so assigning the current value
            ' leaves the detail row untouched. Example: with VALUEDB "A", assigning "B" sets both
            ' VALUEDB and VALUE to "B"; assigning "B" again changes nothing.
            If Not ObroFen.Common.CommonFunctions.Compare.String(row.VALUEDB, value) Then

              row.VALUEDB = value
              ' row.Value is the VALUE property, since Visual Basic names ignore case. The code is
              ' copied into VALUE too, so AUFTBETRAG_DESC returns the same string until VALUE is
              ' set elsewhere.
              row.Value = value

            End If

          End Set
        End Property

        ''' <summary>
        ''' Returns the detail row's VALUE. Like the code property, reading it can create the detail
        ''' row.
        ''' </summary>
        Public ReadOnly Property AUFTBETRAG_DESC() As String
          Get
            Return Me.AUFTBETRAGBER_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Find-or-create lookup for AUFTKENNZBER, with the same steps as AUFTBETRAGBER_Row: an
        ''' index on REFPKEY, the first match, otherwise a new row with a GUID PKEY added to the
        ''' table.
        ''' </summary>
        Public ReadOnly Property AUFTKENNZBER_Row() As PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTKENNZBERTable.AUFTKENNZBERRow
          Get
            Dim tbl As PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTKENNZBERTable = DirectCast(MyBase.GetSafeChildTableProperties("AUFTKENNZBER"), PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTKENNZBERTable)
            Dim relRes As ObroFen.Data.Collections.ModelRowCollection = (DirectCast(tbl, ObroFen.Data.ModelRowContainer)).IndexContainer.GetIndex({tbl.REFPKEYColumn}).Rows(Me.PKEY)
            Dim row As PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTKENNZBERTable.AUFTKENNZBERRow
            If relRes.Count <> 0 Then
              row = DirectCast(relRes(0), PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTKENNZBERTable.AUFTKENNZBERRow)
            Else
              row = DirectCast(tbl.NewRow, PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTKENNZBERTable.AUFTKENNZBERRow)
              ' A fresh GUID key for the new detail row, replacing the RowIdentifier that InitRow
              ' set.
              row.PKEY = Guid.NewGuid.ToString("N")
              row.REFPKEY = Me.PKEY
              ' Adding the row lets the index lookup above find it on the next access.
              tbl.AddRow(row)
            End If
            Return row
          End Get
        End Property

        ''' <summary>
        ''' Code value of the AUFTKENNZBER detail row. The getter may create that row, just as
        ''' AUFTBETRAG's getter does.
        ''' </summary>
        Public Property AUFTKENNZ() As String
          Get

            Return Me.AUFTKENNZBER_Row.VALUEDB

          End Get
          Set(ByVal value As String)

            Dim row As PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTKENNZBERTable.AUFTKENNZBERRow
            row = Me.AUFTKENNZBER_Row

            ' Only a changed value is written, and it goes into both VALUEDB and VALUE.
            If Not ObroFen.Common.CommonFunctions.Compare.String(row.VALUEDB, value) Then

              row.VALUEDB = value
              row.Value = value

            End If

          End Set
        End Property

        ''' <summary>
        ''' Description read from VALUE; it equals AUFTKENNZ after that setter last changed the
        ''' value.
        ''' </summary>
        Public ReadOnly Property AUFTKENNZ_DESC() As String
          Get
            Return Me.AUFTKENNZBER_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Find-or-create lookup for AUFTPERSONBER by REFPKEY equal to this row's PKEY; reading it
        ''' may add a detail row.
        ''' </summary>
        Public ReadOnly Property AUFTPERSONBER_Row() As PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTPERSONBERTable.AUFTPERSONBERRow
          Get
            Dim tbl As PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTPERSONBERTable = DirectCast(MyBase.GetSafeChildTableProperties("AUFTPERSONBER"), PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTPERSONBERTable)
            Dim relRes As ObroFen.Data.Collections.ModelRowCollection = (DirectCast(tbl, ObroFen.Data.ModelRowContainer)).IndexContainer.GetIndex({tbl.REFPKEYColumn}).Rows(Me.PKEY)
            Dim row As PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTPERSONBERTable.AUFTPERSONBERRow
            If relRes.Count <> 0 Then
              row = DirectCast(relRes(0), PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTPERSONBERTable.AUFTPERSONBERRow)
            Else
              row = DirectCast(tbl.NewRow, PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTPERSONBERTable.AUFTPERSONBERRow)
              ' New rows get a GUID PKEY in "N" format, so keys stay unique across all detail
              ' tables regardless of RowIdentifier.
              row.PKEY = Guid.NewGuid.ToString("N")
              row.REFPKEY = Me.PKEY
              tbl.AddRow(row)
            End If
            Return row
          End Get
        End Property

        ''' <summary>
        ''' Code value of the AUFTPERSONBER detail row, with the same create-on-read behaviour as
        ''' the other code properties.
        ''' </summary>
        Public Property AUFTPERSON() As String
          Get

            Return Me.AUFTPERSONBER_Row.VALUEDB

          End Get
          Set(ByVal value As String)

            Dim row As PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTPERSONBERTable.AUFTPERSONBERRow
            row = Me.AUFTPERSONBER_Row

            ' Skips the write when Compare.String finds the stored VALUEDB and the new value
            ' equal.
            If Not ObroFen.Common.CommonFunctions.Compare.String(row.VALUEDB, value) Then

              row.VALUEDB = value
              row.Value = value

            End If

          End Set
        End Property

        ''' <summary>
        ''' Returns VALUE of the AUFTPERSONBER detail row, creating the row first if none exists.
        ''' </summary>
        Public ReadOnly Property AUFTPERSON_DESC() As String
          Get
            Return Me.AUFTPERSONBER_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Find-or-create lookup for AUFTUSTBER, the last of the four detail properties. It follows
        ''' the same steps, so changing the lookup rule means changing all four.
        ''' </summary>
        Public ReadOnly Property AUFTUSTBER_Row() As PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTUSTBERTable.AUFTUSTBERRow
          Get
            Dim tbl As PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTUSTBERTable = DirectCast(MyBase.GetSafeChildTableProperties("AUFTUSTBER"), PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTUSTBERTable)
            Dim relRes As ObroFen.Data.Collections.ModelRowCollection = (DirectCast(tbl, ObroFen.Data.ModelRowContainer)).IndexContainer.GetIndex({tbl.REFPKEYColumn}).Rows(Me.PKEY)
            Dim row As PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTUSTBERTable.AUFTUSTBERRow
            If relRes.Count <> 0 Then
              row = DirectCast(relRes(0), PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTUSTBERTable.AUFTUSTBERRow)
            Else
              row = DirectCast(tbl.NewRow, PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTUSTBERTable.AUFTUSTBERRow)
              row.PKEY = Guid.NewGuid.ToString("N")
              row.REFPKEY = Me.PKEY
              ' Adds the new detail row so later reads return it rather than creating another.
              tbl.AddRow(row)
            End If
            Return row
          End Get
        End Property

        ''' <summary>
        ''' Code value of the AUFTUSTBER detail row.
        ''' </summary>
        Public Property AUFTUST() As String
          Get

            Return Me.AUFTUSTBER_Row.VALUEDB

          End Get
          Set(ByVal value As String)

            Dim row As PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTUSTBERTable.AUFTUSTBERRow
            row = Me.AUFTUSTBER_Row

            ' Write-if-changed: VALUEDB and VALUE are updated together, or not at all.
            If Not ObroFen.Common.CommonFunctions.Compare.String(row.VALUEDB, value) Then

              row.VALUEDB = value
              row.Value = value

            End If

          End Set
        End Property

        ''' <summary>
        ''' Description of the AUFTUSTBER detail, read from VALUE.
        ''' </summary>
        Public ReadOnly Property AUFTUST_DESC() As String
          Get
            Return Me.AUFTUSTBER_Row.VALUE
          End Get
        End Property

#End Region

      End Class

#End Region

    End Class

#End Region

#Region "ChildTableClass"

    ''' <summary>
    ''' Detail table for AUFTBETRAGBER. Its rows point to a BV_AUFT row through REFPKEY. Besides its
    ''' key columns and IDX it carries five string columns, each of which BV_AUFTView mirrors in a
    ''' view column of its own.
    ''' </summary>
    Public Class AUFTBETRAGBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

#Region "Column Member variables"

      ''' <summary>
      ''' PKEY, REFPKEY and IDX lead; the five data columns follow. All string columns default to
      ''' Nothing and IDX defaults to 0.
      ''' </summary>
      Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
      Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
      Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of System.Int32)
      Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
      Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
      Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
      Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)

#End Region

#Region "Constructors"

      ''' <summary>
      ''' Standard Constructor
      ''' </summary>
      <CLSCompliant(False)> Protected Sub New()

        ' Gives the base the name "AUFTBETRAGBER", the same string BV_AUFTView.CreateColumns and
        ' BV_AUFTRow use to find this table.
        MyBase.New("AUFTBETRAGBER")

        Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("PKEY", Nothing) With {.IsPKey=True}
        Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("REFPKEY", Nothing)
        Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of System.Int32)("IDX", 0)
        Me.VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUE", Nothing)
        Me.VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEFIC", Nothing)
        Me.VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEQMODE", Nothing)
        Me.VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEINFOCONDPARAM", Nothing)
        Me.VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEDB", Nothing)

        Me.AddColumns()
        Me.InitClass()

      End Sub

      ''' <summary>
      ''' Constructor for creating relations
      ''' </summary>
      <CLSCompliant(False)> Public Sub New(ByVal parentTable As PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.BV_AUFTTable)

        ' The constructor used by BV_AUFTTable.CreateChildTables; passing parentTable places this
        ' table under that BV_AUFT table.
        MyBase.New("AUFTBETRAGBER", parentTable)

        Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("PKEY", Nothing) With {.IsPKey=True}
        Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("REFPKEY", Nothing)
        Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of System.Int32)("IDX", 0)
        Me.VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUE", Nothing)
        Me.VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEFIC", Nothing)
        Me.VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEQMODE", Nothing)
        Me.VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEINFOCONDPARAM", Nothing)
        Me.VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEDB", Nothing)

        ' Unlike BV_AUFTTable, this table creates no children or relations of its own. So after
        ' AddColumns it goes straight on to InitClass.
        Me.AddColumns()


        Me.InitClass()

      End Sub

#End Region

#Region "Clone Row functions"

      ''' <summary>
      ''' Clone the dataset
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable

        ' The clone has the eight columns plus copied Expressions and ExtendedProperties, but no
        ' rows and no parent table, because the parameterless constructor is used.
        Dim tbl As ObroFen.Data.ModelTable  = New BV_AUFTView.AUFTBETRAGBERTable
        Me.Expressions.CopyTo(tbl.Expressions)
        Me.ExtendedProperties.CopyTo(tbl.ExtendedProperties)
        Return tbl

      End Function


#End Region

#Region "Populate ModelView from ModelTable"


#End Region

#Region "Protected Declarations and Properties"

      ''' <summary>
      ''' Column order: the key columns first, then IDX, then the five data columns in the order
      ''' CreateColumns mirrors them.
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

      End Sub

      ''' <summary>
      ''' Puts RowIdentifier into the primary key. BV_AUFTRow.AUFTBETRAGBER_Row overwrites it with a
      ''' GUID when it creates a detail row.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

        result.item(Me.PrimaryKeyColumn) = result.RowIdentifier
        Return result

      End Function

      ''' <summary>
      ''' Returns a keyed AUFTBETRAGBERRow that is not yet in the table; the caller must call
      ''' AddRow.
      ''' </summary>
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase

        Return Me.InitRow(New BV_AUFTView.AUFTBETRAGBERTable.AUFTBETRAGBERRow(Me))

      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(BV_AUFTView.AUFTBETRAGBERTable.AUFTBETRAGBERRow)
        End Get
      End Property


      ''' <summary>
      ''' Marks this as a DetailTable, unlike the TechnicalTable kind of its parent BV_AUFT.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.DetailTable
        End Get
      End Property


#End Region

#Region "RowClass"

      ''' <summary>
      ''' Typed row of AUFTBETRAGBERTable; each property casts _container to that table to reach its
      ''' column field.
      ''' </summary>
      Public Class AUFTBETRAGBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As BV_AUFTView.AUFTBETRAGBERTable)

          MyBase.New(table)

        End Sub 


#Region "properties of the row"

        Public Property PKEY() As System.String
          Get
            Return MyBase.Get(Of System.String)(DirectCast(Me._container, PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTBETRAGBERTable).PKEYColumn)
          End Get
          Set(ByVal value As System.String)
            MyBase.Set(Of System.String)(DirectCast(Me._container, PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTBETRAGBERTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY() As System.String
          Get
            Return MyBase.Get(Of System.String)(DirectCast(Me._container, PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTBETRAGBERTable).REFPKEYColumn)
          End Get
          Set(ByVal value As System.String)
            MyBase.Set(Of System.String)(DirectCast(Me._container, PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTBETRAGBERTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX() As System.Int32
          Get
            Return MyBase.Get(Of System.Int32)(DirectCast(Me._container, PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTBETRAGBERTable).IDXColumn)
          End Get
          Set(ByVal value As System.Int32)
            MyBase.Set(Of System.Int32)(DirectCast(Me._container, PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTBETRAGBERTable).IDXColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' VALUE is what BV_AUFTRow.AUFTBETRAG_DESC returns. The AUFTBETRAG setter also overwrites
        ''' it with the code.
        ''' </summary>
        Public Property VALUE() As System.String
          Get
            Return MyBase.Get(Of System.String)(DirectCast(Me._container, PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTBETRAGBERTable).VALUEColumn)
          End Get
          Set(ByVal value As System.String)
            MyBase.Set(Of System.String)(DirectCast(Me._container, PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTBETRAGBERTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC() As System.String
          Get
            Return MyBase.Get(Of System.String)(DirectCast(Me._container, PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTBETRAGBERTable).VALUEFICColumn)
          End Get
          Set(ByVal value As System.String)
            MyBase.Set(Of System.String)(DirectCast(Me._container, PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTBETRAGBERTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE() As System.String
          Get
            Return MyBase.Get(Of System.String)(DirectCast(Me._container, PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTBETRAGBERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As System.String)
            MyBase.Set(Of System.String)(DirectCast(Me._container, PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTBETRAGBERTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As System.String
          Get
            Return MyBase.Get(Of System.String)(DirectCast(Me._container, PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTBETRAGBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As System.String)
            MyBase.Set(Of System.String)(DirectCast(Me._container, PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTBETRAGBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' VALUEDB holds the code that BV_AUFTRow.AUFTBETRAG reads and writes.
        ''' </summary>
        Public Property VALUEDB() As System.String
          Get
            Return MyBase.Get(Of System.String)(DirectCast(Me._container, PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTBETRAGBERTable).VALUEDBColumn)
          End Get
          Set(ByVal value As System.String)
            MyBase.Set(Of System.String)(DirectCast(Me._container, PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTBETRAGBERTable).VALUEDBColumn, value)
          End Set
        End Property

#End Region

#Region "Child relation properties"


#End Region

      End Class

#End Region

    End Class

#End Region

#Region "ChildTableClass"

    ''' <summary>
    ''' Detail table for AUFTKENNZBER, with the same eight columns, keys and row-creation rules as
    ''' AUFTBETRAGBERTable.
    ''' </summary>
    Public Class AUFTKENNZBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

#Region "Column Member variables"

      Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
      Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
      Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of System.Int32)
      Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
      Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
      Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
      Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)

#End Region

#Region "Constructors"

      ''' <summary>
      ''' Standard Constructor
      ''' </summary>
      <CLSCompliant(False)> Protected Sub New()

        ' The name "AUFTKENNZBER" must match the lookups in CreateColumns, CreateRelation and
        ' AUFTKENNZBER_Row.
        MyBase.New("AUFTKENNZBER")

        Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("PKEY", Nothing) With {.IsPKey=True}
        Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("REFPKEY", Nothing)
        Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of System.Int32)("IDX", 0)
        Me.VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUE", Nothing)
        Me.VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEFIC", Nothing)
        Me.VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEQMODE", Nothing)
        Me.VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEINFOCONDPARAM", Nothing)
        Me.VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEDB", Nothing)

        Me.AddColumns()
        Me.InitClass()

      End Sub

      ''' <summary>
      ''' Constructor for creating relations
      ''' </summary>
      <CLSCompliant(False)> Public Sub New(ByVal parentTable As PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.BV_AUFTTable)

        ' Called from CreateChildTables with the owning BV_AUFTTable as parent.
        MyBase.New("AUFTKENNZBER", parentTable)

        Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("PKEY", Nothing) With {.IsPKey=True}
        Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("REFPKEY", Nothing)
        Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of System.Int32)("IDX", 0)
        Me.VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUE", Nothing)
        Me.VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEFIC", Nothing)
        Me.VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEQMODE", Nothing)
        Me.VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEINFOCONDPARAM", Nothing)
        Me.VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEDB", Nothing)

        Me.AddColumns()


        Me.InitClass()

      End Sub

#End Region

#Region "Clone Row functions"

      ''' <summary>
      ''' Clone the dataset
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable

        ' Builds a table with no rows and no parent, with copied Expressions and
        ' ExtendedProperties.
        Dim tbl As ObroFen.Data.ModelTable  = New BV_AUFTView.AUFTKENNZBERTable
        Me.Expressions.CopyTo(tbl.Expressions)
        Me.ExtendedProperties.CopyTo(tbl.ExtendedProperties)
        Return tbl

      End Function


#End Region

#Region "Populate ModelView from ModelTable"


#End Region

#Region "Protected Declarations and Properties"

      Protected Sub AddColumns()

        Me.Columns.Add(Me.PKEYColumn)
        Me.Columns.Add(Me.REFPKEYColumn)
        Me.Columns.Add(Me.IDXColumn)
        Me.Columns.Add(Me.VALUEColumn)
        Me.Columns.Add(Me.VALUEFICColumn)
        Me.Columns.Add(Me.VALUEQMODEColumn)
        Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(Me.VALUEDBColumn)

      End Sub

      ''' <summary>
      ''' Gives each new row its RowIdentifier as primary key; BV_AUFTRow replaces it with a GUID
      ''' for the detail rows it creates.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

        result.item(Me.PrimaryKeyColumn) = result.RowIdentifier
        Return result

      End Function

      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase

        Return Me.InitRow(New BV_AUFTView.AUFTKENNZBERTable.AUFTKENNZBERRow(Me))

      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(BV_AUFTView.AUFTKENNZBERTable.AUFTKENNZBERRow)
        End Get
      End Property


      ''' <summary>
      ''' Detail kind, the same as the other three child tables.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.DetailTable
        End Get
      End Property


#End Region

#Region "RowClass"

      ''' <summary>
      ''' Typed row of AUFTKENNZBERTable; a container of any other type makes its property casts
      ''' fail.
      ''' </summary>
      Public Class AUFTKENNZBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As BV_AUFTView.AUFTKENNZBERTable)

          MyBase.New(table)

        End Sub 


#Region "properties of the row"

        Public Property PKEY() As System.String
          Get
            Return MyBase.Get(Of System.String)(DirectCast(Me._container, PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTKENNZBERTable).PKEYColumn)
          End Get
          Set(ByVal value As System.String)
            MyBase.Set(Of System.String)(DirectCast(Me._container, PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTKENNZBERTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY() As System.String
          Get
            Return MyBase.Get(Of System.String)(DirectCast(Me._container, PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTKENNZBERTable).REFPKEYColumn)
          End Get
          Set(ByVal value As System.String)
            MyBase.Set(Of System.String)(DirectCast(Me._container, PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTKENNZBERTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX() As System.Int32
          Get
            Return MyBase.Get(Of System.Int32)(DirectCast(Me._container, PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTKENNZBERTable).IDXColumn)
          End Get
          Set(ByVal value As System.Int32)
            MyBase.Set(Of System.Int32)(DirectCast(Me._container, PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTKENNZBERTable).IDXColumn, value)
          End Set
        End Property

        Public Property VALUE() As System.String
          Get
            Return MyBase.Get(Of System.String)(DirectCast(Me._container, PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTKENNZBERTable).VALUEColumn)
          End Get
          Set(ByVal value As System.String)
            MyBase.Set(Of System.String)(DirectCast(Me._container, PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTKENNZBERTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC() As System.String
          Get
            Return MyBase.Get(Of System.String)(DirectCast(Me._container, PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTKENNZBERTable).VALUEFICColumn)
          End Get
          Set(ByVal value As System.String)
            MyBase.Set(Of System.String)(DirectCast(Me._container, PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTKENNZBERTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE() As System.String
          Get
            Return MyBase.Get(Of System.String)(DirectCast(Me._container, PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTKENNZBERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As System.String)
            MyBase.Set(Of System.String)(DirectCast(Me._container, PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTKENNZBERTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As System.String
          Get
            Return MyBase.Get(Of System.String)(DirectCast(Me._container, PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTKENNZBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As System.String)
            MyBase.Set(Of System.String)(DirectCast(Me._container, PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTKENNZBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Code column read and written by BV_AUFTRow.AUFTKENNZ.
        ''' </summary>
        Public Property VALUEDB() As System.String
          Get
            Return MyBase.Get(Of System.String)(DirectCast(Me._container, PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTKENNZBERTable).VALUEDBColumn)
          End Get
          Set(ByVal value As System.String)
            MyBase.Set(Of System.String)(DirectCast(Me._container, PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTKENNZBERTable).VALUEDBColumn, value)
          End Set
        End Property

#End Region

#Region "Child relation properties"


#End Region

      End Class

#End Region

    End Class

#End Region

#Region "ChildTableClass"

    ''' <summary>
    ''' Detail table for AUFTPERSONBER, built in the same way as the other detail tables.
    ''' </summary>
    Public Class AUFTPERSONBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

#Region "Column Member variables"

      Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
      Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
      Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of System.Int32)
      Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
      Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
      Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
      Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)

#End Region

#Region "Constructors"

      ''' <summary>
      ''' Standard Constructor
      ''' </summary>
      <CLSCompliant(False)> Protected Sub New()

        ' The name "AUFTPERSONBER" is the key every lookup of this table uses.
        MyBase.New("AUFTPERSONBER")

        Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("PKEY", Nothing) With {.IsPKey=True}
        Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("REFPKEY", Nothing)
        Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of System.Int32)("IDX", 0)
        Me.VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUE", Nothing)
        Me.VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEFIC", Nothing)
        Me.VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEQMODE", Nothing)
        Me.VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEINFOCONDPARAM", Nothing)
        Me.VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEDB", Nothing)

        Me.AddColumns()
        Me.InitClass()

      End Sub

      ''' <summary>
      ''' Constructor for creating relations
      ''' </summary>
      <CLSCompliant(False)> Public Sub New(ByVal parentTable As PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.BV_AUFTTable)

        ' The parent constructor that CreateChildTables uses.
        MyBase.New("AUFTPERSONBER", parentTable)

        Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("PKEY", Nothing) With {.IsPKey=True}
        Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("REFPKEY", Nothing)
        Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of System.Int32)("IDX", 0)
        Me.VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUE", Nothing)
        Me.VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEFIC", Nothing)
        Me.VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEQMODE", Nothing)
        Me.VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEINFOCONDPARAM", Nothing)
        Me.VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEDB", Nothing)

        Me.AddColumns()


        Me.InitClass()

      End Sub

#End Region

#Region "Clone Row functions"

      ''' <summary>
      ''' Clone the dataset
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable

        ' The clone holds the columns and copied Expressions and ExtendedProperties only.
        Dim tbl As ObroFen.Data.ModelTable  = New BV_AUFTView.AUFTPERSONBERTable
        Me.Expressions.CopyTo(tbl.Expressions)
        Me.ExtendedProperties.CopyTo(tbl.ExtendedProperties)
        Return tbl

      End Function


#End Region

#Region "Populate ModelView from ModelTable"


#End Region

#Region "Protected Declarations and Properties"

      Protected Sub AddColumns()

        Me.Columns.Add(Me.PKEYColumn)
        Me.Columns.Add(Me.REFPKEYColumn)
        Me.Columns.Add(Me.IDXColumn)
        Me.Columns.Add(Me.VALUEColumn)
        Me.Columns.Add(Me.VALUEFICColumn)
        Me.Columns.Add(Me.VALUEQMODEColumn)
        Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(Me.VALUEDBColumn)

      End Sub

      ''' <summary>
      ''' Keys each new row with its RowIdentifier before it is returned.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

        result.item(Me.PrimaryKeyColumn) = result.RowIdentifier
        Return result

      End Function

      ''' <summary>
      ''' The row is returned without being added; AUFTPERSONBER_Row calls AddRow itself.
      ''' </summary>
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase

        Return Me.InitRow(New BV_AUFTView.AUFTPERSONBERTable.AUFTPERSONBERRow(Me))

      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(BV_AUFTView.AUFTPERSONBERTable.AUFTPERSONBERRow)
        End Get
      End Property


      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.DetailTable
        End Get
      End Property


#End Region

#Region "RowClass"

      ''' <summary>
      ''' Typed row of AUFTPERSONBERTable.
      ''' </summary>
      Public Class AUFTPERSONBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As BV_AUFTView.AUFTPERSONBERTable)

          MyBase.New(table)

        End Sub 


#Region "properties of the row"

        Public Property PKEY() As System.String
          Get
            Return MyBase.Get(Of System.String)(DirectCast(Me._container, PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTPERSONBERTable).PKEYColumn)
          End Get
          Set(ByVal value As System.String)
            MyBase.Set(Of System.String)(DirectCast(Me._container, PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTPERSONBERTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY() As System.String
          Get
            Return MyBase.Get(Of System.String)(DirectCast(Me._container, PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTPERSONBERTable).REFPKEYColumn)
          End Get
          Set(ByVal value As System.String)
            MyBase.Set(Of System.String)(DirectCast(Me._container, PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTPERSONBERTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX() As System.Int32
          Get
            Return MyBase.Get(Of System.Int32)(DirectCast(Me._container, PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTPERSONBERTable).IDXColumn)
          End Get
          Set(ByVal value As System.Int32)
            MyBase.Set(Of System.Int32)(DirectCast(Me._container, PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTPERSONBERTable).IDXColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Read by BV_AUFTRow.AUFTPERSON_DESC and overwritten by the AUFTPERSON setter.
        ''' </summary>
        Public Property VALUE() As System.String
          Get
            Return MyBase.Get(Of System.String)(DirectCast(Me._container, PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTPERSONBERTable).VALUEColumn)
          End Get
          Set(ByVal value As System.String)
            MyBase.Set(Of System.String)(DirectCast(Me._container, PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTPERSONBERTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC() As System.String
          Get
            Return MyBase.Get(Of System.String)(DirectCast(Me._container, PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTPERSONBERTable).VALUEFICColumn)
          End Get
          Set(ByVal value As System.String)
            MyBase.Set(Of System.String)(DirectCast(Me._container, PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTPERSONBERTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE() As System.String
          Get
            Return MyBase.Get(Of System.String)(DirectCast(Me._container, PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTPERSONBERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As System.String)
            MyBase.Set(Of System.String)(DirectCast(Me._container, PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTPERSONBERTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As System.String
          Get
            Return MyBase.Get(Of System.String)(DirectCast(Me._container, PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTPERSONBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As System.String)
            MyBase.Set(Of System.String)(DirectCast(Me._container, PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTPERSONBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Code column behind BV_AUFTRow.AUFTPERSON.
        ''' </summary>
        Public Property VALUEDB() As System.String
          Get
            Return MyBase.Get(Of System.String)(DirectCast(Me._container, PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTPERSONBERTable).VALUEDBColumn)
          End Get
          Set(ByVal value As System.String)
            MyBase.Set(Of System.String)(DirectCast(Me._container, PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTPERSONBERTable).VALUEDBColumn, value)
          End Set
        End Property

#End Region

#Region "Child relation properties"


#End Region

      End Class

#End Region

    End Class

#End Region

#Region "ChildTableClass"

    ''' <summary>
    ''' Detail table for AUFTUSTBER, the last of the four created under BV_AUFTTable.
    ''' </summary>
    Public Class AUFTUSTBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

#Region "Column Member variables"

      Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
      Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
      Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of System.Int32)
      Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
      Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
      Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
      Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)

#End Region

#Region "Constructors"

      ''' <summary>
      ''' Standard Constructor
      ''' </summary>
      <CLSCompliant(False)> Protected Sub New()

        ' The name "AUFTUSTBER" must match CreateColumns, CreateRelation and AUFTUSTBER_Row.
        MyBase.New("AUFTUSTBER")

        Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("PKEY", Nothing) With {.IsPKey=True}
        Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("REFPKEY", Nothing)
        Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of System.Int32)("IDX", 0)
        Me.VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUE", Nothing)
        Me.VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEFIC", Nothing)
        Me.VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEQMODE", Nothing)
        Me.VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEINFOCONDPARAM", Nothing)
        Me.VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEDB", Nothing)

        Me.AddColumns()
        Me.InitClass()

      End Sub

      ''' <summary>
      ''' Constructor for creating relations
      ''' </summary>
      <CLSCompliant(False)> Public Sub New(ByVal parentTable As PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.BV_AUFTTable)

        ' The parent constructor used by CreateChildTables.
        MyBase.New("AUFTUSTBER", parentTable)

        Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("PKEY", Nothing) With {.IsPKey=True}
        Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("REFPKEY", Nothing)
        Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of System.Int32)("IDX", 0)
        Me.VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUE", Nothing)
        Me.VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEFIC", Nothing)
        Me.VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEQMODE", Nothing)
        Me.VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEINFOCONDPARAM", Nothing)
        Me.VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEDB", Nothing)

        Me.AddColumns()


        Me.InitClass()

      End Sub

#End Region

#Region "Clone Row functions"

      ''' <summary>
      ''' Clone the dataset
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable

        ' Copies structure metadata only: no rows, no parent table.
        Dim tbl As ObroFen.Data.ModelTable  = New BV_AUFTView.AUFTUSTBERTable
        Me.Expressions.CopyTo(tbl.Expressions)
        Me.ExtendedProperties.CopyTo(tbl.ExtendedProperties)
        Return tbl

      End Function


#End Region

#Region "Populate ModelView from ModelTable"


#End Region

#Region "Protected Declarations and Properties"

      Protected Sub AddColumns()

        Me.Columns.Add(Me.PKEYColumn)
        Me.Columns.Add(Me.REFPKEYColumn)
        Me.Columns.Add(Me.IDXColumn)
        Me.Columns.Add(Me.VALUEColumn)
        Me.Columns.Add(Me.VALUEFICColumn)
        Me.Columns.Add(Me.VALUEQMODEColumn)
        Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(Me.VALUEDBColumn)

      End Sub

      ''' <summary>
      ''' Same RowIdentifier keying as the other detail tables.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

        result.item(Me.PrimaryKeyColumn) = result.RowIdentifier
        Return result

      End Function

      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase

        Return Me.InitRow(New BV_AUFTView.AUFTUSTBERTable.AUFTUSTBERRow(Me))

      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(BV_AUFTView.AUFTUSTBERTable.AUFTUSTBERRow)
        End Get
      End Property


      ''' <summary>
      ''' Detail kind, as for the other three detail tables.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.DetailTable
        End Get
      End Property


#End Region

#Region "RowClass"

      ''' <summary>
      ''' Typed row of AUFTUSTBERTable.
      ''' </summary>
      Public Class AUFTUSTBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As BV_AUFTView.AUFTUSTBERTable)

          MyBase.New(table)

        End Sub 


#Region "properties of the row"

        Public Property PKEY() As System.String
          Get
            Return MyBase.Get(Of System.String)(DirectCast(Me._container, PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTUSTBERTable).PKEYColumn)
          End Get
          Set(ByVal value As System.String)
            MyBase.Set(Of System.String)(DirectCast(Me._container, PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTUSTBERTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY() As System.String
          Get
            Return MyBase.Get(Of System.String)(DirectCast(Me._container, PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTUSTBERTable).REFPKEYColumn)
          End Get
          Set(ByVal value As System.String)
            MyBase.Set(Of System.String)(DirectCast(Me._container, PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTUSTBERTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX() As System.Int32
          Get
            Return MyBase.Get(Of System.Int32)(DirectCast(Me._container, PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTUSTBERTable).IDXColumn)
          End Get
          Set(ByVal value As System.Int32)
            MyBase.Set(Of System.Int32)(DirectCast(Me._container, PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTUSTBERTable).IDXColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Read by BV_AUFTRow.AUFTUST_DESC and overwritten by the AUFTUST setter.
        ''' </summary>
        Public Property VALUE() As System.String
          Get
            Return MyBase.Get(Of System.String)(DirectCast(Me._container, PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTUSTBERTable).VALUEColumn)
          End Get
          Set(ByVal value As System.String)
            MyBase.Set(Of System.String)(DirectCast(Me._container, PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTUSTBERTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC() As System.String
          Get
            Return MyBase.Get(Of System.String)(DirectCast(Me._container, PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTUSTBERTable).VALUEFICColumn)
          End Get
          Set(ByVal value As System.String)
            MyBase.Set(Of System.String)(DirectCast(Me._container, PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTUSTBERTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE() As System.String
          Get
            Return MyBase.Get(Of System.String)(DirectCast(Me._container, PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTUSTBERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As System.String)
            MyBase.Set(Of System.String)(DirectCast(Me._container, PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTUSTBERTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As System.String
          Get
            Return MyBase.Get(Of System.String)(DirectCast(Me._container, PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTUSTBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As System.String)
            MyBase.Set(Of System.String)(DirectCast(Me._container, PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTUSTBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Code column behind BV_AUFTRow.AUFTUST.
        ''' </summary>
        Public Property VALUEDB() As System.String
          Get
            Return MyBase.Get(Of System.String)(DirectCast(Me._container, PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTUSTBERTable).VALUEDBColumn)
          End Get
          Set(ByVal value As System.String)
            MyBase.Set(Of System.String)(DirectCast(Me._container, PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTUSTBERTable).VALUEDBColumn, value)
          End Set
        End Property

#End Region

#Region "Child relation properties"


#End Region

      End Class

#End Region

    End Class

#End Region

#Region "RowViewClass"

    Partial Public Class BV_AUFTRowView
      Inherits ObroFen.Data.ModelRowView


#Region "properties of the row"

      ''' <summary>
      ''' Reads and writes the view column AUFTBETRAGBER_VALUE through the field set in
      ''' CreateColumns. The DisplayName shows it as AUFTBETRAGBER_DESC, matching
      ''' BV_AUFTRow.AUFTBETRAG_DESC, which reads the same detail column. The cast of _container to
      ''' BV_AUFTView fails for a row view that belongs to another view type.
      ''' </summary>
      <System.ComponentModel.DisplayName("AUFTBETRAGBER_DESC")>
      Public Property AUFTBETRAGBER_VALUE() As System.String
        Get
          Return MyBase.Get(Of System.String)(DirectCast(Me._container, BV_AUFTView).AUFTBETRAGBER_VALUEColumn)
        End Get
        Set(ByVal value As System.String)
          MyBase.Set(Of System.String)(DirectCast(Me._container, BV_AUFTView).AUFTBETRAGBER_VALUEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Here the DisplayName is the property's own name; only the VALUE and VALUEDB properties get
      ''' a different one.
      ''' </summary>
      <System.ComponentModel.DisplayName("AUFTBETRAGBER_VALUEFIC")>
      Public Property AUFTBETRAGBER_VALUEFIC() As System.String
        Get
          Return MyBase.Get(Of System.String)(DirectCast(Me._container, BV_AUFTView).AUFTBETRAGBER_VALUEFICColumn)
        End Get
        Set(ByVal value As System.String)
          MyBase.Set(Of System.String)(DirectCast(Me._container, BV_AUFTView).AUFTBETRAGBER_VALUEFICColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("AUFTBETRAGBER_VALUEQMODE")>
      Public Property AUFTBETRAGBER_VALUEQMODE() As System.String
        Get
          Return MyBase.Get(Of System.String)(DirectCast(Me._container, BV_AUFTView).AUFTBETRAGBER_VALUEQMODEColumn)
        End Get
        Set(ByVal value As System.String)
          MyBase.Set(Of System.String)(DirectCast(Me._container, BV_AUFTView).AUFTBETRAGBER_VALUEQMODEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("AUFTBETRAGBER_VALUEINFOCONDPARAM")>
      Public Property AUFTBETRAGBER_VALUEINFOCONDPARAM() As System.String
        Get
          Return MyBase.Get(Of System.String)(DirectCast(Me._container, BV_AUFTView).AUFTBETRAGBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As System.String)
          MyBase.Set(Of System.String)(DirectCast(Me._container, BV_AUFTView).AUFTBETRAGBER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' VALUEDB gets the bare DisplayName "AUFTBETRAGBER", so the code column carries the detail
      ''' table's name while VALUE carries the _DESC name.
      ''' </summary>
      <System.ComponentModel.DisplayName("AUFTBETRAGBER")>
      Public Property AUFTBETRAGBER_VALUEDB() As System.String
        Get
          Return MyBase.Get(Of System.String)(DirectCast(Me._container, BV_AUFTView).AUFTBETRAGBER_VALUEDBColumn)
        End Get
        Set(ByVal value As System.String)
          MyBase.Set(Of System.String)(DirectCast(Me._container, BV_AUFTView).AUFTBETRAGBER_VALUEDBColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The AUFTKENNZBER group repeats the five accessors, each bound to its own view column
      ''' field.
      ''' </summary>
      <System.ComponentModel.DisplayName("AUFTKENNZBER_DESC")>
      Public Property AUFTKENNZBER_VALUE() As System.String
        Get
          Return MyBase.Get(Of System.String)(DirectCast(Me._container, BV_AUFTView).AUFTKENNZBER_VALUEColumn)
        End Get
        Set(ByVal value As System.String)
          MyBase.Set(Of System.String)(DirectCast(Me._container, BV_AUFTView).AUFTKENNZBER_VALUEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("AUFTKENNZBER_VALUEFIC")>
      Public Property AUFTKENNZBER_VALUEFIC() As System.String
        Get
          Return MyBase.Get(Of System.String)(DirectCast(Me._container, BV_AUFTView).AUFTKENNZBER_VALUEFICColumn)
        End Get
        Set(ByVal value As System.String)
          MyBase.Set(Of System.String)(DirectCast(Me._container, BV_AUFTView).AUFTKENNZBER_VALUEFICColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("AUFTKENNZBER_VALUEQMODE")>
      Public Property AUFTKENNZBER_VALUEQMODE() As System.String
        Get
          Return MyBase.Get(Of System.String)(DirectCast(Me._container, BV_AUFTView).AUFTKENNZBER_VALUEQMODEColumn)
        End Get
        Set(ByVal value As System.String)
          MyBase.Set(Of System.String)(DirectCast(Me._container, BV_AUFTView).AUFTKENNZBER_VALUEQMODEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("AUFTKENNZBER_VALUEINFOCONDPARAM")>
      Public Property AUFTKENNZBER_VALUEINFOCONDPARAM() As System.String
        Get
          Return MyBase.Get(Of System.String)(DirectCast(Me._container, BV_AUFTView).AUFTKENNZBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As System.String)
          MyBase.Set(Of System.String)(DirectCast(Me._container, BV_AUFTView).AUFTKENNZBER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Code column of AUFTKENNZBER, shown under the bare table name.
      ''' </summary>
      <System.ComponentModel.DisplayName("AUFTKENNZBER")>
      Public Property AUFTKENNZBER_VALUEDB() As System.String
        Get
          Return MyBase.Get(Of System.String)(DirectCast(Me._container, BV_AUFTView).AUFTKENNZBER_VALUEDBColumn)
        End Get
        Set(ByVal value As System.String)
          MyBase.Set(Of System.String)(DirectCast(Me._container, BV_AUFTView).AUFTKENNZBER_VALUEDBColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The AUFTPERSONBER group: the VALUE accessor is shown as AUFTPERSONBER_DESC.
      ''' </summary>
      <System.ComponentModel.DisplayName("AUFTPERSONBER_DESC")>
      Public Property AUFTPERSONBER_VALUE() As System.String
        Get
          Return MyBase.Get(Of System.String)(DirectCast(Me._container, BV_AUFTView).AUFTPERSONBER_VALUEColumn)
        End Get
        Set(ByVal value As System.String)
          MyBase.Set(Of System.String)(DirectCast(Me._container, BV_AUFTView).AUFTPERSONBER_VALUEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("AUFTPERSONBER_VALUEFIC")>
      Public Property AUFTPERSONBER_VALUEFIC() As System.String
        Get
          Return MyBase.Get(Of System.String)(DirectCast(Me._container, BV_AUFTView).AUFTPERSONBER_VALUEFICColumn)
        End Get
        Set(ByVal value As System.String)
          MyBase.Set(Of System.String)(DirectCast(Me._container, BV_AUFTView).AUFTPERSONBER_VALUEFICColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("AUFTPERSONBER_VALUEQMODE")>
      Public Property AUFTPERSONBER_VALUEQMODE() As System.String
        Get
          Return MyBase.Get(Of System.String)(DirectCast(Me._container, BV_AUFTView).AUFTPERSONBER_VALUEQMODEColumn)
        End Get
        Set(ByVal value As System.String)
          MyBase.Set(Of System.String)(DirectCast(Me._container, BV_AUFTView).AUFTPERSONBER_VALUEQMODEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("AUFTPERSONBER_VALUEINFOCONDPARAM")>
      Public Property AUFTPERSONBER_VALUEINFOCONDPARAM() As System.String
        Get
          Return MyBase.Get(Of System.String)(DirectCast(Me._container, BV_AUFTView).AUFTPERSONBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As System.String)
          MyBase.Set(Of System.String)(DirectCast(Me._container, BV_AUFTView).AUFTPERSONBER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Code column of AUFTPERSONBER, shown under the bare table name.
      ''' </summary>
      <System.ComponentModel.DisplayName("AUFTPERSONBER")>
      Public Property AUFTPERSONBER_VALUEDB() As System.String
        Get
          Return MyBase.Get(Of System.String)(DirectCast(Me._container, BV_AUFTView).AUFTPERSONBER_VALUEDBColumn)
        End Get
        Set(ByVal value As System.String)
          MyBase.Set(Of System.String)(DirectCast(Me._container, BV_AUFTView).AUFTPERSONBER_VALUEDBColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The AUFTUSTBER group, the last five accessors.
      ''' </summary>
      <System.ComponentModel.DisplayName("AUFTUSTBER_DESC")>
      Public Property AUFTUSTBER_VALUE() As System.String
        Get
          Return MyBase.Get(Of System.String)(DirectCast(Me._container, BV_AUFTView).AUFTUSTBER_VALUEColumn)
        End Get
        Set(ByVal value As System.String)
          MyBase.Set(Of System.String)(DirectCast(Me._container, BV_AUFTView).AUFTUSTBER_VALUEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("AUFTUSTBER_VALUEFIC")>
      Public Property AUFTUSTBER_VALUEFIC() As System.String
        Get
          Return MyBase.Get(Of System.String)(DirectCast(Me._container, BV_AUFTView).AUFTUSTBER_VALUEFICColumn)
        End Get
        Set(ByVal value As System.String)
          MyBase.Set(Of System.String)(DirectCast(Me._container, BV_AUFTView).AUFTUSTBER_VALUEFICColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("AUFTUSTBER_VALUEQMODE")>
      Public Property AUFTUSTBER_VALUEQMODE() As System.String
        Get
          Return MyBase.Get(Of System.String)(DirectCast(Me._container, BV_AUFTView).AUFTUSTBER_VALUEQMODEColumn)
        End Get
        Set(ByVal value As System.String)
          MyBase.Set(Of System.String)(DirectCast(Me._container, BV_AUFTView).AUFTUSTBER_VALUEQMODEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("AUFTUSTBER_VALUEINFOCONDPARAM")>
      Public Property AUFTUSTBER_VALUEINFOCONDPARAM() As System.String
        Get
          Return MyBase.Get(Of System.String)(DirectCast(Me._container, BV_AUFTView).AUFTUSTBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As System.String)
          MyBase.Set(Of System.String)(DirectCast(Me._container, BV_AUFTView).AUFTUSTBER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Code column of AUFTUSTBER, shown under the bare table name. This is the last view column
      ''' accessor.
      ''' </summary>
      <System.ComponentModel.DisplayName("AUFTUSTBER")>
      Public Property AUFTUSTBER_VALUEDB() As System.String
        Get
          Return MyBase.Get(Of System.String)(DirectCast(Me._container, BV_AUFTView).AUFTUSTBER_VALUEDBColumn)
        End Get
        Set(ByVal value As System.String)
          MyBase.Set(Of System.String)(DirectCast(Me._container, BV_AUFTView).AUFTUSTBER_VALUEDBColumn, value)
        End Set
      End Property

#End Region

    End Class

#End Region

#End Region

#Region "Private/Protected Declarations and Properties"

    ''' <summary>
    ''' Backing fields for the twenty view columns. Only CreateColumns assigns them, and they stay
    ''' Nothing before it runs. They are Protected, so a derived view can read or replace them.
    ''' </summary>
    Protected _AUFTBETRAGBER_VALUEColumn as ModelColumn(Of String, String)
    Protected _AUFTBETRAGBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _AUFTBETRAGBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _AUFTBETRAGBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _AUFTBETRAGBER_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _AUFTKENNZBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _AUFTKENNZBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _AUFTKENNZBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _AUFTKENNZBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _AUFTKENNZBER_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _AUFTPERSONBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _AUFTPERSONBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _AUFTPERSONBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _AUFTPERSONBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _AUFTPERSONBER_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _AUFTUSTBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _AUFTUSTBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _AUFTUSTBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _AUFTUSTBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' Last field, assigned at the end of CreateColumns.
    ''' </summary>
    Protected _AUFTUSTBER_VALUEDBColumn As ModelColumn(Of String, String)

#End Region

  End Class

#End Region


End Namespace
