' Describes the K115 master table, a view over it, and two detail tables that hold per-row values
' for each K115 row. A K115View is built on a K115Table, either supplied or created from a
' K115Document. CreateColumns then maps each of the table's 24 columns to a view column prefixed
' "K115_", and K115RowView reads and writes those columns. The document constructor of K115Table
' also builds the USERDATZUIDBER and USERDATAENIDBER tables and relates K115.PKEY to each one's
' REFPKEY. K115Row's Author and LastModifiedBy go through a child row that is found by REFPKEY, or
' created and added on first access when there is none.
Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Generic

Namespace BaseTypes.P6.K115

  ''' <summary>
  ''' Every constructor gives the base class the table name "K115", and CreateColumns fetches the
  ''' source table from _tables under that same key, so the two must stay in step. Row views of this
  ''' class read and write through the view columns that CreateColumns builds.
  ''' </summary>
  Public Class K115View
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' Each field below is assigned only in CreateColumns and holds Nothing until that runs. The
    ''' Integer fields are bound to the table's ModelColumn(Of Integer) columns and the String
    ''' fields to its ModelColumn(Of String) columns.
    ''' </summary>
    Protected _K115_AKOSBETRNEGATIVColumn As ModelColumn(Of Integer, Integer)
    Protected _K115_AKOSISILColumn As ModelColumn(Of Integer, Integer)
    Protected _K115_AKOSISREColumn As ModelColumn(Of Integer, Integer)
    ''' <summary>
    ''' BEZEICHNUNG and the other String view columns are created with Nothing as their default,
    ''' where the Integer ones use 0.
    ''' </summary>
    Protected _K115_BEZEICHNUNGColumn As ModelColumn(Of String, String)
    Protected _K115_BMERKMAHNSTColumn As ModelColumn(Of Integer, Integer)
    Protected _K115_BMERKMDIVColumn As ModelColumn(Of Integer, Integer)
    Protected _K115_BMERKMKRColumn As ModelColumn(Of Integer, Integer)
    Protected _K115_BMERKMOPColumn As ModelColumn(Of Integer, Integer)
    Protected _K115_BMERKMRAColumn As ModelColumn(Of Integer, Integer)
    Protected _K115_BMERKMREColumn As ModelColumn(Of Integer, Integer)
    ''' <summary>
    ''' Bound to the table's primary key column PKEY; the view column itself gets no key flag in
    ''' CreateColumns.
    ''' </summary>
    Protected _K115_PKEYColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' In the table, the four RT_FIPASPRBEZEICHNUNG fields and the four RT_FIPASPRID fields form
    ''' numbered pairs 1 to 4. Here they are grouped by name, with all the BEZEICHNUNG ones first.
    ''' </summary>
    Protected _K115_RT_FIPASPRBEZEICHNUNG1Column As ModelColumn(Of String, String)
    Protected _K115_RT_FIPASPRBEZEICHNUNG2Column As ModelColumn(Of String, String)
    Protected _K115_RT_FIPASPRBEZEICHNUNG3Column As ModelColumn(Of String, String)
    Protected _K115_RT_FIPASPRBEZEICHNUNG4Column As ModelColumn(Of String, String)
    Protected _K115_RT_FIPASPRID1Column As ModelColumn(Of String, String)
    Protected _K115_RT_FIPASPRID2Column As ModelColumn(Of String, String)
    Protected _K115_RT_FIPASPRID3Column As ModelColumn(Of String, String)
    Protected _K115_RT_FIPASPRID4Column As ModelColumn(Of String, String)
    ''' <summary>
    ''' TEXT01 to TEXT05 are contiguous here, while the table declares TEXT04 and TEXT05 apart from
    ''' TEXT01 to TEXT03.
    ''' </summary>
    Protected _K115_TEXT01Column As ModelColumn(Of String, String)
    Protected _K115_TEXT02Column As ModelColumn(Of String, String)
    Protected _K115_TEXT03Column As ModelColumn(Of String, String)
    Protected _K115_TEXT04Column As ModelColumn(Of String, String)
    Protected _K115_TEXT05Column As ModelColumn(Of String, String)

    ''' <summary>
    ''' Creates a fresh K115Table for the given document; that table constructor also creates both
    ''' detail tables and their relations. The new table is then handed to the table-based
    ''' constructor below.
    ''' </summary>
    Public Sub New(ByVal document As K115Document)
      MyClass.New(New K115Table(document))
    End Sub

    ''' <summary>
    ''' Wraps an existing table and registers it with the base under the name "K115", the same key
    ''' CreateColumns reads back from _tables.
    ''' </summary>
    Public Sub New(ByVal mt As K115Table)
      MyBase.New("K115", mt)
    End Sub

    ''' <summary>
    ''' Builds the view as a child of a parent row view over the given relation; the base receives
    ''' the same "K115" name as in the table-based constructors.
    ''' </summary>
    Public Sub New(ByVal parentRow As K115RowView, ByVal relation As ModelRelation)
      MyBase.New("K115", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Same as the previous constructor, but the parent is a K115Row of the table rather than a row
    ''' view.
    ''' </summary>
    Public Sub New(ByVal parentRow As K115Table.K115Row, ByVal relation As ModelRelation)
      MyBase.New("K115", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Binds one view column to each of the 24 table columns, naming each "K115_" plus the table
    ''' column name; for example, table column AKOSISIL becomes view column K115_AKOSISIL. Every
    ''' binding passes Nothing as the third argument, 0 or Nothing as the default according to the
    ''' value type, and an empty filter array. Columns are added in alphabetical order, which
    ''' differs from the table's AddColumns order, so positions in the two collections do not
    ''' correspond.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      ' DirectCast throws InvalidCastException if the entry stored under "K115" is not a
      ' K115Table.
      Dim tableSource = DirectCast(_tables.Value("K115"), K115Table)

      ' Integer columns get 0 as their default, the same default the K115Table constructors give
      ' the matching table column.
      _K115_AKOSBETRNEGATIVColumn = New ModelColumn(Of Integer, Integer)("K115_AKOSBETRNEGATIV", tableSource.AKOSBETRNEGATIVColumn, Nothing, 0, New ModelColumnFilter() {})
      Columns.Add(_K115_AKOSBETRNEGATIVColumn)

      _K115_AKOSISILColumn = New ModelColumn(Of Integer, Integer)("K115_AKOSISIL", tableSource.AKOSISILColumn, Nothing, 0, New ModelColumnFilter() {})
      Columns.Add(_K115_AKOSISILColumn)

      _K115_AKOSISREColumn = New ModelColumn(Of Integer, Integer)("K115_AKOSISRE", tableSource.AKOSISREColumn, Nothing, 0, New ModelColumnFilter() {})
      Columns.Add(_K115_AKOSISREColumn)

      ' Each column object is added to Columns right after creation. A field assigned but not
      ' added would still be returned by its property, yet would not be among the view's columns.
      _K115_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("K115_BEZEICHNUNG", tableSource.BEZEICHNUNGColumn, Nothing, Nothing, New ModelColumnFilter() {})
      Columns.Add(_K115_BEZEICHNUNGColumn)

      _K115_BMERKMAHNSTColumn = New ModelColumn(Of Integer, Integer)("K115_BMERKMAHNST", tableSource.BMERKMAHNSTColumn, Nothing, 0, New ModelColumnFilter() {})
      Columns.Add(_K115_BMERKMAHNSTColumn)

      _K115_BMERKMDIVColumn = New ModelColumn(Of Integer, Integer)("K115_BMERKMDIV", tableSource.BMERKMDIVColumn, Nothing, 0, New ModelColumnFilter() {})
      Columns.Add(_K115_BMERKMDIVColumn)

      _K115_BMERKMKRColumn = New ModelColumn(Of Integer, Integer)("K115_BMERKMKR", tableSource.BMERKMKRColumn, Nothing, 0, New ModelColumnFilter() {})
      Columns.Add(_K115_BMERKMKRColumn)

      _K115_BMERKMOPColumn = New ModelColumn(Of Integer, Integer)("K115_BMERKMOP", tableSource.BMERKMOPColumn, Nothing, 0, New ModelColumnFilter() {})
      Columns.Add(_K115_BMERKMOPColumn)

      _K115_BMERKMRAColumn = New ModelColumn(Of Integer, Integer)("K115_BMERKMRA", tableSource.BMERKMRAColumn, Nothing, 0, New ModelColumnFilter() {})
      Columns.Add(_K115_BMERKMRAColumn)

      _K115_BMERKMREColumn = New ModelColumn(Of Integer, Integer)("K115_BMERKMRE", tableSource.BMERKMREColumn, Nothing, 0, New ModelColumnFilter() {})
      Columns.Add(_K115_BMERKMREColumn)

      ' PKEY is bound like any other String column; the key flag lives on the table's PKEY column,
      ' set with IsPKey in the K115Table constructors.
      _K115_PKEYColumn = New ModelColumn(Of String, String)("K115_PKEY", tableSource.PKEYColumn, Nothing, Nothing, New ModelColumnFilter() {})
      Columns.Add(_K115_PKEYColumn)

      ' The BEZEICHNUNG and ID columns of the four RT_FIPASPR pairs are each bound independently.
      ' Adding a fifth pair needs a field, a binding here, a property in the region below, a table
      ' column and field, and a K115RowView property.
      _K115_RT_FIPASPRBEZEICHNUNG1Column = New ModelColumn(Of String, String)("K115_RT_FIPASPRBEZEICHNUNG1", tableSource.RT_FIPASPRBEZEICHNUNG1Column, Nothing, Nothing, New ModelColumnFilter() {})
      Columns.Add(_K115_RT_FIPASPRBEZEICHNUNG1Column)

      _K115_RT_FIPASPRBEZEICHNUNG2Column = New ModelColumn(Of String, String)("K115_RT_FIPASPRBEZEICHNUNG2", tableSource.RT_FIPASPRBEZEICHNUNG2Column, Nothing, Nothing, New ModelColumnFilter() {})
      Columns.Add(_K115_RT_FIPASPRBEZEICHNUNG2Column)

      _K115_RT_FIPASPRBEZEICHNUNG3Column = New ModelColumn(Of String, String)("K115_RT_FIPASPRBEZEICHNUNG3", tableSource.RT_FIPASPRBEZEICHNUNG3Column, Nothing, Nothing, New ModelColumnFilter() {})
      Columns.Add(_K115_RT_FIPASPRBEZEICHNUNG3Column)

      _K115_RT_FIPASPRBEZEICHNUNG4Column = New ModelColumn(Of String, String)("K115_RT_FIPASPRBEZEICHNUNG4", tableSource.RT_FIPASPRBEZEICHNUNG4Column, Nothing, Nothing, New ModelColumnFilter() {})
      Columns.Add(_K115_RT_FIPASPRBEZEICHNUNG4Column)

      _K115_RT_FIPASPRID1Column = New ModelColumn(Of String, String)("K115_RT_FIPASPRID1", tableSource.RT_FIPASPRID1Column, Nothing, Nothing, New ModelColumnFilter() {})
      Columns.Add(_K115_RT_FIPASPRID1Column)

      _K115_RT_FIPASPRID2Column = New ModelColumn(Of String, String)("K115_RT_FIPASPRID2", tableSource.RT_FIPASPRID2Column, Nothing, Nothing, New ModelColumnFilter() {})
      Columns.Add(_K115_RT_FIPASPRID2Column)

      _K115_RT_FIPASPRID3Column = New ModelColumn(Of String, String)("K115_RT_FIPASPRID3", tableSource.RT_FIPASPRID3Column, Nothing, Nothing, New ModelColumnFilter() {})
      Columns.Add(_K115_RT_FIPASPRID3Column)

      _K115_RT_FIPASPRID4Column = New ModelColumn(Of String, String)("K115_RT_FIPASPRID4", tableSource.RT_FIPASPRID4Column, Nothing, Nothing, New ModelColumnFilter() {})
      Columns.Add(_K115_RT_FIPASPRID4Column)

      ' TEXT01 to TEXT05 are all String columns with Nothing as default and no filters.
      _K115_TEXT01Column = New ModelColumn(Of String, String)("K115_TEXT01", tableSource.TEXT01Column, Nothing, Nothing, New ModelColumnFilter() {})
      Columns.Add(_K115_TEXT01Column)

      _K115_TEXT02Column = New ModelColumn(Of String, String)("K115_TEXT02", tableSource.TEXT02Column, Nothing, Nothing, New ModelColumnFilter() {})
      Columns.Add(_K115_TEXT02Column)

      _K115_TEXT03Column = New ModelColumn(Of String, String)("K115_TEXT03", tableSource.TEXT03Column, Nothing, Nothing, New ModelColumnFilter() {})
      Columns.Add(_K115_TEXT03Column)

      _K115_TEXT04Column = New ModelColumn(Of String, String)("K115_TEXT04", tableSource.TEXT04Column, Nothing, Nothing, New ModelColumnFilter() {})
      Columns.Add(_K115_TEXT04Column)

      ' This is the last binding; after it the view holds 24 columns, one for each table column.
      _K115_TEXT05Column = New ModelColumn(Of String, String)("K115_TEXT05", tableSource.TEXT05Column, Nothing, Nothing, New ModelColumnFilter() {})
      Columns.Add(_K115_TEXT05Column)

    End Sub

#Region "Columns K115"

    ''' <summary>
    ''' Each property in this region returns the column object that CreateColumns stored, not a
    ''' value. K115RowView passes these objects to Get and Set to read and write a row's data.
    ''' </summary>
    Public ReadOnly Property K115_AKOSBETRNEGATIVColumn() As ModelColumn(Of Integer, Integer)
      Get
        Return _K115_AKOSBETRNEGATIVColumn
      End Get
    End Property

    ''' <summary>
    ''' No column property has a setter, so a view column can only be replaced through the protected
    ''' field, which CreateColumns fills.
    ''' </summary>
    Public ReadOnly Property K115_AKOSISILColumn() As ModelColumn(Of Integer, Integer)
      Get
        Return _K115_AKOSISILColumn
      End Get
    End Property

    Public ReadOnly Property K115_AKOSISREColumn() As ModelColumn(Of Integer, Integer)
      Get
        Return _K115_AKOSISREColumn
      End Get
    End Property

    Public ReadOnly Property K115_BEZEICHNUNGColumn() As ModelColumn(Of String, String)
      Get
        Return _K115_BEZEICHNUNGColumn
      End Get
    End Property

    Public ReadOnly Property K115_BMERKMAHNSTColumn() As ModelColumn(Of Integer, Integer)
      Get
        Return _K115_BMERKMAHNSTColumn
      End Get
    End Property

    Public ReadOnly Property K115_BMERKMDIVColumn() As ModelColumn(Of Integer, Integer)
      Get
        Return _K115_BMERKMDIVColumn
      End Get
    End Property

    Public ReadOnly Property K115_BMERKMKRColumn() As ModelColumn(Of Integer, Integer)
      Get
        Return _K115_BMERKMKRColumn
      End Get
    End Property

    Public ReadOnly Property K115_BMERKMOPColumn() As ModelColumn(Of Integer, Integer)
      Get
        Return _K115_BMERKMOPColumn
      End Get
    End Property

    Public ReadOnly Property K115_BMERKMRAColumn() As ModelColumn(Of Integer, Integer)
      Get
        Return _K115_BMERKMRAColumn
      End Get
    End Property

    Public ReadOnly Property K115_BMERKMREColumn() As ModelColumn(Of Integer, Integer)
      Get
        Return _K115_BMERKMREColumn
      End Get
    End Property

    ''' <summary>
    ''' Returns the view column bound to the table's key column; K115RowView.K115_PKEY reads and
    ''' writes through it.
    ''' </summary>
    Public ReadOnly Property K115_PKEYColumn() As ModelColumn(Of String, String)
      Get
        Return _K115_PKEYColumn
      End Get
    End Property

    Public ReadOnly Property K115_RT_FIPASPRBEZEICHNUNG1Column() As ModelColumn(Of String, String)
      Get
        Return _K115_RT_FIPASPRBEZEICHNUNG1Column
      End Get
    End Property

    Public ReadOnly Property K115_RT_FIPASPRBEZEICHNUNG2Column() As ModelColumn(Of String, String)
      Get
        Return _K115_RT_FIPASPRBEZEICHNUNG2Column
      End Get
    End Property

    Public ReadOnly Property K115_RT_FIPASPRBEZEICHNUNG3Column() As ModelColumn(Of String, String)
      Get
        Return _K115_RT_FIPASPRBEZEICHNUNG3Column
      End Get
    End Property

    Public ReadOnly Property K115_RT_FIPASPRBEZEICHNUNG4Column() As ModelColumn(Of String, String)
      Get
        Return _K115_RT_FIPASPRBEZEICHNUNG4Column
      End Get
    End Property

    Public ReadOnly Property K115_RT_FIPASPRID1Column() As ModelColumn(Of String, String)
      Get
        Return _K115_RT_FIPASPRID1Column
      End Get
    End Property

    Public ReadOnly Property K115_RT_FIPASPRID2Column() As ModelColumn(Of String, String)
      Get
        Return _K115_RT_FIPASPRID2Column
      End Get
    End Property

    Public ReadOnly Property K115_RT_FIPASPRID3Column() As ModelColumn(Of String, String)
      Get
        Return _K115_RT_FIPASPRID3Column
      End Get
    End Property

    Public ReadOnly Property K115_RT_FIPASPRID4Column() As ModelColumn(Of String, String)
      Get
        Return _K115_RT_FIPASPRID4Column
      End Get
    End Property

    Public ReadOnly Property K115_TEXT01Column() As ModelColumn(Of String, String)
      Get
        Return _K115_TEXT01Column
      End Get
    End Property

    Public ReadOnly Property K115_TEXT02Column() As ModelColumn(Of String, String)
      Get
        Return _K115_TEXT02Column
      End Get
    End Property

    Public ReadOnly Property K115_TEXT03Column() As ModelColumn(Of String, String)
      Get
        Return _K115_TEXT03Column
      End Get
    End Property

    Public ReadOnly Property K115_TEXT04Column() As ModelColumn(Of String, String)
      Get
        Return _K115_TEXT04Column
      End Get
    End Property

    Public ReadOnly Property K115_TEXT05Column() As ModelColumn(Of String, String)
      Get
        Return _K115_TEXT05Column
      End Get
    End Property

#End Region

    ''' <summary>
    ''' The base view calls this to wrap each table row. The DirectCast throws InvalidCastException
    ''' if the inner row is not a K115Row, so the view only works over rows of that type, such as
    ''' those from K115Table.NewRow.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      Return New K115RowView(Me, DirectCast(innerRow, K115Table.K115Row))
    End Function

    ''' <summary>
    ''' Reports K115RowView as the row type, matching the objects that NewRow above returns.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(K115RowView)
      End Get
    End Property

#Region "Definition of Table K115"

    ''' <summary>
    ''' Master table K115, with 24 typed columns and PKEY as its primary key. Only the constructor
    ''' taking a K115Document creates the two detail tables and the relations to them; the
    ''' parameterless one is what Clone uses.
    ''' </summary>
    Public Class K115Table
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' These are Public ReadOnly fields, so each column object is fixed once a constructor sets
      ''' it. K115Row and K115View.CreateColumns reach the columns through these fields rather than
      ''' by name.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly BEZEICHNUNGColumn As ModelColumn(Of String)
      Public ReadOnly TEXT01Column As ModelColumn(Of String)
      Public ReadOnly TEXT02Column As ModelColumn(Of String)
      Public ReadOnly TEXT03Column As ModelColumn(Of String)
      ''' <summary>
      ''' BMERKMRA through BMERKMKR and the three AKOS columns are Integer columns defaulting to 0;
      ''' every other column here is String and defaults to Nothing.
      ''' </summary>
      Public ReadOnly BMERKMRAColumn As ModelColumn(Of Integer)
      Public ReadOnly BMERKMREColumn As ModelColumn(Of Integer)
      Public ReadOnly BMERKMOPColumn As ModelColumn(Of Integer)
      Public ReadOnly BMERKMDIVColumn As ModelColumn(Of Integer)
      Public ReadOnly AKOSBETRNEGATIVColumn As ModelColumn(Of Integer)
      Public ReadOnly AKOSISILColumn As ModelColumn(Of Integer)
      Public ReadOnly AKOSISREColumn As ModelColumn(Of Integer)
      Public ReadOnly BMERKMAHNSTColumn As ModelColumn(Of Integer)
      Public ReadOnly BMERKMKRColumn As ModelColumn(Of Integer)
      Public ReadOnly TEXT04Column As ModelColumn(Of String)
      Public ReadOnly TEXT05Column As ModelColumn(Of String)
      Public ReadOnly RT_FIPASPRID1Column As ModelColumn(Of String)
      Public ReadOnly RT_FIPASPRBEZEICHNUNG1Column As ModelColumn(Of String)
      Public ReadOnly RT_FIPASPRID2Column As ModelColumn(Of String)
      Public ReadOnly RT_FIPASPRBEZEICHNUNG2Column As ModelColumn(Of String)
      Public ReadOnly RT_FIPASPRID3Column As ModelColumn(Of String)
      Public ReadOnly RT_FIPASPRBEZEICHNUNG3Column As ModelColumn(Of String)
      Public ReadOnly RT_FIPASPRID4Column As ModelColumn(Of String)
      Public ReadOnly RT_FIPASPRBEZEICHNUNG4Column As ModelColumn(Of String)

      ''' <summary>
      ''' Builds the column set without a document, child tables or relations; Clone passes such an
      ''' instance to InitClone.
      ''' </summary>
      Protected Sub New()
        MyBase.New("K115")
        ' IsPKey marks PKEY as the key column, and it is set the same way in both constructors.
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
        BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG", Nothing, New ModelColumnFilter() {})
        TEXT01Column = New ModelColumn(Of String)("TEXT01", Nothing, New ModelColumnFilter() {})
        TEXT02Column = New ModelColumn(Of String)("TEXT02", Nothing, New ModelColumnFilter() {})
        TEXT03Column = New ModelColumn(Of String)("TEXT03", Nothing, New ModelColumnFilter() {})
        BMERKMRAColumn = New ModelColumn(Of Integer)("BMERKMRA", 0, New ModelColumnFilter() {})
        BMERKMREColumn = New ModelColumn(Of Integer)("BMERKMRE", 0, New ModelColumnFilter() {})
        BMERKMOPColumn = New ModelColumn(Of Integer)("BMERKMOP", 0, New ModelColumnFilter() {})
        BMERKMDIVColumn = New ModelColumn(Of Integer)("BMERKMDIV", 0, New ModelColumnFilter() {})
        AKOSBETRNEGATIVColumn = New ModelColumn(Of Integer)("AKOSBETRNEGATIV", 0, New ModelColumnFilter() {})
        AKOSISILColumn = New ModelColumn(Of Integer)("AKOSISIL", 0, New ModelColumnFilter() {})
        AKOSISREColumn = New ModelColumn(Of Integer)("AKOSISRE", 0, New ModelColumnFilter() {})
        BMERKMAHNSTColumn = New ModelColumn(Of Integer)("BMERKMAHNST", 0, New ModelColumnFilter() {})
        BMERKMKRColumn = New ModelColumn(Of Integer)("BMERKMKR", 0, New ModelColumnFilter() {})
        TEXT04Column = New ModelColumn(Of String)("TEXT04", Nothing, New ModelColumnFilter() {})
        TEXT05Column = New ModelColumn(Of String)("TEXT05", Nothing, New ModelColumnFilter() {})
        RT_FIPASPRID1Column = New ModelColumn(Of String)("RT_FIPASPRID1", Nothing, New ModelColumnFilter() {})
        RT_FIPASPRBEZEICHNUNG1Column = New ModelColumn(Of String)("RT_FIPASPRBEZEICHNUNG1", Nothing, New ModelColumnFilter() {})
        RT_FIPASPRID2Column = New ModelColumn(Of String)("RT_FIPASPRID2", Nothing, New ModelColumnFilter() {})
        RT_FIPASPRBEZEICHNUNG2Column = New ModelColumn(Of String)("RT_FIPASPRBEZEICHNUNG2", Nothing, New ModelColumnFilter() {})
        RT_FIPASPRID3Column = New ModelColumn(Of String)("RT_FIPASPRID3", Nothing, New ModelColumnFilter() {})
        RT_FIPASPRBEZEICHNUNG3Column = New ModelColumn(Of String)("RT_FIPASPRBEZEICHNUNG3", Nothing, New ModelColumnFilter() {})
        RT_FIPASPRID4Column = New ModelColumn(Of String)("RT_FIPASPRID4", Nothing, New ModelColumnFilter() {})
        RT_FIPASPRBEZEICHNUNG4Column = New ModelColumn(Of String)("RT_FIPASPRBEZEICHNUNG4", Nothing, New ModelColumnFilter() {})

        ' AddColumns must follow the column assignments, because it adds the field values and
        ' would add Nothing for any field not yet assigned. InitClass runs last.
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Constructor used when the table belongs to a document. It builds the same 24 columns as
      ''' the parameterless one, then creates the child tables and the relations to them.
      ''' </summary>
      Public Sub New(ByVal document As K115Document)
        MyBase.New("K115", document)
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
        BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG", Nothing, New ModelColumnFilter() {})
        TEXT01Column = New ModelColumn(Of String)("TEXT01", Nothing, New ModelColumnFilter() {})
        TEXT02Column = New ModelColumn(Of String)("TEXT02", Nothing, New ModelColumnFilter() {})
        TEXT03Column = New ModelColumn(Of String)("TEXT03", Nothing, New ModelColumnFilter() {})
        BMERKMRAColumn = New ModelColumn(Of Integer)("BMERKMRA", 0, New ModelColumnFilter() {})
        BMERKMREColumn = New ModelColumn(Of Integer)("BMERKMRE", 0, New ModelColumnFilter() {})
        BMERKMOPColumn = New ModelColumn(Of Integer)("BMERKMOP", 0, New ModelColumnFilter() {})
        BMERKMDIVColumn = New ModelColumn(Of Integer)("BMERKMDIV", 0, New ModelColumnFilter() {})
        AKOSBETRNEGATIVColumn = New ModelColumn(Of Integer)("AKOSBETRNEGATIV", 0, New ModelColumnFilter() {})
        AKOSISILColumn = New ModelColumn(Of Integer)("AKOSISIL", 0, New ModelColumnFilter() {})
        AKOSISREColumn = New ModelColumn(Of Integer)("AKOSISRE", 0, New ModelColumnFilter() {})
        BMERKMAHNSTColumn = New ModelColumn(Of Integer)("BMERKMAHNST", 0, New ModelColumnFilter() {})
        BMERKMKRColumn = New ModelColumn(Of Integer)("BMERKMKR", 0, New ModelColumnFilter() {})
        TEXT04Column = New ModelColumn(Of String)("TEXT04", Nothing, New ModelColumnFilter() {})
        TEXT05Column = New ModelColumn(Of String)("TEXT05", Nothing, New ModelColumnFilter() {})
        RT_FIPASPRID1Column = New ModelColumn(Of String)("RT_FIPASPRID1", Nothing, New ModelColumnFilter() {})
        RT_FIPASPRBEZEICHNUNG1Column = New ModelColumn(Of String)("RT_FIPASPRBEZEICHNUNG1", Nothing, New ModelColumnFilter() {})
        RT_FIPASPRID2Column = New ModelColumn(Of String)("RT_FIPASPRID2", Nothing, New ModelColumnFilter() {})
        RT_FIPASPRBEZEICHNUNG2Column = New ModelColumn(Of String)("RT_FIPASPRBEZEICHNUNG2", Nothing, New ModelColumnFilter() {})
        RT_FIPASPRID3Column = New ModelColumn(Of String)("RT_FIPASPRID3", Nothing, New ModelColumnFilter() {})
        RT_FIPASPRBEZEICHNUNG3Column = New ModelColumn(Of String)("RT_FIPASPRBEZEICHNUNG3", Nothing, New ModelColumnFilter() {})
        RT_FIPASPRID4Column = New ModelColumn(Of String)("RT_FIPASPRID4", Nothing, New ModelColumnFilter() {})
        RT_FIPASPRBEZEICHNUNG4Column = New ModelColumn(Of String)("RT_FIPASPRBEZEICHNUNG4", Nothing, New ModelColumnFilter() {})

        ' Order matters here. Columns are added before anything else, so PKEY exists when the
        ' relations look it up with Columns.Column("PKEY"). The relations name child tables that
        ' CreateChildTables has just created.
        AddColumns()
        CreateChildTables()
        ' The two relations share the parent column PKEY and the same final argument; they differ
        ' only in name and child table, each pointing at that table's REFPKEY.
        CreateRelation("K115_USERDATZUIDBER", Columns.Column("PKEY"), Column("USERDATZUIDBER", "REFPKEY"), True)
        CreateRelation("K115_USERDATAENIDBER", Columns.Column("PKEY"), Column("USERDATAENIDBER", "REFPKEY"), True)

        ' InitClass runs last in both constructors, after all columns exist and, here, after the
        ' relations too.
        InitClass()
      End Sub

      ''' <summary>
      ''' Creates the copy through the parameterless constructor, so the new instance starts with
      ''' columns only; anything else it receives comes from InitClone.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New K115Table)
      End Function

      ''' <summary>
      ''' Adds the column objects in declaration order. This order is the table's column order and
      ''' differs from the alphabetical order the view uses. Both constructors call this once,
      ''' before InitClass.
      ''' </summary>
      Protected Sub AddColumns()
        Columns.Add(PKEYColumn)
        Columns.Add(BEZEICHNUNGColumn)
        Columns.Add(TEXT01Column)
        Columns.Add(TEXT02Column)
        Columns.Add(TEXT03Column)
        Columns.Add(BMERKMRAColumn)
        Columns.Add(BMERKMREColumn)
        Columns.Add(BMERKMOPColumn)
        Columns.Add(BMERKMDIVColumn)
        Columns.Add(AKOSBETRNEGATIVColumn)
        Columns.Add(AKOSISILColumn)
        Columns.Add(AKOSISREColumn)
        Columns.Add(BMERKMAHNSTColumn)
        Columns.Add(BMERKMKRColumn)
        Columns.Add(TEXT04Column)
        Columns.Add(TEXT05Column)
        Columns.Add(RT_FIPASPRID1Column)
        Columns.Add(RT_FIPASPRBEZEICHNUNG1Column)
        Columns.Add(RT_FIPASPRID2Column)
        Columns.Add(RT_FIPASPRBEZEICHNUNG2Column)
        Columns.Add(RT_FIPASPRID3Column)
        Columns.Add(RT_FIPASPRBEZEICHNUNG3Column)
        Columns.Add(RT_FIPASPRID4Column)
        Columns.Add(RT_FIPASPRBEZEICHNUNG4Column)
      End Sub

      ''' <summary>
      ''' Overridable, so a subclass can change which detail tables are built. Each detail table is
      ''' constructed with this table as its parent, and the document constructor calls this before
      ''' creating the relations that refer to those tables by name.
      ''' </summary>
      Protected Overridable Sub CreateChildTables()
        Dim t1 = New USERDATZUIDBERTable(Me)
        Dim t2 = New USERDATAENIDBERTable(Me)
      End Sub

      ''' <summary>
      ''' Builds the view from this table alone through K115View's table constructor, whatever
      ''' relation and row are passed in.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
        Return New K115View(Me)
      End Function

      ''' <summary>
      ''' Every new K115 row starts with the base class's initialPrimaryKeyValue as its key, so new
      ''' rows carry that same value until a key is assigned. The detail tables use each row's
      ''' RowIdentifier instead.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = ObroFen.Data.Specialized.ModelTable.initialPrimaryKeyValue
        Return result
      End Function

      ''' <summary>
      ''' Creates a K115Row for this table and passes it through InitRow before returning it;
      ''' nothing here adds the row to the table.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New K115Row(Me))
      End Function

      ''' <summary>
      ''' Reports K115Row, the type NewRow creates.
      ''' </summary>
      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(K115Row)
        End Get
      End Property

      ''' <summary>
      ''' Marked MasterTable, while both detail tables declared below report DetailTable.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.MasterTable
        End Get
      End Property

      ''' <summary>
      ''' Typed row of K115Table. Every property casts _container to K115Table and reads or writes
      ''' through that table's column field, so a K115Row only works inside a K115Table.
      ''' </summary>
      Public Class K115Row
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As K115Table)
          MyBase.New(table)
        End Sub

        ''' <summary>
        ''' Key value of this row. The two detail-row properties below look up and create child rows
        ''' by this value, so if it changes after a child row exists, the next lookup misses and
        ''' creates another child row.
        ''' </summary>
        Public Property PKEY() As String
          Get
            ' The container is cast on every access rather than cached; because the table's column
            ' fields are ReadOnly, each access reaches the same column object.
            Return Me.Get(Of String)(DirectCast(_container, K115Table).PKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, K115Table).PKEYColumn, value)
          End Set
        End Property

        Public Property BEZEICHNUNG() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, K115Table).BEZEICHNUNGColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, K115Table).BEZEICHNUNGColumn, value)
          End Set
        End Property

        Public Property TEXT01() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, K115Table).TEXT01Column)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, K115Table).TEXT01Column, value)
          End Set
        End Property

        Public Property TEXT02() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, K115Table).TEXT02Column)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, K115Table).TEXT02Column, value)
          End Set
        End Property

        Public Property TEXT03() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, K115Table).TEXT03Column)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, K115Table).TEXT03Column, value)
          End Set
        End Property

        ''' <summary>
        ''' Integer properties use Get(Of Integer) and Set(Of Integer), matching the ModelColumn(Of
        ''' Integer) fields they pass.
        ''' </summary>
        Public Property BMERKMRA() As Integer
          Get
            Return Me.Get(Of Integer)(DirectCast(_container, K115Table).BMERKMRAColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(Of Integer)(DirectCast(_container, K115Table).BMERKMRAColumn, value)
          End Set
        End Property

        Public Property BMERKMRE() As Integer
          Get
            Return Me.Get(Of Integer)(DirectCast(_container, K115Table).BMERKMREColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(Of Integer)(DirectCast(_container, K115Table).BMERKMREColumn, value)
          End Set
        End Property

        Public Property BMERKMOP() As Integer
          Get
            Return Me.Get(Of Integer)(DirectCast(_container, K115Table).BMERKMOPColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(Of Integer)(DirectCast(_container, K115Table).BMERKMOPColumn, value)
          End Set
        End Property

        Public Property BMERKMDIV() As Integer
          Get
            Return Me.Get(Of Integer)(DirectCast(_container, K115Table).BMERKMDIVColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(Of Integer)(DirectCast(_container, K115Table).BMERKMDIVColumn, value)
          End Set
        End Property

        Public Property AKOSBETRNEGATIV() As Integer
          Get
            Return Me.Get(Of Integer)(DirectCast(_container, K115Table).AKOSBETRNEGATIVColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(Of Integer)(DirectCast(_container, K115Table).AKOSBETRNEGATIVColumn, value)
          End Set
        End Property

        Public Property AKOSISIL() As Integer
          Get
            Return Me.Get(Of Integer)(DirectCast(_container, K115Table).AKOSISILColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(Of Integer)(DirectCast(_container, K115Table).AKOSISILColumn, value)
          End Set
        End Property

        Public Property AKOSISRE() As Integer
          Get
            Return Me.Get(Of Integer)(DirectCast(_container, K115Table).AKOSISREColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(Of Integer)(DirectCast(_container, K115Table).AKOSISREColumn, value)
          End Set
        End Property

        Public Property BMERKMAHNST() As Integer
          Get
            Return Me.Get(Of Integer)(DirectCast(_container, K115Table).BMERKMAHNSTColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(Of Integer)(DirectCast(_container, K115Table).BMERKMAHNSTColumn, value)
          End Set
        End Property

        Public Property BMERKMKR() As Integer
          Get
            Return Me.Get(Of Integer)(DirectCast(_container, K115Table).BMERKMKRColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(Of Integer)(DirectCast(_container, K115Table).BMERKMKRColumn, value)
          End Set
        End Property

        Public Property TEXT04() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, K115Table).TEXT04Column)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, K115Table).TEXT04Column, value)
          End Set
        End Property

        Public Property TEXT05() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, K115Table).TEXT05Column)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, K115Table).TEXT05Column, value)
          End Set
        End Property

        ''' <summary>
        ''' The four RT_FIPASPRID and RT_FIPASPRBEZEICHNUNG property pairs are plain column
        ''' accessors, with no checks between an ID and its BEZEICHNUNG.
        ''' </summary>
        Public Property RT_FIPASPRID1() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, K115Table).RT_FIPASPRID1Column)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, K115Table).RT_FIPASPRID1Column, value)
          End Set
        End Property

        Public Property RT_FIPASPRBEZEICHNUNG1() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, K115Table).RT_FIPASPRBEZEICHNUNG1Column)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, K115Table).RT_FIPASPRBEZEICHNUNG1Column, value)
          End Set
        End Property

        Public Property RT_FIPASPRID2() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, K115Table).RT_FIPASPRID2Column)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, K115Table).RT_FIPASPRID2Column, value)
          End Set
        End Property

        Public Property RT_FIPASPRBEZEICHNUNG2() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, K115Table).RT_FIPASPRBEZEICHNUNG2Column)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, K115Table).RT_FIPASPRBEZEICHNUNG2Column, value)
          End Set
        End Property

        Public Property RT_FIPASPRID3() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, K115Table).RT_FIPASPRID3Column)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, K115Table).RT_FIPASPRID3Column, value)
          End Set
        End Property

        Public Property RT_FIPASPRBEZEICHNUNG3() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, K115Table).RT_FIPASPRBEZEICHNUNG3Column)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, K115Table).RT_FIPASPRBEZEICHNUNG3Column, value)
          End Set
        End Property

        Public Property RT_FIPASPRID4() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, K115Table).RT_FIPASPRID4Column)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, K115Table).RT_FIPASPRID4Column, value)
          End Set
        End Property

        Public Property RT_FIPASPRBEZEICHNUNG4() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, K115Table).RT_FIPASPRBEZEICHNUNG4Column)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, K115Table).RT_FIPASPRBEZEICHNUNG4Column, value)
          End Set
        End Property

#Region "Custom Row code..."

        ''' <summary>
        ''' Returns the USERDATZUIDBER row that belongs to this row, creating it when absent. It
        ''' looks up the REFPKEY index for this row's PKEY and returns the first match. With no
        ''' match, it makes a new detail row, gives it a fresh key, points REFPKEY at PKEY and adds
        ''' it to the detail table. Reading this property can therefore add a row to that table.
        ''' </summary>
        Public ReadOnly Property USERDATZUIDBER_Row() As USERDATZUIDBERTable.USERDATZUIDBERRow
          Get
            ' The detail table is fetched by name and cast, so the name must match the one
            ' USERDATZUIDBERTable passes to its base constructor.
            Dim t = DirectCast(GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)
            ' These are the detail rows whose REFPKEY equals PKEY; if several exist, this property
            ' only ever uses the first.
            Dim rows = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(PKEY)
            If rows.Count <> 0 Then
              Return DirectCast(rows(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
            End If
            ' Through InitRow, NewRow sets the detail key to the row's RowIdentifier; the next
            ' line overwrites it.
            Dim newrow = DirectCast(t.NewRow(), USERDATZUIDBERTable.USERDATZUIDBERRow)
            ' Format "N" gives 32 hexadecimal digits without hyphens, so each created detail row
            ' gets a key independent of its RowIdentifier.
            newrow.PKEY = Guid.NewGuid().ToString("N")
            newrow.REFPKEY = PKEY
            ' The row is added before being returned, so the caller always receives a row that
            ' belongs to the detail table.
            t.AddRow(newrow)
            Return newrow
          End Get
        End Property

        ''' <summary>
        ''' Reads VALUEDB of the USERDATZUIDBER detail row. Each access to USERDATZUIDBER_Row
        ''' repeats the index lookup, and on a K115 row without a detail row it adds one.
        ''' </summary>
        Public Property Author() As String
          Get
            Return USERDATZUIDBER_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            ' With evaluates USERDATZUIDBER_Row once, so the comparison and both assignments act
            ' on the same detail row.
            With USERDATZUIDBER_Row
              ' Both columns are written only when CommonFunctions.Compare.String reports VALUEDB
              ' and the new value as different, so setting the same author again changes nothing.
              If Not CommonFunctions.Compare.[String](.VALUEDB, value) Then
                .VALUEDB = value
                ' VALUE receives the same string as VALUEDB, so after this setter Author and
                ' Author_DESC return equal values.
                .VALUE = value
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Returns VALUE rather than VALUEDB; the two differ only if VALUE is written somewhere
        ''' other than the Author setter.
        ''' </summary>
        Public ReadOnly Property Author_DESC() As String
          Get
            Return USERDATZUIDBER_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Same lookup-or-create logic as USERDATZUIDBER_Row, applied to the USERDATAENIDBER table
        ''' and its row type.
        ''' </summary>
        Public ReadOnly Property USERDATAENIDBER_Row() As USERDATAENIDBERTable.USERDATAENIDBERRow
          Get
            Dim t = DirectCast(GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)
            Dim rows = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(PKEY)
            If rows.Count <> 0 Then
              Return DirectCast(rows(0), USERDATAENIDBERTable.USERDATAENIDBERRow)
            End If
            Dim newrow = DirectCast(t.NewRow(), USERDATAENIDBERTable.USERDATAENIDBERRow)
            ' As in USERDATZUIDBER_Row, the detail key is a new Guid in "N" form rather than the
            ' RowIdentifier that InitRow set.
            newrow.PKEY = Guid.NewGuid().ToString("N")
            newrow.REFPKEY = PKEY
            t.AddRow(newrow)
            Return newrow
          End Get
        End Property

        ''' <summary>
        ''' Works like Author but stores into the USERDATAENIDBER detail row; reading it on a K115
        ''' row without such a row creates one.
        ''' </summary>
        Public Property LastModifiedBy() As String
          Get
            Return USERDATAENIDBER_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            With USERDATAENIDBER_Row
              ' Same change check as the Author setter, so an unchanged value leaves both VALUEDB
              ' and VALUE untouched.
              If Not CommonFunctions.Compare.[String](.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Returns the VALUE copy that the LastModifiedBy setter keeps equal to VALUEDB.
        ''' </summary>
        Public ReadOnly Property LastModifiedBy_DESC() As String
          Get
            Return USERDATAENIDBER_Row.VALUE
          End Get
        End Property

#End Region

      End Class

    End Class

#End Region

#Region "Extended Table USERDATZUIDBER"

    ''' <summary>
    ''' Detail table of K115, linked to K115.PKEY through its REFPKEY column. It has 13 columns: its
    ''' own key, REFPKEY, an Integer IDX, and String ID and VALUE groups. K115Row sets PKEY,
    ''' REFPKEY, VALUE and VALUEDB.
    ''' </summary>
    Public Class USERDATZUIDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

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

      ''' <summary>
      ''' Used by Clone; unlike the other constructor, it passes no parent table to the base.
      ''' </summary>
      Protected Sub New()
        MyBase.New("USERDATZUIDBER")
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
        IDColumn = New ModelColumn(Of String)("ID", Nothing, New ModelColumnFilter() {})
        IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing, New ModelColumnFilter() {})
        IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing, New ModelColumnFilter() {})
        IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
        IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing, New ModelColumnFilter() {})
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})

        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Called from K115Table.CreateChildTables with the master table as parent. It creates no
      ''' relation itself; the master table's document constructor adds the relation after this
      ''' returns.
      ''' </summary>
      Public Sub New(ByVal parentTable As K115Table)
        MyBase.New("USERDATZUIDBER", parentTable)
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
        IDColumn = New ModelColumn(Of String)("ID", Nothing, New ModelColumnFilter() {})
        IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing, New ModelColumnFilter() {})
        IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing, New ModelColumnFilter() {})
        IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
        IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing, New ModelColumnFilter() {})
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})

        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Builds the copy through the parameterless constructor, which has no parent table; the rest
      ''' is left to InitClone.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New USERDATZUIDBERTable)
      End Function

      ''' <summary>
      ''' Declaration order is the column order, and USERDATAENIDBERTable.AddColumns uses the same
      ''' order, keeping the two detail tables structurally identical.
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
      ''' Every new detail row gets its RowIdentifier as initial key; K115Row.USERDATZUIDBER_Row
      ''' then replaces it with a Guid string.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Returns a new, initialised row that is not yet added; K115Row adds it with AddRow after
      ''' setting PKEY and REFPKEY.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New USERDATZUIDBERRow(Me))
      End Function

      ''' <summary>
      ''' Reports USERDATZUIDBERRow, the type NewRow creates.
      ''' </summary>
      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(USERDATZUIDBERRow)
        End Get
      End Property

      ''' <summary>
      ''' DetailTable sets this apart from K115Table, which reports MasterTable.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.DetailTable
        End Get
      End Property

      ''' <summary>
      ''' Typed detail row whose accessors cast _container to USERDATZUIDBERTable, so it only works
      ''' inside that table.
      ''' </summary>
      Public Class USERDATZUIDBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As USERDATZUIDBERTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).PKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Holds the PKEY of the owning K115 row; K115Row.USERDATZUIDBER_Row searches the index on
        ''' this column.
        ''' </summary>
        Public Property REFPKEY() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' IDX is the only Integer column of the detail table and defaults to 0.
        ''' </summary>
        Public Property IDX() As Integer
          Get
            Return Me.Get(Of Integer)(DirectCast(_container, USERDATZUIDBERTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(Of Integer)(DirectCast(_container, USERDATZUIDBERTable).IDXColumn, value)
          End Set
        End Property

        Public Property ID() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDColumn, value)
          End Set
        End Property

        Public Property IDFIC() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDFICColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDFICColumn, value)
          End Set
        End Property

        Public Property IDQMODE() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
          End Set
        End Property

        Public Property IDINFOCONDPARAM() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property IDDB() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDDBColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDDBColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' K115Row.Author writes VALUE and VALUEDB together; the FIC, QMODE and INFOCONDPARAM
        ''' variants are not set by K115Row.
        ''' </summary>
        Public Property VALUE() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' K115Row.Author compares new values against this column before writing either column.
        ''' </summary>
        Public Property VALUEDB() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class

    End Class

#End Region

#Region "Extended Table USERDATAENIDBER"

    ''' <summary>
    ''' Second detail table of K115, with the same 13 columns and key handling as
    ''' USERDATZUIDBERTable; K115Row reaches it through USERDATAENIDBER_Row for LastModifiedBy.
    ''' </summary>
    Public Class USERDATAENIDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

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

      ''' <summary>
      ''' Used by Clone, with no parent table passed to the base.
      ''' </summary>
      Protected Sub New()
        MyBase.New("USERDATAENIDBER")
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
        IDColumn = New ModelColumn(Of String)("ID", Nothing, New ModelColumnFilter() {})
        IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing, New ModelColumnFilter() {})
        IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing, New ModelColumnFilter() {})
        IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
        IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing, New ModelColumnFilter() {})
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})

        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Created by K115Table.CreateChildTables right after USERDATZUIDBERTable, with the master
      ''' table as parent; the relation to it is created afterwards by the master table.
      ''' </summary>
      Public Sub New(ByVal parentTable As K115Table)
        MyBase.New("USERDATAENIDBER", parentTable)
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
        IDColumn = New ModelColumn(Of String)("ID", Nothing, New ModelColumnFilter() {})
        IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing, New ModelColumnFilter() {})
        IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing, New ModelColumnFilter() {})
        IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
        IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing, New ModelColumnFilter() {})
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})

        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Builds the copy through the parameterless constructor; anything beyond the columns comes
      ''' from InitClone.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New USERDATAENIDBERTable)
      End Function

      ''' <summary>
      ''' Same column order as USERDATZUIDBERTable.AddColumns.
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
      ''' The key starts as RowIdentifier and is replaced with a Guid string by
      ''' K115Row.USERDATAENIDBER_Row.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Returns a row that is not yet added; K115Row sets its keys and then calls AddRow.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New USERDATAENIDBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(USERDATAENIDBERRow)
        End Get
      End Property

      ''' <summary>
      ''' DetailTable, as for USERDATZUIDBERTable.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.DetailTable
        End Get
      End Property

      ''' <summary>
      ''' Typed row of USERDATAENIDBERTable, with the same column accessors as USERDATZUIDBERRow;
      ''' each accessor casts _container to USERDATAENIDBERTable.
      ''' </summary>
      Public Class USERDATAENIDBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As USERDATAENIDBERTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).PKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Holds the owning K115 row's PKEY; K115Row.USERDATAENIDBER_Row searches the index on this
        ''' column.
        ''' </summary>
        Public Property REFPKEY() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX() As Integer
          Get
            Return Me.Get(Of Integer)(DirectCast(_container, USERDATAENIDBERTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(Of Integer)(DirectCast(_container, USERDATAENIDBERTable).IDXColumn, value)
          End Set
        End Property

        Public Property ID() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDColumn, value)
          End Set
        End Property

        Public Property IDFIC() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDFICColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDFICColumn, value)
          End Set
        End Property

        Public Property IDQMODE() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
          End Set
        End Property

        Public Property IDINFOCONDPARAM() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property IDDB() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDDBColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDDBColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' The LastModifiedBy setter writes this together with VALUEDB, and LastModifiedBy_DESC
        ''' reads it.
        ''' </summary>
        Public Property VALUE() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' LastModifiedBy returns this column and compares new values against it.
        ''' </summary>
        Public Property VALUEDB() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class

    End Class

#End Region

    Partial Public Class K115RowView
      Inherits ModelRowView

#Region "Columns K115"

      ''' <summary>
      ''' DisplayName gives each property its table column name without the K115_ prefix, so
      ''' components reading System.ComponentModel display names show AKOSBETRNEGATIV rather than
      ''' K115_AKOSBETRNEGATIV. Every property casts _container to K115View, which throws if the row
      ''' view belongs to another kind of view.
      ''' </summary>
      <System.ComponentModel.DisplayName("AKOSBETRNEGATIV")>
      Public Property K115_AKOSBETRNEGATIV() As Integer
        Get
          ' Looks the column up through the view's property, which returns Nothing until the
          ' view's CreateColumns has run.
          Return Me.Get(Of Integer)(DirectCast(_container, K115View).K115_AKOSBETRNEGATIVColumn)
        End Get
        Set(ByVal value As Integer)
          Me.Set(Of Integer)(DirectCast(_container, K115View).K115_AKOSBETRNEGATIVColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("AKOSISIL")>
      Public Property K115_AKOSISIL() As Integer
        Get
          Return Me.Get(Of Integer)(DirectCast(_container, K115View).K115_AKOSISILColumn)
        End Get
        Set(ByVal value As Integer)
          Me.Set(Of Integer)(DirectCast(_container, K115View).K115_AKOSISILColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("AKOSISRE")>
      Public Property K115_AKOSISRE() As Integer
        Get
          Return Me.Get(Of Integer)(DirectCast(_container, K115View).K115_AKOSISREColumn)
        End Get
        Set(ByVal value As Integer)
          Me.Set(Of Integer)(DirectCast(_container, K115View).K115_AKOSISREColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("BEZEICHNUNG")>
      Public Property K115_BEZEICHNUNG() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, K115View).K115_BEZEICHNUNGColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, K115View).K115_BEZEICHNUNGColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Integer properties pass Get(Of Integer) and Set(Of Integer), matching the ModelColumn(Of
      ''' Integer, Integer) view columns.
      ''' </summary>
      <System.ComponentModel.DisplayName("BMERKMAHNST")>
      Public Property K115_BMERKMAHNST() As Integer
        Get
          Return Me.Get(Of Integer)(DirectCast(_container, K115View).K115_BMERKMAHNSTColumn)
        End Get
        Set(ByVal value As Integer)
          Me.Set(Of Integer)(DirectCast(_container, K115View).K115_BMERKMAHNSTColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("BMERKMDIV")>
      Public Property K115_BMERKMDIV() As Integer
        Get
          Return Me.Get(Of Integer)(DirectCast(_container, K115View).K115_BMERKMDIVColumn)
        End Get
        Set(ByVal value As Integer)
          Me.Set(Of Integer)(DirectCast(_container, K115View).K115_BMERKMDIVColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("BMERKMKR")>
      Public Property K115_BMERKMKR() As Integer
        Get
          Return Me.Get(Of Integer)(DirectCast(_container, K115View).K115_BMERKMKRColumn)
        End Get
        Set(ByVal value As Integer)
          Me.Set(Of Integer)(DirectCast(_container, K115View).K115_BMERKMKRColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("BMERKMOP")>
      Public Property K115_BMERKMOP() As Integer
        Get
          Return Me.Get(Of Integer)(DirectCast(_container, K115View).K115_BMERKMOPColumn)
        End Get
        Set(ByVal value As Integer)
          Me.Set(Of Integer)(DirectCast(_container, K115View).K115_BMERKMOPColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("BMERKMRA")>
      Public Property K115_BMERKMRA() As Integer
        Get
          Return Me.Get(Of Integer)(DirectCast(_container, K115View).K115_BMERKMRAColumn)
        End Get
        Set(ByVal value As Integer)
          Me.Set(Of Integer)(DirectCast(_container, K115View).K115_BMERKMRAColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("BMERKMRE")>
      Public Property K115_BMERKMRE() As Integer
        Get
          Return Me.Get(Of Integer)(DirectCast(_container, K115View).K115_BMERKMREColumn)
        End Get
        Set(ByVal value As Integer)
          Me.Set(Of Integer)(DirectCast(_container, K115View).K115_BMERKMREColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Bound to the table's PKEY column, the value K115Row uses to find its detail rows, so edits
      ''' here affect which detail rows those lookups find.
      ''' </summary>
      <System.ComponentModel.DisplayName("PKEY")>
      Public Property K115_PKEY() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, K115View).K115_PKEYColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, K115View).K115_PKEYColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Properties follow the view's alphabetical column order, so the RT_FIPASPR columns appear
      ''' grouped as all BEZEICHNUNG then all ID rather than as numbered pairs.
      ''' </summary>
      <System.ComponentModel.DisplayName("RT_FIPASPRBEZEICHNUNG1")>
      Public Property K115_RT_FIPASPRBEZEICHNUNG1() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, K115View).K115_RT_FIPASPRBEZEICHNUNG1Column)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, K115View).K115_RT_FIPASPRBEZEICHNUNG1Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("RT_FIPASPRBEZEICHNUNG2")>
      Public Property K115_RT_FIPASPRBEZEICHNUNG2() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, K115View).K115_RT_FIPASPRBEZEICHNUNG2Column)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, K115View).K115_RT_FIPASPRBEZEICHNUNG2Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("RT_FIPASPRBEZEICHNUNG3")>
      Public Property K115_RT_FIPASPRBEZEICHNUNG3() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, K115View).K115_RT_FIPASPRBEZEICHNUNG3Column)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, K115View).K115_RT_FIPASPRBEZEICHNUNG3Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("RT_FIPASPRBEZEICHNUNG4")>
      Public Property K115_RT_FIPASPRBEZEICHNUNG4() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, K115View).K115_RT_FIPASPRBEZEICHNUNG4Column)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, K115View).K115_RT_FIPASPRBEZEICHNUNG4Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("RT_FIPASPRID1")>
      Public Property K115_RT_FIPASPRID1() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, K115View).K115_RT_FIPASPRID1Column)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, K115View).K115_RT_FIPASPRID1Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("RT_FIPASPRID2")>
      Public Property K115_RT_FIPASPRID2() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, K115View).K115_RT_FIPASPRID2Column)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, K115View).K115_RT_FIPASPRID2Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("RT_FIPASPRID3")>
      Public Property K115_RT_FIPASPRID3() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, K115View).K115_RT_FIPASPRID3Column)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, K115View).K115_RT_FIPASPRID3Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("RT_FIPASPRID4")>
      Public Property K115_RT_FIPASPRID4() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, K115View).K115_RT_FIPASPRID4Column)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, K115View).K115_RT_FIPASPRID4Column, value)
        End Set
      End Property

      ''' <summary>
      ''' TEXT01 to TEXT05 are String properties; the value passed to the setter goes unchanged to
      ''' Set(Of String).
      ''' </summary>
      <System.ComponentModel.DisplayName("TEXT01")>
      Public Property K115_TEXT01() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, K115View).K115_TEXT01Column)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, K115View).K115_TEXT01Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("TEXT02")>
      Public Property K115_TEXT02() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, K115View).K115_TEXT02Column)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, K115View).K115_TEXT02Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("TEXT03")>
      Public Property K115_TEXT03() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, K115View).K115_TEXT03Column)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, K115View).K115_TEXT03Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("TEXT04")>
      Public Property K115_TEXT04() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, K115View).K115_TEXT04Column)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, K115View).K115_TEXT04Column, value)
        End Set
      End Property

      ''' <summary>
      ''' This is the last column property; each of the 24 view columns has exactly one property in
      ''' this class.
      ''' </summary>
      <System.ComponentModel.DisplayName("TEXT05")>
      Public Property K115_TEXT05() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, K115View).K115_TEXT05Column)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, K115View).K115_TEXT05Column, value)
        End Set
      End Property

#End Region

    End Class

  End Class

End Namespace
