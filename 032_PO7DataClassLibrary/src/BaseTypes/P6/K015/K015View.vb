' Defines the K015 data model: a table of K015 records, five child tables joined to it through
' their REFPKEY column, and a view that shows each K015 record together with values from its
' ADRSFKT and BEREICH child rows. A K015Table built from a K015Document creates its own columns
' first, then its child tables, then one relation from its PKEY to each child's REFPKEY. K015Row
' reaches its children through each child table's REFPKEY index, keyed by the row's PKEY. Most of
' these child accessors add a child row the first time one is read. K015View wraps table rows in
' K015RowView objects, whose properties read and write through the view's table-prefixed columns.
Imports System.ComponentModel

Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Common.CommonFunctions

Namespace BaseTypes.P6.K015
''' <summary>
''' View over K015 that puts each K015 row's columns next to columns of its ADRSFKT and BEREICH
''' child rows. K015ST01, USERDATAENIDBER and USERDATZUIDBER get no view columns; in this file they
''' are reached only through K015Row. All table and row classes below are nested in this class,
''' which is why other code refers to them as K015View.ADRSFKTTable and so on.
''' </summary>
Public Class K015View
    Inherits ObroFen.Data.Specialized.ModelView

#Region "Column Declarations"

    ''' <summary>
    ''' Die K015Table Referenzierung
    ''' </summary>
    Protected _K015_BEZEICHNUNGColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' Die K015Table Referenzierung
    ''' </summary>
    Protected _K015_DATUMÄN1Column As ModelColumn(Of Date, Date)
    ''' <summary>
    ''' Die K015Table Referenzierung
    ''' </summary>
    Protected _K015_DATUMÄN2Column As ModelColumn(Of Date, Date)
    ''' <summary>
    ''' Die K015Table Referenzierung
    ''' </summary>
    Protected _K015_DATUMÄN3Column As ModelColumn(Of Date, Date)
    ''' <summary>
    ''' Die K015Table Referenzierung
    ''' </summary>
    Protected _K015_DATUMZUColumn As ModelColumn(Of Date, Date)
    ''' <summary>
    ''' Die K015Table Referenzierung
    ''' </summary>
    Protected _K015_PIDPRÄFIXColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' Die K015Table Referenzierung
    ''' </summary>
    Protected _K015_PKEYColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' Die K015Table Referenzierung
    ''' </summary>
    Protected _K015_STATUSDSColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' Die K015Table Referenzierung
    ''' </summary>
    Protected _K015_USERÄN1Column As ModelColumn(Of String, String)
    ''' <summary>
    ''' Die K015Table Referenzierung
    ''' </summary>
    Protected _K015_USERÄN2Column As ModelColumn(Of String, String)
    ''' <summary>
    ''' Die K015Table Referenzierung
    ''' </summary>
    Protected _K015_USERÄN3Column As ModelColumn(Of String, String)
    ''' <summary>
    ''' Die K015Table Referenzierung
    ''' </summary>
    Protected _K015_USERZUColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' Die ADRSFKTTable Referenzierung
    ''' </summary>
    Protected _ADRSFKT_VALUEColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' Die ADRSFKTTable Referenzierung
    ''' </summary>
    Protected _ADRSFKT_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' Die ADRSFKTTable Referenzierung
    ''' </summary>
    Protected _ADRSFKT_VALUEFICColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' Die ADRSFKTTable Referenzierung
    ''' </summary>
    Protected _ADRSFKT_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' Die ADRSFKTTable Referenzierung
    ''' </summary>
    Protected _ADRSFKT_VALUEQMODEColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' Die BEREICHTable Referenzierung
    ''' </summary>
    Protected _BEREICH_VALUEColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' Die BEREICHTable Referenzierung
    ''' </summary>
    Protected _BEREICH_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' Die BEREICHTable Referenzierung
    ''' </summary>
    Protected _BEREICH_VALUEFICColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' Die BEREICHTable Referenzierung
    ''' </summary>
    Protected _BEREICH_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' Die BEREICHTable Referenzierung
    ''' </summary>
    Protected _BEREICH_VALUEQMODEColumn As ModelColumn(Of String, String)

#End Region

#Region "Public constructor"

    ''' <summary>
    ''' Builds a new K015Table for the document, so this view gets its own table with child tables
    ''' and relations, then continues in the table overload below.
    ''' </summary>
    Public Sub New(ByVal document As K015Document)
    	' A constructor may chain only as its first statement; MyClass.New selects this class's
    	' own K015Table overload, not an override in a subclass.
    	MyClass.New(New K015Table(document))
    End Sub

    ''' <summary>
    ''' Wraps an existing table under the view name "K015". CreateColumns later expects _tables to
    ''' hold entries named "K015", "ADRSFKT" and "BEREICH", the same names the table classes pass to
    ''' their base constructors.
    ''' </summary>
    Public Sub New(ByVal mt As K015Table)
        MyBase.New("K015", mt)
    End Sub

    ' To create child View instances
    Public Sub New(ByVal parentRow As K015RowView, ByVal relation As ModelRelation)
        ' Takes the parent as a K015RowView; the next overload takes the underlying K015Row
        ' instead. Both pass the same view name with the parent and the relation, so the overload
        ' used depends only on which parent object the caller holds.
        MyBase.New("K015", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As K015Table.K015Row, ByVal relation As ModelRelation)
        MyBase.New("K015", parentRow, relation)
    End Sub

#End Region

    ''' <summary>
    ''' Builds the view's column list in a fixed order: the twelve K015 columns sorted by name, then
    ''' five ADRSFKT columns, then five BEREICH columns. Each view column gets a table_column name,
    ''' the matching column object of its origin table, and Nothing as third argument.
    ''' K015Table.AddColumns uses a different order, PKEY first, so positions in this list do not
    ''' match positions in the table.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        ' Only these three tables are looked up. A DirectCast throws InvalidCastException if the
        ' entry under that name is of another table class.
        Dim originTableK015 = DirectCast(_tables("K015"), K015Table)
        Dim originTableADRSFKT = DirectCast(_tables("ADRSFKT"), ADRSFKTTable)
        Dim originTableBEREICH = DirectCast(_tables("BEREICH"), BEREICHTable)

        ' The table prefix keeps names unique in the view, where ADRSFKT and BEREICH each add a
        ' VALUE column that becomes ADRSFKT_VALUE and BEREICH_VALUE.
        _K015_BEZEICHNUNGColumn =
            New ModelColumn(Of String, String)("K015_BEZEICHNUNG", originTableK015.BEZEICHNUNGColumn, Nothing)
        Me.Columns.Add(_K015_BEZEICHNUNGColumn)

        ' The four DATUM columns are the only ones built as ModelColumn(Of Date, Date); every
        ' other view column is String to String, matching the type of its source column.
        _K015_DATUMÄN1Column =
            New ModelColumn(Of Date, Date)("K015_DATUMÄN1", originTableK015.DATUMÄN1Column, Nothing)
        Me.Columns.Add(_K015_DATUMÄN1Column)

        _K015_DATUMÄN2Column =
            New ModelColumn(Of Date, Date)("K015_DATUMÄN2", originTableK015.DATUMÄN2Column, Nothing)
        Me.Columns.Add(_K015_DATUMÄN2Column)

        _K015_DATUMÄN3Column =
            New ModelColumn(Of Date, Date)("K015_DATUMÄN3", originTableK015.DATUMÄN3Column, Nothing)
        Me.Columns.Add(_K015_DATUMÄN3Column)

        _K015_DATUMZUColumn =
            New ModelColumn(Of Date, Date)("K015_DATUMZU", originTableK015.DATUMZUColumn, Nothing)
        Me.Columns.Add(_K015_DATUMZUColumn)

        _K015_PIDPRÄFIXColumn =
            New ModelColumn(Of String, String)("K015_PIDPRÄFIX", originTableK015.PIDPRÄFIXColumn, Nothing)
        Me.Columns.Add(_K015_PIDPRÄFIXColumn)

        _K015_PKEYColumn =
            New ModelColumn(Of String, String)("K015_PKEY", originTableK015.PKEYColumn, Nothing)
        ' The K015 primary key is exposed as an ordinary view column, which K015RowView can also
        ' write.
        Me.Columns.Add(_K015_PKEYColumn)

        _K015_STATUSDSColumn =
            New ModelColumn(Of String, String)("K015_STATUSDS", originTableK015.STATUSDSColumn, Nothing)
        Me.Columns.Add(_K015_STATUSDSColumn)

        _K015_USERÄN1Column =
            New ModelColumn(Of String, String)("K015_USERÄN1", originTableK015.USERÄN1Column, Nothing)
        Me.Columns.Add(_K015_USERÄN1Column)

        _K015_USERÄN2Column =
            New ModelColumn(Of String, String)("K015_USERÄN2", originTableK015.USERÄN2Column, Nothing)
        Me.Columns.Add(_K015_USERÄN2Column)

        _K015_USERÄN3Column =
            New ModelColumn(Of String, String)("K015_USERÄN3", originTableK015.USERÄN3Column, Nothing)
        Me.Columns.Add(_K015_USERÄN3Column)

        _K015_USERZUColumn =
            New ModelColumn(Of String, String)("K015_USERZU", originTableK015.USERZUColumn, Nothing)
        Me.Columns.Add(_K015_USERZUColumn)

        ' Only column objects are wired here; this method does not pick which ADRSFKT row belongs
        ' to a K015 row.
        _ADRSFKT_VALUEColumn =
            New ModelColumn(Of String, String)("ADRSFKT_VALUE", originTableADRSFKT.VALUEColumn, Nothing)
        Me.Columns.Add(_ADRSFKT_VALUEColumn)

        _ADRSFKT_VALUEDBColumn =
            New ModelColumn(Of String, String)("ADRSFKT_VALUEDB", originTableADRSFKT.VALUEDBColumn, Nothing)
        Me.Columns.Add(_ADRSFKT_VALUEDBColumn)

        _ADRSFKT_VALUEFICColumn =
            New ModelColumn(Of String, String)("ADRSFKT_VALUEFIC", originTableADRSFKT.VALUEFICColumn, Nothing)
        Me.Columns.Add(_ADRSFKT_VALUEFICColumn)

        _ADRSFKT_VALUEINFOCONDPARAMColumn =
            New ModelColumn(Of String, String)("ADRSFKT_VALUEINFOCONDPARAM", originTableADRSFKT.VALUEINFOCONDPARAMColumn, Nothing)
        Me.Columns.Add(_ADRSFKT_VALUEINFOCONDPARAMColumn)

        _ADRSFKT_VALUEQMODEColumn =
            New ModelColumn(Of String, String)("ADRSFKT_VALUEQMODE", originTableADRSFKT.VALUEQMODEColumn, Nothing)
        Me.Columns.Add(_ADRSFKT_VALUEQMODEColumn)

        ' The BEREICH group repeats the ADRSFKT group column for column, and in the same order.
        _BEREICH_VALUEColumn =
            New ModelColumn(Of String, String)("BEREICH_VALUE", originTableBEREICH.VALUEColumn, Nothing)
        Me.Columns.Add(_BEREICH_VALUEColumn)

        _BEREICH_VALUEDBColumn =
            New ModelColumn(Of String, String)("BEREICH_VALUEDB", originTableBEREICH.VALUEDBColumn, Nothing)
        Me.Columns.Add(_BEREICH_VALUEDBColumn)

        _BEREICH_VALUEFICColumn =
            New ModelColumn(Of String, String)("BEREICH_VALUEFIC", originTableBEREICH.VALUEFICColumn, Nothing)
        Me.Columns.Add(_BEREICH_VALUEFICColumn)

        _BEREICH_VALUEINFOCONDPARAMColumn =
            New ModelColumn(Of String, String)("BEREICH_VALUEINFOCONDPARAM", originTableBEREICH.VALUEINFOCONDPARAMColumn, Nothing)
        Me.Columns.Add(_BEREICH_VALUEINFOCONDPARAMColumn)

        _BEREICH_VALUEQMODEColumn =
            New ModelColumn(Of String, String)("BEREICH_VALUEQMODE", originTableBEREICH.VALUEQMODEColumn, Nothing)
        Me.Columns.Add(_BEREICH_VALUEQMODEColumn)
    End Sub

#Region "Component properties"
    ''' <summary>
    ''' Die K015Table Referenzierung
    ''' </summary>
    Public ReadOnly Property K015_BEZEICHNUNGColumn() As ModelColumn(Of String, String)
        Get
            ' Each property below returns the field that CreateColumns assigned, or Nothing before
            ' CreateColumns has run. K015RowView reads and writes its values through these
            ' properties, so renaming one means changing the matching K015RowView property as
            ' well.
            Return _K015_BEZEICHNUNGColumn
        End Get
    End Property
    ''' <summary>
    ''' Die K015Table Referenzierung
    ''' </summary>
    Public ReadOnly Property K015_DATUMÄN1Column() As ModelColumn(Of Date, Date)
        Get
            Return _K015_DATUMÄN1Column
        End Get
    End Property
    ''' <summary>
    ''' Die K015Table Referenzierung
    ''' </summary>
    Public ReadOnly Property K015_DATUMÄN2Column() As ModelColumn(Of Date, Date)
        Get
            Return _K015_DATUMÄN2Column
        End Get
    End Property
    ''' <summary>
    ''' Die K015Table Referenzierung
    ''' </summary>
    Public ReadOnly Property K015_DATUMÄN3Column() As ModelColumn(Of Date, Date)
        Get
            Return _K015_DATUMÄN3Column
        End Get
    End Property
    ''' <summary>
    ''' Die K015Table Referenzierung
    ''' </summary>
    Public ReadOnly Property K015_DATUMZUColumn() As ModelColumn(Of Date, Date)
        Get
            Return _K015_DATUMZUColumn
        End Get
    End Property
    ''' <summary>
    ''' Die K015Table Referenzierung
    ''' </summary>
    Public ReadOnly Property K015_PIDPRÄFIXColumn() As ModelColumn(Of String, String)
        Get
            Return _K015_PIDPRÄFIXColumn
        End Get
    End Property
    ''' <summary>
    ''' Die K015Table Referenzierung
    ''' </summary>
    Public ReadOnly Property K015_PKEYColumn() As ModelColumn(Of String, String)
        Get
            Return _K015_PKEYColumn
        End Get
    End Property
    ''' <summary>
    ''' Die K015Table Referenzierung
    ''' </summary>
    Public ReadOnly Property K015_STATUSDSColumn() As ModelColumn(Of String, String)
        Get
            Return _K015_STATUSDSColumn
        End Get
    End Property
    ''' <summary>
    ''' Die K015Table Referenzierung
    ''' </summary>
    Public ReadOnly Property K015_USERÄN1Column() As ModelColumn(Of String, String)
        Get
            Return _K015_USERÄN1Column
        End Get
    End Property
    ''' <summary>
    ''' Die K015Table Referenzierung
    ''' </summary>
    Public ReadOnly Property K015_USERÄN2Column() As ModelColumn(Of String, String)
        Get
            Return _K015_USERÄN2Column
        End Get
    End Property
    ''' <summary>
    ''' Die K015Table Referenzierung
    ''' </summary>
    Public ReadOnly Property K015_USERÄN3Column() As ModelColumn(Of String, String)
        Get
            Return _K015_USERÄN3Column
        End Get
    End Property
    ''' <summary>
    ''' Die K015Table Referenzierung
    ''' </summary>
    Public ReadOnly Property K015_USERZUColumn() As ModelColumn(Of String, String)
        Get
            Return _K015_USERZUColumn
        End Get
    End Property
    ''' <summary>
    ''' Die ADRSFKTTable Referenzierung
    ''' </summary>
    Public ReadOnly Property ADRSFKT_VALUEColumn() As ModelColumn(Of String, String)
        Get
            ' ADRSFKT_VALUEDB holds the value that K015Row.ADRSFKT returns, and ADRSFKT_VALUE
            ' holds the one ADRSFKT_DESC returns. K015RowView's display names follow that pairing.
            Return _ADRSFKT_VALUEColumn
        End Get
    End Property
    ''' <summary>
    ''' Die ADRSFKTTable Referenzierung
    ''' </summary>
    Public ReadOnly Property ADRSFKT_VALUEDBColumn() As ModelColumn(Of String, String)
        Get
            Return _ADRSFKT_VALUEDBColumn
        End Get
    End Property
    ''' <summary>
    ''' Die ADRSFKTTable Referenzierung
    ''' </summary>
    Public ReadOnly Property ADRSFKT_VALUEFICColumn() As ModelColumn(Of String, String)
        Get
            Return _ADRSFKT_VALUEFICColumn
        End Get
    End Property
    ''' <summary>
    ''' Die ADRSFKTTable Referenzierung
    ''' </summary>
    Public ReadOnly Property ADRSFKT_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
            Return _ADRSFKT_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    ''' <summary>
    ''' Die ADRSFKTTable Referenzierung
    ''' </summary>
    Public ReadOnly Property ADRSFKT_VALUEQMODEColumn() As ModelColumn(Of String, String)
        Get
            Return _ADRSFKT_VALUEQMODEColumn
        End Get
    End Property
    ''' <summary>
    ''' Die BEREICHTable Referenzierung
    ''' </summary>
    Public ReadOnly Property BEREICH_VALUEColumn() As ModelColumn(Of String, String)
        Get
            ' The BEREICH properties pair VALUEDB and VALUE the same way, with K015Row.BEREICH and
            ' BEREICH_DESC.
            Return _BEREICH_VALUEColumn
        End Get
    End Property
    ''' <summary>
    ''' Die BEREICHTable Referenzierung
    ''' </summary>
    Public ReadOnly Property BEREICH_VALUEDBColumn() As ModelColumn(Of String, String)
        Get
            Return _BEREICH_VALUEDBColumn
        End Get
    End Property
    ''' <summary>
    ''' Die BEREICHTable Referenzierung
    ''' </summary>
    Public ReadOnly Property BEREICH_VALUEFICColumn() As ModelColumn(Of String, String)
        Get
            Return _BEREICH_VALUEFICColumn
        End Get
    End Property
    ''' <summary>
    ''' Die BEREICHTable Referenzierung
    ''' </summary>
    Public ReadOnly Property BEREICH_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
            Return _BEREICH_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    ''' <summary>
    ''' Die BEREICHTable Referenzierung
    ''' </summary>
    Public ReadOnly Property BEREICH_VALUEQMODEColumn() As ModelColumn(Of String, String)
        Get
            Return _BEREICH_VALUEQMODEColumn
        End Get
    End Property
#End Region

#Region "View row and table classes"

    ''' <summary>
    ''' innerRow has to be a K015Table.K015Row, or the DirectCast throws InvalidCastException. The
    ''' wrapper is given this view, and the K015RowView properties cast their container to K015View.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New K015RowView(Me, DirectCast(innerRow, K015Table.K015Row))
    End Function

    ''' <summary>
    ''' Must name the same class that NewRow above creates.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(K015RowView)
        End Get
    End Property

    ''' <summary>
    ''' Table of K015 records and parent of five child tables. The document constructor builds the
    ''' columns, the child tables and the relations. The protected parameterless constructor, used
    ''' by Clone, builds only the twelve columns.
    ''' </summary>
    Public Class K015Table
        Inherits ObroFen.Data.Specialized.ModelTable
    
#Region "Column Declarations"

    ''' <summary>
    ''' These are ReadOnly fields, so only a constructor can assign them. That is why both
    ''' constructors repeat every assignment, while AddColumns only adds the existing objects to
    ''' Columns.
    ''' </summary>
    Public ReadOnly PKEYColumn As ModelColumn(Of String)
    Public ReadOnly DATUMÄN1Column As ModelColumn(Of Date)
    Public ReadOnly USERÄN1Column As ModelColumn(Of String)
    Public ReadOnly DATUMÄN2Column As ModelColumn(Of Date)
    Public ReadOnly USERÄN2Column As ModelColumn(Of String)
    Public ReadOnly DATUMÄN3Column As ModelColumn(Of Date)
    Public ReadOnly USERÄN3Column As ModelColumn(Of String)
    Public ReadOnly DATUMZUColumn As ModelColumn(Of Date)
    Public ReadOnly USERZUColumn As ModelColumn(Of String)
    ''' <summary>
    ''' BEZEICHNUNG, PIDPRÄFIX and STATUSDS are the plain data columns. The four DATUM/USER pairs
    ''' above them are grouped in the constructors under the timestamp comment.
    ''' </summary>
    Public ReadOnly BEZEICHNUNGColumn As ModelColumn(Of String)
    Public ReadOnly PIDPRÄFIXColumn As ModelColumn(Of String)
    Public ReadOnly STATUSDSColumn As ModelColumn(Of String)

#End Region

#Region "Public constructor"
    ''' <summary>
    ''' Used by Clone. No document is passed, and no child tables or relations are created, so a
    ''' table built here has just its twelve columns when InitClone receives it.
    ''' </summary>
    Protected Sub New()
        MyBase.New("K015")
        ' Spalten für PKEY
        PKEYColumn =
            New ModelColumn(Of String)("PKEY", Nothing) With {
                .IsPKey = True
            }

        ' Spalten für Timestamp
        DATUMÄN1Column =
            New ModelColumn(Of Date)("DATUMÄN1", Nothing)
        ' Each timestamp group pairs a Date column with a String column: DATUMÄN1 with USERÄN1
        ' here, then ÄN2, ÄN3 and ZU.
        USERÄN1Column =
            New ModelColumn(Of String)("USERÄN1", Nothing)



        ' Spalten für Timestamp
        DATUMÄN2Column =
            New ModelColumn(Of Date)("DATUMÄN2", Nothing)
        USERÄN2Column =
            New ModelColumn(Of String)("USERÄN2", Nothing)



        ' Spalten für Timestamp
        DATUMÄN3Column =
            New ModelColumn(Of Date)("DATUMÄN3", Nothing)
        USERÄN3Column =
            New ModelColumn(Of String)("USERÄN3", Nothing)



        ' Spalten für Timestamp
        DATUMZUColumn =
            New ModelColumn(Of Date)("DATUMZU", Nothing)
        USERZUColumn =
            New ModelColumn(Of String)("USERZU", Nothing)



        BEZEICHNUNGColumn = 
            New ModelColumn(Of String)("BEZEICHNUNG", Nothing)
        PIDPRÄFIXColumn = 
            New ModelColumn(Of String)("PIDPRÄFIX", Nothing)
        STATUSDSColumn = 
            New ModelColumn(Of String)("STATUSDS", Nothing)
        ' AddColumns must come after every assignment, because it passes the field values to
        ' Columns.Add. A field not yet assigned would be passed as Nothing.
        AddColumns
        ' InitClass runs only after all twelve columns are in Columns.
        InitClass()
    End Sub

    ''' <summary>
    ''' Full constructor: passes the document to the base under the name "K015", then builds
    ''' columns, child tables and relations in that order, and runs InitClass last.
    ''' </summary>
    Public Sub New(ByVal document As K015Document)
        MyBase.New("K015", document)
        ' Spalten für PKEY
        PKEYColumn =
            New ModelColumn(Of String)("PKEY", Nothing) With {
                .IsPKey = True
            }

        ' Spalten für Timestamp
        DATUMÄN1Column =
            New ModelColumn(Of Date)("DATUMÄN1", Nothing)
        USERÄN1Column =
            New ModelColumn(Of String)("USERÄN1", Nothing)



        ' Spalten für Timestamp
        DATUMÄN2Column =
            New ModelColumn(Of Date)("DATUMÄN2", Nothing)
        USERÄN2Column =
            New ModelColumn(Of String)("USERÄN2", Nothing)



        ' Spalten für Timestamp
        DATUMÄN3Column =
            New ModelColumn(Of Date)("DATUMÄN3", Nothing)
        USERÄN3Column =
            New ModelColumn(Of String)("USERÄN3", Nothing)



        ' Spalten für Timestamp
        DATUMZUColumn =
            New ModelColumn(Of Date)("DATUMZU", Nothing)
        USERZUColumn =
            New ModelColumn(Of String)("USERZU", Nothing)



        BEZEICHNUNGColumn = 
            New ModelColumn(Of String)("BEZEICHNUNG", Nothing)
        PIDPRÄFIXColumn = 
            New ModelColumn(Of String)("PIDPRÄFIX", Nothing)
        STATUSDSColumn = 
            New ModelColumn(Of String)("STATUSDS", Nothing)
        ' Columns are added before the relations, which find PKEY through Columns.Column("PKEY").
        AddColumns
        ' Child tables must exist before the CreateRelation calls, because Me.Column(tableName,
        ' "REFPKEY") looks up each child's REFPKEY column by the child table's name.
        CreateChildTables()

        ' Each relation links this table's PKEY to a child's REFPKEY and is named parent_child,
        ' with True as last argument in all five. K015ST01 is the only child whose table class
        ' lives in K015ST01View, and the only one that K015Row treats as a list of rows.
        CreateRelation("K015_K015ST01", Columns.Column("PKEY"), Me.Column("K015ST01", "REFPKEY"), True)

        CreateRelation("K015_ADRSFKT", Columns.Column("PKEY"), Me.Column("ADRSFKT", "REFPKEY"), True)

        CreateRelation("K015_BEREICH", Columns.Column("PKEY"), Me.Column("BEREICH", "REFPKEY"), True)

        CreateRelation("K015_USERDATAENIDBER", Columns.Column("PKEY"), Me.Column("USERDATAENIDBER", "REFPKEY"), True)

        CreateRelation("K015_USERDATZUIDBER", Columns.Column("PKEY"), Me.Column("USERDATZUIDBER", "REFPKEY"), True)


        ' InitClass runs after the relations here. In the parameterless constructor it runs with
        ' no relations at all.
        InitClass()
    End Sub

    ''' <summary>
    ''' The copy starts from the parameterless constructor, so it has columns but no document, child
    ''' tables or relations of its own before InitClone works on it.
    ''' </summary>
    Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New K015Table())
    End Function

    ''' <summary>
    ''' This order is the table's own column order: PKEY, then the four timestamp pairs, then the
    ''' data columns. It differs from the name order in K015View.CreateColumns.
    ''' </summary>
    Protected Sub AddColumns()
        Me.Columns.Add(PKEYColumn)
        Me.Columns.Add(DATUMÄN1Column)
        Me.Columns.Add(USERÄN1Column)
        Me.Columns.Add(DATUMÄN2Column)
        Me.Columns.Add(USERÄN2Column)
        Me.Columns.Add(DATUMÄN3Column)
        Me.Columns.Add(USERÄN3Column)
        Me.Columns.Add(DATUMZUColumn)
        Me.Columns.Add(USERZUColumn)
        Me.Columns.Add(BEZEICHNUNGColumn)
        Me.Columns.Add(PIDPRÄFIXColumn)
        Me.Columns.Add(STATUSDSColumn)
    End Sub
    ''' <summary>
    ''' Overridable, but the document constructor looks up K015ST01, ADRSFKT, BEREICH,
    ''' USERDATAENIDBER and USERDATZUIDBER by name right after this runs. An override therefore
    ''' still has to create tables with those names.
    ''' </summary>
    Protected Overridable Sub CreateChildTables()

        ' None of these locals is used again. The tables are found later by name, through
        ' Me.Column in the relations and GetSafeChildTableProperties in K015Row, so what matters
        ' is that each is constructed with Me as its parent table.
        Dim K015ST01 As New K015ST01View.K015ST01Table(Me)

        Dim ADRSFKT As New ADRSFKTTable(Me)

        Dim BEREICH As New BEREICHTable(Me)

        ' The two user tables are the nested classes of the same name in K015View
        ' below.
        Dim userdataenidber As New K015View.USERDATAENIDBERTable(Me)

        Dim userdatzuidber As New K015View.USERDATZUIDBERTable(Me)

    End Sub
    
    ''' <summary>
    ''' Ignores parentRelation and parentRow and uses the table constructor of K015View, not one of
    ''' the parent-row constructors.
    ''' </summary>
    Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
        Return New K015View(Me)
    End Function


#End Region

#Region "Row initialization"

        ''' <summary>
        ''' New K015 rows get initialPrimaryKeyValue as their key. The child tables in this class
        ''' key a new row by its RowIdentifier instead.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = initialPrimaryKeyValue
            Return result
        End Function

    ''' <summary>
    ''' Every K015Row created through NewRow passes through InitRow, so its key is set before the
    ''' caller sees the row.
    ''' </summary>
    Public Overrides Function NewRow() As ModelRowBase

            Return InitRow(New K015Row(Me))
        

    End Function
#End Region

#Region "Overrides"

        ''' <summary>
        ''' Must name the class that NewRow creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(K015Row)
            End Get
        End Property

        ''' <summary>
        ''' K015 reports use4SearchReplace. Every child table class in this file reports keyTable.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
                Return enumTableKind.use4SearchReplace
            End Get
        End Property

#End Region

#Region "Row"

    ''' <summary>
    ''' Typed row of K015Table. Its scalar properties read and write the table's columns. The child
    ''' accessors find children through each child table's REFPKEY index, keyed by this row's PKEY,
    ''' and most of them add a child row as a side effect of being read.
    ''' </summary>
    Public Class K015Row
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As K015Table)
            MyBase.New(table)
        End Sub

        ''' <summary>
        ''' Every accessor casts _container to K015Table, so a K015Row works only inside a K015Table
        ''' or a subclass. The PKEY returned here is the key all the child lookups below use, and it
        ''' is written into each new child's REFPKEY.
        ''' </summary>
        Public Property [PKEY]() As System.String
            Get
                Return Me.Get(DirectCast(Me._container, K015Table).PKEYColumn)
            End Get
            Set(ByVal value As System.String)
                Me.Set(DirectCast(Me._container, K015Table).PKEYColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Die K015Table Referenzierung
        ''' </summary>
        Public Property [DATUMÄN1]() As Date
            Get
                ' The DATUM/USER pairs are independent columns; nothing in this class fills them
                ' when other values change.
                Return Me.Get(DirectCast(Me._container, K015Table).DATUMÄN1Column)
            End Get
            Set(ByVal value As Date)
                Me.Set(DirectCast(Me._container, K015Table).DATUMÄN1Column, value)
            End Set
        End Property
        ''' <summary>
        ''' Die K015Table Referenzierung
        ''' </summary>
        Public Property [USERÄN1]() As System.String
            Get
                Return Me.Get(DirectCast(Me._container, K015Table).USERÄN1Column)
            End Get
            Set(ByVal value As System.String)
                Me.Set(DirectCast(Me._container, K015Table).USERÄN1Column, value)
            End Set
        End Property

        ''' <summary>
        ''' Die K015Table Referenzierung
        ''' </summary>
        Public Property [DATUMÄN2]() As Date
            Get
                Return Me.Get(DirectCast(Me._container, K015Table).DATUMÄN2Column)
            End Get
            Set(ByVal value As Date)
                Me.Set(DirectCast(Me._container, K015Table).DATUMÄN2Column, value)
            End Set
        End Property
        ''' <summary>
        ''' Die K015Table Referenzierung
        ''' </summary>
        Public Property [USERÄN2]() As System.String
            Get
                Return Me.Get(DirectCast(Me._container, K015Table).USERÄN2Column)
            End Get
            Set(ByVal value As System.String)
                Me.Set(DirectCast(Me._container, K015Table).USERÄN2Column, value)
            End Set
        End Property

        ''' <summary>
        ''' Die K015Table Referenzierung
        ''' </summary>
        Public Property [DATUMÄN3]() As Date
            Get
                Return Me.Get(DirectCast(Me._container, K015Table).DATUMÄN3Column)
            End Get
            Set(ByVal value As Date)
                Me.Set(DirectCast(Me._container, K015Table).DATUMÄN3Column, value)
            End Set
        End Property
        ''' <summary>
        ''' Die K015Table Referenzierung
        ''' </summary>
        Public Property [USERÄN3]() As System.String
            Get
                Return Me.Get(DirectCast(Me._container, K015Table).USERÄN3Column)
            End Get
            Set(ByVal value As System.String)
                Me.Set(DirectCast(Me._container, K015Table).USERÄN3Column, value)
            End Set
        End Property

        ''' <summary>
        ''' Die K015Table Referenzierung
        ''' </summary>
        Public Property [DATUMZU]() As Date
            Get
                Return Me.Get(DirectCast(Me._container, K015Table).DATUMZUColumn)
            End Get
            Set(ByVal value As Date)
                Me.Set(DirectCast(Me._container, K015Table).DATUMZUColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' Die K015Table Referenzierung
        ''' </summary>
        Public Property [USERZU]() As System.String
            Get
                Return Me.Get(DirectCast(Me._container, K015Table).USERZUColumn)
            End Get
            Set(ByVal value As System.String)
                Me.Set(DirectCast(Me._container, K015Table).USERZUColumn, value)
            End Set
        End Property


        ''' <summary>
        ''' Die K015Table Referenzierung
        ''' </summary>
        Public Property [BEZEICHNUNG]() As String
            Get
                ' BEZEICHNUNG, PIDPRÄFIX and STATUSDS are plain pass-through accessors, like the
                ' timestamp ones above.
                Return Me.Get(DirectCast(Me._container, K015Table).BEZEICHNUNGColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(Me._container, K015Table).BEZEICHNUNGColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Die K015Table Referenzierung
        ''' </summary>
        Public Property [PIDPRÄFIX]() As String
            Get
                Return Me.Get(DirectCast(Me._container, K015Table).PIDPRÄFIXColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(Me._container, K015Table).PIDPRÄFIXColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Die K015Table Referenzierung
        ''' </summary>
        Public Property [STATUSDS]() As String
            Get
                Return Me.Get(DirectCast(Me._container, K015Table).STATUSDSColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(Me._container, K015Table).STATUSDSColumn, value)
            End Set
        End Property


            ''' <summary>
            ''' Default indexed property, so row(i) on a K015Row returns its i-th K015ST01 child, in
            ''' the order the REFPKEY index yields them. If the index is past the end, ensureRow
            ''' False gives Nothing and ensureRow True appends rows until the index exists. Example:
            ''' with two children and rowIndex 4, rows with IDX 2, 3 and 4 are added, and the one
            ''' with IDX 4 is returned.
            ''' </summary>
            Public ReadOnly Default Property K015ST01_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As K015ST01View.K015ST01Table.K015ST01Row
                Get
                ' The name "K015ST01" has to match the child table created in CreateChildTables.
                ' The DirectCast throws if the table found is of another class.
                Dim _table As K015ST01View.K015ST01Table = DirectCast(GetSafeChildTableProperties("K015ST01"), K015ST01View.K015ST01Table)
                ' Rows(PKEY) yields only the children whose REFPKEY equals this row's PKEY. A row
                ' without children gives an empty collection, count 0.
                Dim _rows As ModelRowCollection = _table.IndexContainer.GetIndex(_table.REFPKEYColumn).Rows(PKEY)
                Dim result As K015ST01View.K015ST01Table.K015ST01Row
                ' Indices start at 0, so a rowIndex equal to the count is already past the end.
                If _rows.Count <= rowIndex Then
                    If ensureRow Then
                        Do
                            result = DirectCast(_table.NewRow(), K015ST01View.K015ST01Table.K015ST01Row)
                            ' Each added child gets its own key, a new GUID in "N" format: 32 hex
                            ' digits without hyphens.
                            result.PKEY = System.Guid.NewGuid.ToString("N")
                            ' REFPKEY ties the new row to this parent; once the row is added, the
                            ' same index lookup finds it.
                            result.REFPKEY = PKEY
                            ' IDX is taken from the count before the row is added, so added rows
                            ' are numbered on from the existing ones.
                            result.IDX = _rows.Count
                            ' The loop condition reads _rows.Count again after each pass, so it
                            ' expects the collection returned by the index to grow as each row is
                            ' added.
                            _table.AddRow(result)
                        Loop While _rows.Count <= rowIndex
                    Else
                        result = Nothing
                    End If
                Else
                    ' In range: the existing row at that position is returned as it is, whatever
                    ' its IDX holds.
                    result = DirectCast(_rows(rowIndex), K015ST01View.K015ST01Table.K015ST01Row)
                End If
                Return result
            End Get
            End Property

            ''' <summary>
            ''' All K015ST01 children of this row, in index order. Nothing is created, so a row
            ''' without children yields an empty sequence, and with ensureRow False the indexer
            ''' gives Nothing in that case.
            ''' </summary>
            Public ReadOnly Property K015ST01_Rows() As IEnumerable(Of K015ST01View.K015ST01Table.K015ST01Row)
                Get
                Dim _table As K015ST01View.K015ST01Table = DirectCast(GetSafeChildTableProperties("K015ST01"), K015ST01View.K015ST01Table)
                Return _table.IndexContainer.GetIndex(_table.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of K015ST01View.K015ST01Table.K015ST01Row)
                End Get
            End Property


        ''' <summary>
        ''' Get-or-create: returns the first ADRSFKT row whose REFPKEY is this PKEY, and adds one if
        ''' there is none. Reading this property, or ADRSFKT and ADRSFKT_DESC, which call it, can
        ''' therefore add a row to the child table. If several rows are linked, only the first is
        ''' ever used.
        ''' </summary>
        Public ReadOnly Property ADRSFKT_Row() As K015View.ADRSFKTTable.ADRSFKTRow
            Get
                Dim _table As K015View.ADRSFKTTable = DirectCast(GetSafeChildTableProperties("ADRSFKT"), K015View.ADRSFKTTable)
                Dim _rows As ModelRowCollection = _table.IndexContainer.GetIndex(_table.REFPKEYColumn).Rows(PKEY)
                Dim result As K015View.ADRSFKTTable.ADRSFKTRow
                If _rows.Count = 0 Then
                    result = DirectCast(_table.NewRow(), K015View.ADRSFKTTable.ADRSFKTRow)
                    ' The GUID replaces the RowIdentifier key that ADRSFKTTable.InitRow assigned.
                    ' IDX is not set on this path, unlike the K015ST01 path.
                    result.PKEY = System.Guid.NewGuid.ToString("N")
                    ' REFPKEY is set before AddRow, so the next read finds this row through the
                    ' index instead of adding another one.
                    result.REFPKEY = PKEY
                    _table.AddRow(result)
                Else
                    result = DirectCast(_rows(0), K015View.ADRSFKTTable.ADRSFKTRow)
                End If
                Return result
            End Get
        End Property

        ''' <summary>
        ''' Returns VALUEDB of the child row. The setter writes only when Compare.[String] reports a
        ''' difference, and then sets both VALUEDB and VALUE. Example: with VALUEDB "A" and VALUE
        ''' "Desc A", setting "B" makes both "B", so ADRSFKT_DESC shows "B"; setting "A" changes
        ''' nothing.
        ''' </summary>
        Public Property ADRSFKT() As System.String
            Get
                Return ADRSFKT_Row.VALUEDB
            End Get
            Set(ByVal value As System.String)
                Dim rowHelper As ADRSFKTTable.ADRSFKTRow = ADRSFKT_Row
                ' The brackets are needed because String is a Visual Basic keyword.
                If Not Compare.[String].Invoke(rowHelper.VALUEDB, value) Then
                    rowHelper.VALUEDB = value
                    rowHelper.VALUE = value
                End If
                rowHelper = Nothing
            End Set
        End Property
        ''' <summary>
        ''' Reads VALUE from the same child row, adding the row if it is missing. Assigning to the
        ''' property name has the same result as Return.
        ''' </summary>
        Public ReadOnly Property ADRSFKT_DESC() As System.String
            Get
                ADRSFKT_DESC = ADRSFKT_Row.VALUE
            End Get
        End Property

        ''' <summary>
        ''' Same get-or-create as ADRSFKT_Row, against the BEREICH child table: the first linked row
        ''' is returned, or a new GUID-keyed row is added.
        ''' </summary>
        Public ReadOnly Property BEREICH_Row() As K015View.BEREICHTable.BEREICHRow
            Get
                Dim _table As K015View.BEREICHTable = DirectCast(GetSafeChildTableProperties("BEREICH"), K015View.BEREICHTable)
                Dim _rows As ModelRowCollection = _table.IndexContainer.GetIndex(_table.REFPKEYColumn).Rows(PKEY)
                Dim result As K015View.BEREICHTable.BEREICHRow
                If _rows.Count = 0 Then
                    result = DirectCast(_table.NewRow(), K015View.BEREICHTable.BEREICHRow)
                    result.PKEY = System.Guid.NewGuid.ToString("N")
                    result.REFPKEY = PKEY
                    _table.AddRow(result)
                Else
                    result = DirectCast(_rows(0), K015View.BEREICHTable.BEREICHRow)
                End If
                Return result
            End Get
        End Property

        ''' <summary>
        ''' Same rules as ADRSFKT: reads VALUEDB, and writes a changed value to both VALUEDB and
        ''' VALUE, so BEREICH_DESC then shows the same text.
        ''' </summary>
        Public Property BEREICH() As System.String
            Get
                Return BEREICH_Row.VALUEDB
            End Get
            Set(ByVal value As System.String)
                Dim rowHelper As BEREICHTable.BEREICHRow = BEREICH_Row
                If Not Compare.[String].Invoke(rowHelper.VALUEDB, value) Then
                    rowHelper.VALUEDB = value
                    rowHelper.VALUE = value
                End If
                rowHelper = Nothing
            End Set
        End Property
        ''' <summary>
        ''' Like the other _DESC properties, reading this can add a BEREICH row.
        ''' </summary>
        Public ReadOnly Property BEREICH_DESC() As System.String
            Get
                BEREICH_DESC = BEREICH_Row.VALUE
            End Get
        End Property


        ''' <summary>
        ''' Create child row in USERDATAENIDBERTable.
        ''' </summary>
        Public ReadOnly Property USERDATAENIDBER_Row() As K015View.USERDATAENIDBERTable.USERDATAENIDBERRow
            Get
                ' A row is created only when none is linked; otherwise the first linked
                ' USERDATAENIDBER row is returned unchanged.
                Dim _table As K015View.USERDATAENIDBERTable = DirectCast(GetSafeChildTableProperties("USERDATAENIDBER"), K015View.USERDATAENIDBERTable)
                Dim _rows As ModelRowCollection = _table.IndexContainer.GetIndex(_table.REFPKEYColumn).Rows(PKEY)
                Dim result As K015View.USERDATAENIDBERTable.USERDATAENIDBERRow
                If _rows.Count = 0 Then
                    result = DirectCast(_table.NewRow(), K015View.USERDATAENIDBERTable.USERDATAENIDBERRow)
                    result.PKEY = System.Guid.NewGuid.ToString("N")
                    result.REFPKEY = PKEY
                    _table.AddRow(result)
                Else
                    result = DirectCast(_rows(0), K015View.USERDATAENIDBERTable.USERDATAENIDBERRow)
                End If
                Return result
            End Get
        End Property

        ''' <summary>
        ''' LastModifiedBy and LastModifiedBy_DESC use only VALUEDB and VALUE of USERDATAENIDBER.
        ''' The setter compares against VALUEDB and writes both when they differ, as ADRSFKT does.
        ''' The table's ID columns are neither read nor written here.
        ''' </summary>
        Public Property LastModifiedBy() As System.String
            Get
                Return USERDATAENIDBER_Row.VALUEDB
            End Get
            Set(ByVal value As System.String)
                Dim rowHelper As USERDATAENIDBERTable.USERDATAENIDBERRow = USERDATAENIDBER_Row
                If Not Compare.[String].Invoke(rowHelper.VALUEDB, value) Then
                    rowHelper.VALUEDB = value
                    rowHelper.VALUE = value
                End If
                rowHelper = Nothing
            End Set
        End Property
        ''' <summary>
        ''' Reads VALUE, which the setter above overwrites with the raw value whenever the value
        ''' changes.
        ''' </summary>
        Public ReadOnly Property LastModifiedBy_DESC() As System.String
            Get
                LastModifiedBy_DESC = USERDATAENIDBER_Row.VALUE
            End Get
        End Property

        ''' <summary>
        ''' Create child row in USERDATZUIDBERTable.
        ''' </summary>
        Public ReadOnly Property USERDATZUIDBER_Row() As K015View.USERDATZUIDBERTable.USERDATZUIDBERRow
            Get
                ' Same get-or-create pattern for USERDATZUIDBER: a new row gets a GUID PKEY and
                ' this row's PKEY as REFPKEY.
                Dim _table As K015View.USERDATZUIDBERTable = DirectCast(GetSafeChildTableProperties("USERDATZUIDBER"), K015View.USERDATZUIDBERTable)
                Dim _rows As ModelRowCollection = _table.IndexContainer.GetIndex(_table.REFPKEYColumn).Rows(PKEY)
                Dim result As K015View.USERDATZUIDBERTable.USERDATZUIDBERRow
                If _rows.Count = 0 Then
                    result = DirectCast(_table.NewRow(), K015View.USERDATZUIDBERTable.USERDATZUIDBERRow)
                    result.PKEY = System.Guid.NewGuid.ToString("N")
                    result.REFPKEY = PKEY
                    _table.AddRow(result)
                Else
                    result = DirectCast(_rows(0), K015View.USERDATZUIDBERTable.USERDATZUIDBERRow)
                End If
                Return result
            End Get
        End Property

        ''' <summary>
        ''' Author uses USERDATZUIDBER the way LastModifiedBy uses USERDATAENIDBER: it reads VALUEDB
        ''' and writes a changed value to both VALUEDB and VALUE.
        ''' </summary>
        Public Property Author() As System.String
            Get
                Return USERDATZUIDBER_Row.VALUEDB
            End Get
            Set(ByVal value As System.String)
                Dim rowHelper As USERDATZUIDBERTable.USERDATZUIDBERRow = USERDATZUIDBER_Row
                If Not Compare.[String].Invoke(rowHelper.VALUEDB, value) Then
                    rowHelper.VALUEDB = value
                    rowHelper.VALUE = value
                End If
                rowHelper = Nothing
            End Set
        End Property
        ''' <summary>
        ''' Reading this can add a USERDATZUIDBER row, as Author can.
        ''' </summary>
        Public ReadOnly Property Author_DESC() As System.String
            Get
                Author_DESC = USERDATZUIDBER_Row.VALUE
            End Get
        End Property


    End Class

#End Region

End Class


    ''' <summary>
    ''' Child table of K015 with PKEY, REFPKEY (which holds a K015 PKEY), IDX, and five VALUE
    ''' columns. K015Row uses only the first row linked to each parent. BEREICHTable has the same
    ''' columns and code under another name.
    ''' </summary>
    Public Class ADRSFKTTable
        Inherits ObroFen.Data.Specialized.ModelTable

#Region "Column Declarations"

    ''' <summary>
    ''' Assigned in both constructors, because ReadOnly fields can be set only there.
    ''' </summary>
    Public ReadOnly PKEYColumn As ModelColumn(Of String)
    Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
    ''' <summary>
    ''' IDX is the only column built with 0 rather than Nothing as its second argument.
    ''' </summary>
    Public ReadOnly IDXColumn As ModelColumn(Of Integer)
    Public ReadOnly VALUEColumn As ModelColumn(Of String)
    Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
    Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
    Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
    Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

#End Region

#Region "Public constructor"
        ''' <summary>
        ''' Parameterless constructor for Clone. It passes no parent table to the base, only the
        ''' name "ADRSFKT".
        ''' </summary>
        Protected Sub New()
            MyBase.New("ADRSFKT")
            ' Spalten für interne Properties
            PKEYColumn =
                New ModelColumn(Of String)("PKEY", Nothing) With {
                    .IsPKey = True
                }
            REFPKEYColumn =
                New ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn =
                New ModelColumn(Of Integer)("IDX", 0)
            ' Spalten für übergeordnete Properties
            VALUEColumn =
                New ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn =
                New ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn =
                New ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn =
                New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn =
                New ModelColumn(Of String)("VALUEDB", Nothing)

            AddColumns
            InitClass()
        End Sub

        ''' <summary>
        ''' Called from K015Table.CreateChildTables. The name "ADRSFKT" given here is the one
        ''' K015Table's relation and K015Row's accessors look up, so the two must stay equal.
        ''' </summary>
        Public Sub New(ByVal parentTable As K015Table)
            MyBase.New("ADRSFKT", parentTable)
            ' Spalten für interne Properties
            PKEYColumn =
                New ModelColumn(Of String)("PKEY", Nothing) With {
                    .IsPKey = True
                }
            REFPKEYColumn =
                New ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn =
                New ModelColumn(Of Integer)("IDX", 0)
            ' Spalten für übergeordnete Properties
            VALUEColumn =
                New ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn =
                New ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn =
                New ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn =
                New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn =
                New ModelColumn(Of String)("VALUEDB", Nothing)

            ' Same order as in K015Table: all assignments, then AddColumns, then InitClass.
            AddColumns
            InitClass()
        End Sub

        ''' <summary>
        ''' The copy starts from the parameterless constructor, without a parent table, before
        ''' InitClone works on it.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New ADRSFKTTable())
        End Function

        ''' <summary>
        ''' PKEY, REFPKEY and IDX come first, then the VALUE columns. K015View.CreateColumns reaches
        ''' these columns through the fields, not by position.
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

#End Region


#Region "Row initialization"

        ''' <summary>
        ''' A new row takes its RowIdentifier as primary key. K015Row's accessors then replace that
        ''' key with a GUID before adding the row.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

            result.Item(PrimaryKeyColumn) = result.RowIdentifier

            Return result
        End Function

        ''' <summary>
        ''' Callers always receive a row that InitRow has already keyed.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase

            Return InitRow(New ADRSFKTRow(Me))


        End Function
#End Region

#Region "Overrides"

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(ADRSFKTRow)
            End Get
        End Property

        ''' <summary>
        ''' Reports keyTable, like every child table in this file; K015 reports use4SearchReplace.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
                Return enumTableKind.keyTable
            End Get
        End Property

#End Region

        ''' <summary>
        ''' Typed ADRSFKT row; every accessor casts _container to ADRSFKTTable. K015Row reads and
        ''' writes VALUEDB and VALUE. The other VALUE columns are reached here only through these
        ''' accessors and the K015View columns.
        ''' </summary>
        Public Class ADRSFKTRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As ADRSFKTTable)
                MyBase.New(table)
            End Sub


            Public Property [PKEY]() As System.String
                Get
                    Return Me.Get(DirectCast(Me._container, ADRSFKTTable).PKEYColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.Set(DirectCast(Me._container, ADRSFKTTable).PKEYColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' REFPKEY is the column the child index in K015Row is built on, so changing it moves
            ''' the row to another parent's set.
            ''' </summary>
            Public Property [REFPKEY]() As System.String
                Get
                    Return Me.Get(DirectCast(Me._container, ADRSFKTTable).REFPKEYColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.Set(DirectCast(Me._container, ADRSFKTTable).REFPKEYColumn, value)
                End Set
            End Property
            Public Property [IDX]() As System.Int32
                Get
                    Return Me.Get(DirectCast(Me._container, ADRSFKTTable).IDXColumn)
                End Get
                Set(ByVal value As System.Int32)
                    Me.Set(DirectCast(Me._container, ADRSFKTTable).IDXColumn, value)
                End Set
            End Property
            Public Property [VALUE]() As System.String
                Get
                    Return Me.Get(DirectCast(Me._container, ADRSFKTTable).VALUEColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.Set(DirectCast(Me._container, ADRSFKTTable).VALUEColumn, value)
                End Set
            End Property
            Public Property [VALUEFIC]() As System.String
                Get
                    Return Me.Get(DirectCast(Me._container, ADRSFKTTable).VALUEFICColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.Set(DirectCast(Me._container, ADRSFKTTable).VALUEFICColumn, value)
                End Set
            End Property
            Public Property [VALUEQMODE]() As System.String
                Get
                    Return Me.Get(DirectCast(Me._container, ADRSFKTTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.Set(DirectCast(Me._container, ADRSFKTTable).VALUEQMODEColumn, value)
                End Set
            End Property
            Public Property [VALUEINFOCONDPARAM]() As System.String
                Get
                    Return Me.Get(DirectCast(Me._container, ADRSFKTTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.Set(DirectCast(Me._container, ADRSFKTTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUEDB is what K015Row.ADRSFKT returns and compares against before writing.
            ''' </summary>
            Public Property [VALUEDB]() As System.String
                Get
                    Return Me.Get(DirectCast(Me._container, ADRSFKTTable).VALUEDBColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.Set(DirectCast(Me._container, ADRSFKTTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class


    ''' <summary>
    ''' Same structure and behaviour as ADRSFKTTable under the name "BEREICH". K015Row.BEREICH and
    ''' BEREICH_DESC use it through BEREICH_Row.
    ''' </summary>
    Public Class BEREICHTable
        Inherits ObroFen.Data.Specialized.ModelTable

#Region "Column Declarations"

    Public ReadOnly PKEYColumn As ModelColumn(Of String)
    Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
    Public ReadOnly IDXColumn As ModelColumn(Of Integer)
    Public ReadOnly VALUEColumn As ModelColumn(Of String)
    Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
    Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
    Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
    Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

#End Region

#Region "Public constructor"
        ''' <summary>
        ''' Used only by Clone. No parent table is passed to the base.
        ''' </summary>
        Protected Sub New()
            MyBase.New("BEREICH")
            ' Spalten für interne Properties
            PKEYColumn =
                New ModelColumn(Of String)("PKEY", Nothing) With {
                    .IsPKey = True
                }
            REFPKEYColumn =
                New ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn =
                New ModelColumn(Of Integer)("IDX", 0)
            ' Spalten für übergeordnete Properties
            VALUEColumn =
                New ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn =
                New ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn =
                New ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn =
                New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn =
                New ModelColumn(Of String)("VALUEDB", Nothing)

            AddColumns
            InitClass()
        End Sub

        ''' <summary>
        ''' The name "BEREICH" has to match the K015_BEREICH relation, GetSafeChildTableProperties
        ''' in K015Row, and the _tables key in K015View.CreateColumns.
        ''' </summary>
        Public Sub New(ByVal parentTable As K015Table)
            MyBase.New("BEREICH", parentTable)
            ' Spalten für interne Properties
            PKEYColumn =
                New ModelColumn(Of String)("PKEY", Nothing) With {
                    .IsPKey = True
                }
            REFPKEYColumn =
                New ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn =
                New ModelColumn(Of Integer)("IDX", 0)
            ' Spalten für übergeordnete Properties
            VALUEColumn =
                New ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn =
                New ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn =
                New ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn =
                New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn =
                New ModelColumn(Of String)("VALUEDB", Nothing)

            AddColumns
            InitClass()
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New BEREICHTable())
        End Function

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

#End Region


#Region "Row initialization"

        ''' <summary>
        ''' As in ADRSFKTTable, RowIdentifier is the first key, and BEREICH_Row replaces it with a
        ''' GUID.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

            result.Item(PrimaryKeyColumn) = result.RowIdentifier

            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase

            Return InitRow(New BEREICHRow(Me))


        End Function
#End Region

#Region "Overrides"

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(BEREICHRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
                ' keyTable, as for the other child tables.
                Return enumTableKind.keyTable
            End Get
        End Property

#End Region

        ''' <summary>
        ''' Typed BEREICH row; every accessor casts _container to BEREICHTable.
        ''' </summary>
        Public Class BEREICHRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As BEREICHTable)
                MyBase.New(table)
            End Sub


            Public Property [PKEY]() As System.String
                Get
                    Return Me.Get(DirectCast(Me._container, BEREICHTable).PKEYColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.Set(DirectCast(Me._container, BEREICHTable).PKEYColumn, value)
                End Set
            End Property
            Public Property [REFPKEY]() As System.String
                Get
                    Return Me.Get(DirectCast(Me._container, BEREICHTable).REFPKEYColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.Set(DirectCast(Me._container, BEREICHTable).REFPKEYColumn, value)
                End Set
            End Property
            Public Property [IDX]() As System.Int32
                Get
                    Return Me.Get(DirectCast(Me._container, BEREICHTable).IDXColumn)
                End Get
                Set(ByVal value As System.Int32)
                    Me.Set(DirectCast(Me._container, BEREICHTable).IDXColumn, value)
                End Set
            End Property
            Public Property [VALUE]() As System.String
                Get
                    Return Me.Get(DirectCast(Me._container, BEREICHTable).VALUEColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.Set(DirectCast(Me._container, BEREICHTable).VALUEColumn, value)
                End Set
            End Property
            Public Property [VALUEFIC]() As System.String
                Get
                    Return Me.Get(DirectCast(Me._container, BEREICHTable).VALUEFICColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.Set(DirectCast(Me._container, BEREICHTable).VALUEFICColumn, value)
                End Set
            End Property
            Public Property [VALUEQMODE]() As System.String
                Get
                    Return Me.Get(DirectCast(Me._container, BEREICHTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.Set(DirectCast(Me._container, BEREICHTable).VALUEQMODEColumn, value)
                End Set
            End Property
            Public Property [VALUEINFOCONDPARAM]() As System.String
                Get
                    Return Me.Get(DirectCast(Me._container, BEREICHTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.Set(DirectCast(Me._container, BEREICHTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUEDB is what K015Row.BEREICH returns and compares against before writing.
            ''' </summary>
            Public Property [VALUEDB]() As System.String
                Get
                    Return Me.Get(DirectCast(Me._container, BEREICHTable).VALUEDBColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.Set(DirectCast(Me._container, BEREICHTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class

    ''' <summary>
    ''' Child table with the ADRSFKT layout plus five ID columns: ID, IDFIC, IDQMODE,
    ''' IDINFOCONDPARAM and IDDB. K015Row.LastModifiedBy reads and writes only its VALUEDB and
    ''' VALUE.
    ''' </summary>
    Public Class USERDATAENIDBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

#Region "Column Declarations"

    Public ReadOnly PKEYColumn As ModelColumn(Of String)
    Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
    Public ReadOnly IDXColumn As ModelColumn(Of Integer)
    ''' <summary>
    ''' In AddColumns the ID columns follow IDX, so from the fourth position on the column order
    ''' differs from ADRSFKTTable.
    ''' </summary>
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

#Region "Public constructor"
        ''' <summary>
        ''' Used only by Clone. No parent table is passed to the base.
        ''' </summary>
        Protected Sub New()
            MyBase.New("USERDATAENIDBER")
            ' Spalten für interne Properties
            PKEYColumn =
                New ModelColumn(Of String)("PKEY", Nothing) With {
                    .IsPKey = True
                }
            REFPKEYColumn =
                New ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn =
                New ModelColumn(Of Integer)("IDX", 0)
            ' Spalten für übergeordnete Properties
            IDColumn =
                New ModelColumn(Of String)("ID", Nothing)
            IDFICColumn =
                New ModelColumn(Of String)("IDFIC", Nothing)
            IDQMODEColumn =
                New ModelColumn(Of String)("IDQMODE", Nothing)
            IDINFOCONDPARAMColumn =
                New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
            IDDBColumn =
                New ModelColumn(Of String)("IDDB", Nothing)
            VALUEColumn =
                New ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn =
                New ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn =
                New ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn =
                New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn =
                New ModelColumn(Of String)("VALUEDB", Nothing)


            AddColumns
            InitClass()
        End Sub

        ''' <summary>
        ''' Called from K015Table.CreateChildTables. The name "USERDATAENIDBER" has to match the
        ''' K015_USERDATAENIDBER relation and the lookup in K015Row.USERDATAENIDBER_Row.
        ''' </summary>
        Public Sub New(ByVal parentTable As K015Table)
            MyBase.New("USERDATAENIDBER", parentTable)
            ' Spalten für interne Properties
            PKEYColumn =
                New ModelColumn(Of String)("PKEY", Nothing) With {
                    .IsPKey = True
                }
            REFPKEYColumn =
                New ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn =
                New ModelColumn(Of Integer)("IDX", 0)
            ' Spalten für übergeordnete Properties
            IDColumn =
                New ModelColumn(Of String)("ID", Nothing)
            IDFICColumn =
                New ModelColumn(Of String)("IDFIC", Nothing)
            IDQMODEColumn =
                New ModelColumn(Of String)("IDQMODE", Nothing)
            IDINFOCONDPARAMColumn =
                New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
            IDDBColumn =
                New ModelColumn(Of String)("IDDB", Nothing)
            VALUEColumn =
                New ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn =
                New ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn =
                New ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn =
                New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn =
                New ModelColumn(Of String)("VALUEDB", Nothing)


            AddColumns
            InitClass()
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New USERDATAENIDBERTable())
        End Function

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

#End Region


#Region "Row initialization"

        ''' <summary>
        ''' RowIdentifier becomes the first key; USERDATAENIDBER_Row replaces it with a GUID.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

            result.Item(PrimaryKeyColumn) = result.RowIdentifier

            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase

            Return InitRow(New USERDATAENIDBERRow(Me))


        End Function
#End Region

#Region "Overrides"

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(USERDATAENIDBERRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
                Return enumTableKind.keyTable
            End Get
        End Property

#End Region

        ''' <summary>
        ''' Typed USERDATAENIDBER row; every accessor casts _container to USERDATAENIDBERTable.
        ''' </summary>
        Public Class USERDATAENIDBERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As USERDATAENIDBERTable)
                MyBase.New(table)
            End Sub


            Public Property [PKEY]() As System.String
                Get
                    Return Me.Get(DirectCast(Me._container, USERDATAENIDBERTable).PKEYColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.Set(DirectCast(Me._container, USERDATAENIDBERTable).PKEYColumn, value)
                End Set
            End Property
            Public Property [REFPKEY]() As System.String
                Get
                    Return Me.Get(DirectCast(Me._container, USERDATAENIDBERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.Set(DirectCast(Me._container, USERDATAENIDBERTable).REFPKEYColumn, value)
                End Set
            End Property
            Public Property [IDX]() As System.Int32
                Get
                    Return Me.Get(DirectCast(Me._container, USERDATAENIDBERTable).IDXColumn)
                End Get
                Set(ByVal value As System.Int32)
                    Me.Set(DirectCast(Me._container, USERDATAENIDBERTable).IDXColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' The ID columns have accessors here, but no code in this class reads or writes them.
            ''' </summary>
            Public Property [ID]() As System.String
                Get
                    Return Me.Get(DirectCast(Me._container, USERDATAENIDBERTable).IDColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.Set(DirectCast(Me._container, USERDATAENIDBERTable).IDColumn, value)
                End Set
            End Property
            Public Property [IDFIC]() As System.String
                Get
                    Return Me.Get(DirectCast(Me._container, USERDATAENIDBERTable).IDFICColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.Set(DirectCast(Me._container, USERDATAENIDBERTable).IDFICColumn, value)
                End Set
            End Property
            Public Property [IDQMODE]() As System.String
                Get
                    Return Me.Get(DirectCast(Me._container, USERDATAENIDBERTable).IDQMODEColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.Set(DirectCast(Me._container, USERDATAENIDBERTable).IDQMODEColumn, value)
                End Set
            End Property
            Public Property [IDINFOCONDPARAM]() As System.String
                Get
                    Return Me.Get(DirectCast(Me._container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.Set(DirectCast(Me._container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
                End Set
            End Property
            Public Property [IDDB]() As System.String
                Get
                    Return Me.Get(DirectCast(Me._container, USERDATAENIDBERTable).IDDBColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.Set(DirectCast(Me._container, USERDATAENIDBERTable).IDDBColumn, value)
                End Set
            End Property
            Public Property [VALUE]() As System.String
                Get
                    Return Me.Get(DirectCast(Me._container, USERDATAENIDBERTable).VALUEColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.Set(DirectCast(Me._container, USERDATAENIDBERTable).VALUEColumn, value)
                End Set
            End Property
            Public Property [VALUEFIC]() As System.String
                Get
                    Return Me.Get(DirectCast(Me._container, USERDATAENIDBERTable).VALUEFICColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.Set(DirectCast(Me._container, USERDATAENIDBERTable).VALUEFICColumn, value)
                End Set
            End Property
            Public Property [VALUEQMODE]() As System.String
                Get
                    Return Me.Get(DirectCast(Me._container, USERDATAENIDBERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.Set(DirectCast(Me._container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
                End Set
            End Property
            Public Property [VALUEINFOCONDPARAM]() As System.String
                Get
                    Return Me.Get(DirectCast(Me._container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.Set(DirectCast(Me._container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            Public Property [VALUEDB]() As System.String
                Get
                    Return Me.Get(DirectCast(Me._container, USERDATAENIDBERTable).VALUEDBColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.Set(DirectCast(Me._container, USERDATAENIDBERTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class

    ''' <summary>
    ''' Same layout and code as USERDATAENIDBERTable under the name "USERDATZUIDBER". K015Row.Author
    ''' and Author_DESC use it.
    ''' </summary>
    Public Class USERDATZUIDBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

#Region "Column Declarations"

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

#Region "Public constructor"
        ''' <summary>
        ''' Used only by Clone. No parent table is passed to the base.
        ''' </summary>
        Protected Sub New()
            MyBase.New("USERDATZUIDBER")
            ' Spalten für interne Properties
            PKEYColumn =
                New ModelColumn(Of String)("PKEY", Nothing) With {
                    .IsPKey = True
                }
            REFPKEYColumn =
                New ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn =
                New ModelColumn(Of Integer)("IDX", 0)
            ' Spalten für übergeordnete Properties
            IDColumn =
                New ModelColumn(Of String)("ID", Nothing)
            IDFICColumn =
                New ModelColumn(Of String)("IDFIC", Nothing)
            IDQMODEColumn =
                New ModelColumn(Of String)("IDQMODE", Nothing)
            IDINFOCONDPARAMColumn =
                New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
            IDDBColumn =
                New ModelColumn(Of String)("IDDB", Nothing)
            VALUEColumn =
                New ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn =
                New ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn =
                New ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn =
                New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn =
                New ModelColumn(Of String)("VALUEDB", Nothing)


            AddColumns
            InitClass()
        End Sub

        ''' <summary>
        ''' The name "USERDATZUIDBER" has to match the K015_USERDATZUIDBER relation and the lookup
        ''' in K015Row.USERDATZUIDBER_Row.
        ''' </summary>
        Public Sub New(ByVal parentTable As K015Table)
            MyBase.New("USERDATZUIDBER", parentTable)
            ' Spalten für interne Properties
            PKEYColumn =
                New ModelColumn(Of String)("PKEY", Nothing) With {
                    .IsPKey = True
                }
            REFPKEYColumn =
                New ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn =
                New ModelColumn(Of Integer)("IDX", 0)
            ' Spalten für übergeordnete Properties
            IDColumn =
                New ModelColumn(Of String)("ID", Nothing)
            IDFICColumn =
                New ModelColumn(Of String)("IDFIC", Nothing)
            IDQMODEColumn =
                New ModelColumn(Of String)("IDQMODE", Nothing)
            IDINFOCONDPARAMColumn =
                New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
            IDDBColumn =
                New ModelColumn(Of String)("IDDB", Nothing)
            VALUEColumn =
                New ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn =
                New ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn =
                New ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn =
                New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn =
                New ModelColumn(Of String)("VALUEDB", Nothing)


            AddColumns
            InitClass()
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New USERDATZUIDBERTable())
        End Function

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

#End Region


#Region "Row initialization"

        ''' <summary>
        ''' RowIdentifier becomes the first key; USERDATZUIDBER_Row replaces it with a GUID.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

            result.Item(PrimaryKeyColumn) = result.RowIdentifier

            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase

            Return InitRow(New USERDATZUIDBERRow(Me))


        End Function
#End Region

#Region "Overrides"

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(USERDATZUIDBERRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
                Return enumTableKind.keyTable
            End Get
        End Property

#End Region

        ''' <summary>
        ''' Typed USERDATZUIDBER row; every accessor casts _container to USERDATZUIDBERTable.
        ''' </summary>
        Public Class USERDATZUIDBERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As USERDATZUIDBERTable)
                MyBase.New(table)
            End Sub


            Public Property [PKEY]() As System.String
                Get
                    Return Me.Get(DirectCast(Me._container, USERDATZUIDBERTable).PKEYColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.Set(DirectCast(Me._container, USERDATZUIDBERTable).PKEYColumn, value)
                End Set
            End Property
            Public Property [REFPKEY]() As System.String
                Get
                    Return Me.Get(DirectCast(Me._container, USERDATZUIDBERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.Set(DirectCast(Me._container, USERDATZUIDBERTable).REFPKEYColumn, value)
                End Set
            End Property
            Public Property [IDX]() As System.Int32
                Get
                    Return Me.Get(DirectCast(Me._container, USERDATZUIDBERTable).IDXColumn)
                End Get
                Set(ByVal value As System.Int32)
                    Me.Set(DirectCast(Me._container, USERDATZUIDBERTable).IDXColumn, value)
                End Set
            End Property
            Public Property [ID]() As System.String
                Get
                    Return Me.Get(DirectCast(Me._container, USERDATZUIDBERTable).IDColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.Set(DirectCast(Me._container, USERDATZUIDBERTable).IDColumn, value)
                End Set
            End Property
            Public Property [IDFIC]() As System.String
                Get
                    Return Me.Get(DirectCast(Me._container, USERDATZUIDBERTable).IDFICColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.Set(DirectCast(Me._container, USERDATZUIDBERTable).IDFICColumn, value)
                End Set
            End Property
            Public Property [IDQMODE]() As System.String
                Get
                    Return Me.Get(DirectCast(Me._container, USERDATZUIDBERTable).IDQMODEColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.Set(DirectCast(Me._container, USERDATZUIDBERTable).IDQMODEColumn, value)
                End Set
            End Property
            Public Property [IDINFOCONDPARAM]() As System.String
                Get
                    Return Me.Get(DirectCast(Me._container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.Set(DirectCast(Me._container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
                End Set
            End Property
            Public Property [IDDB]() As System.String
                Get
                    Return Me.Get(DirectCast(Me._container, USERDATZUIDBERTable).IDDBColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.Set(DirectCast(Me._container, USERDATZUIDBERTable).IDDBColumn, value)
                End Set
            End Property
            Public Property [VALUE]() As System.String
                Get
                    Return Me.Get(DirectCast(Me._container, USERDATZUIDBERTable).VALUEColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.Set(DirectCast(Me._container, USERDATZUIDBERTable).VALUEColumn, value)
                End Set
            End Property
            Public Property [VALUEFIC]() As System.String
                Get
                    Return Me.Get(DirectCast(Me._container, USERDATZUIDBERTable).VALUEFICColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.Set(DirectCast(Me._container, USERDATZUIDBERTable).VALUEFICColumn, value)
                End Set
            End Property
            Public Property [VALUEQMODE]() As System.String
                Get
                    Return Me.Get(DirectCast(Me._container, USERDATZUIDBERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.Set(DirectCast(Me._container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
                End Set
            End Property
            Public Property [VALUEINFOCONDPARAM]() As System.String
                Get
                    Return Me.Get(DirectCast(Me._container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.Set(DirectCast(Me._container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            Public Property [VALUEDB]() As System.String
                Get
                    Return Me.Get(DirectCast(Me._container, USERDATZUIDBERTable).VALUEDBColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.Set(DirectCast(Me._container, USERDATZUIDBERTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class

    ''' <summary>
    ''' Row of K015View. Each property reads or writes through a K015View column property, after
    ''' casting _container to K015View. The DisplayName attributes show K015 columns without their
    ''' prefix, and show the child value columns under the names K015Row uses.
    ''' </summary>
    Public Class K015RowView
        Inherits ModelRowView


        ''' <summary>
        ''' The row must be a K015Table.K015Row; K015View.NewRow creates these wrappers.
        ''' </summary>
        Public Sub New(ByVal view As K015View, ByVal row As K015Table.K015Row)
            MyBase.New(view, row)
        End Sub

        ''' <summary>
        ''' The display name drops the K015_ prefix, so BEZEICHNUNG appears under its K015Table
        ''' column name.
        ''' </summary>
        <DisplayName("BEZEICHNUNG")>
        Public Property [K015_BEZEICHNUNG]() As System.String
            Get
                Return Me.Get(DirectCast(Me._container, K015View).K015_BEZEICHNUNGColumn)
            End Get
            Set(ByVal value As System.String)
                Me.Set(DirectCast(Me._container, K015View).K015_BEZEICHNUNGColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' System.DateTime is the type that Visual Basic's Date stands for, so this matches the
        ''' view column's Date type.
        ''' </summary>
        <DisplayName("DATUMÄN1")>
        Public Property [K015_DATUMÄN1]() As System.DateTime
            Get
                Return Me.Get(DirectCast(Me._container, K015View).K015_DATUMÄN1Column)
            End Get
            Set(ByVal value As System.DateTime)
                Me.Set(DirectCast(Me._container, K015View).K015_DATUMÄN1Column, value)
            End Set
        End Property

        <DisplayName("DATUMÄN2")>
        Public Property [K015_DATUMÄN2]() As System.DateTime
            Get
                Return Me.Get(DirectCast(Me._container, K015View).K015_DATUMÄN2Column)
            End Get
            Set(ByVal value As System.DateTime)
                Me.Set(DirectCast(Me._container, K015View).K015_DATUMÄN2Column, value)
            End Set
        End Property

        <DisplayName("DATUMÄN3")>
        Public Property [K015_DATUMÄN3]() As System.DateTime
            Get
                Return Me.Get(DirectCast(Me._container, K015View).K015_DATUMÄN3Column)
            End Get
            Set(ByVal value As System.DateTime)
                Me.Set(DirectCast(Me._container, K015View).K015_DATUMÄN3Column, value)
            End Set
        End Property

        <DisplayName("DATUMZU")>
        Public Property [K015_DATUMZU]() As System.DateTime
            Get
                Return Me.Get(DirectCast(Me._container, K015View).K015_DATUMZUColumn)
            End Get
            Set(ByVal value As System.DateTime)
                Me.Set(DirectCast(Me._container, K015View).K015_DATUMZUColumn, value)
            End Set
        End Property

        <DisplayName("PIDPRÄFIX")>
        Public Property [K015_PIDPRÄFIX]() As System.String
            Get
                Return Me.Get(DirectCast(Me._container, K015View).K015_PIDPRÄFIXColumn)
            End Get
            Set(ByVal value As System.String)
                Me.Set(DirectCast(Me._container, K015View).K015_PIDPRÄFIXColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' The K015 key can be set through the view like any other column. Child rows refer to this
        ''' value through their REFPKEY.
        ''' </summary>
        <DisplayName("PKEY")>
        Public Property [K015_PKEY]() As System.String
            Get
                Return Me.Get(DirectCast(Me._container, K015View).K015_PKEYColumn)
            End Get
            Set(ByVal value As System.String)
                Me.Set(DirectCast(Me._container, K015View).K015_PKEYColumn, value)
            End Set
        End Property

        <DisplayName("STATUSDS")>
        Public Property [K015_STATUSDS]() As System.String
            Get
                Return Me.Get(DirectCast(Me._container, K015View).K015_STATUSDSColumn)
            End Get
            Set(ByVal value As System.String)
                Me.Set(DirectCast(Me._container, K015View).K015_STATUSDSColumn, value)
            End Set
        End Property

        <DisplayName("USERÄN1")>
        Public Property [K015_USERÄN1]() As System.String
            Get
                Return Me.Get(DirectCast(Me._container, K015View).K015_USERÄN1Column)
            End Get
            Set(ByVal value As System.String)
                Me.Set(DirectCast(Me._container, K015View).K015_USERÄN1Column, value)
            End Set
        End Property

        <DisplayName("USERÄN2")>
        Public Property [K015_USERÄN2]() As System.String
            Get
                Return Me.Get(DirectCast(Me._container, K015View).K015_USERÄN2Column)
            End Get
            Set(ByVal value As System.String)
                Me.Set(DirectCast(Me._container, K015View).K015_USERÄN2Column, value)
            End Set
        End Property

        <DisplayName("USERÄN3")>
        Public Property [K015_USERÄN3]() As System.String
            Get
                Return Me.Get(DirectCast(Me._container, K015View).K015_USERÄN3Column)
            End Get
            Set(ByVal value As System.String)
                Me.Set(DirectCast(Me._container, K015View).K015_USERÄN3Column, value)
            End Set
        End Property

        <DisplayName("USERZU")>
        Public Property [K015_USERZU]() As System.String
            Get
                Return Me.Get(DirectCast(Me._container, K015View).K015_USERZUColumn)
            End Get
            Set(ByVal value As System.String)
                Me.Set(DirectCast(Me._container, K015View).K015_USERZUColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Displayed as ADRSFKT_DESC, matching K015Row.ADRSFKT_DESC, which also reads VALUE.
        ''' </summary>
        <DisplayName("ADRSFKT_DESC")>
        Public Property [ADRSFKT_VALUE]() As System.String
            Get
                Return Me.Get(DirectCast(Me._container, K015View).ADRSFKT_VALUEColumn)
            End Get
            Set(ByVal value As System.String)
                Me.Set(DirectCast(Me._container, K015View).ADRSFKT_VALUEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Displayed as ADRSFKT, matching K015Row.ADRSFKT, which also reads VALUEDB. This setter
        ''' passes only the VALUEDB column, while K015Row.ADRSFKT sets VALUE as well.
        ''' </summary>
        <DisplayName("ADRSFKT")>
        Public Property [ADRSFKT_VALUEDB]() As System.String
            Get
                Return Me.Get(DirectCast(Me._container, K015View).ADRSFKT_VALUEDBColumn)
            End Get
            Set(ByVal value As System.String)
                Me.Set(DirectCast(Me._container, K015View).ADRSFKT_VALUEDBColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' The remaining ADRSFKT columns keep their prefixed names as display names.
        ''' </summary>
        <DisplayName("ADRSFKT_VALUEFIC")>
        Public Property [ADRSFKT_VALUEFIC]() As System.String
            Get
                Return Me.Get(DirectCast(Me._container, K015View).ADRSFKT_VALUEFICColumn)
            End Get
            Set(ByVal value As System.String)
                Me.Set(DirectCast(Me._container, K015View).ADRSFKT_VALUEFICColumn, value)
            End Set
        End Property

        <DisplayName("ADRSFKT_VALUEINFOCONDPARAM")>
        Public Property [ADRSFKT_VALUEINFOCONDPARAM]() As System.String
            Get
                Return Me.Get(DirectCast(Me._container, K015View).ADRSFKT_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As System.String)
                Me.Set(DirectCast(Me._container, K015View).ADRSFKT_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        <DisplayName("ADRSFKT_VALUEQMODE")>
        Public Property [ADRSFKT_VALUEQMODE]() As System.String
            Get
                Return Me.Get(DirectCast(Me._container, K015View).ADRSFKT_VALUEQMODEColumn)
            End Get
            Set(ByVal value As System.String)
                Me.Set(DirectCast(Me._container, K015View).ADRSFKT_VALUEQMODEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Displayed as BEREICH_DESC, matching K015Row.BEREICH_DESC, which reads VALUE.
        ''' </summary>
        <DisplayName("BEREICH_DESC")>
        Public Property [BEREICH_VALUE]() As System.String
            Get
                Return Me.Get(DirectCast(Me._container, K015View).BEREICH_VALUEColumn)
            End Get
            Set(ByVal value As System.String)
                Me.Set(DirectCast(Me._container, K015View).BEREICH_VALUEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Displayed as BEREICH, matching K015Row.BEREICH. This setter passes only the VALUEDB
        ''' column, while K015Row.BEREICH sets VALUE as well.
        ''' </summary>
        <DisplayName("BEREICH")>
        Public Property [BEREICH_VALUEDB]() As System.String
            Get
                Return Me.Get(DirectCast(Me._container, K015View).BEREICH_VALUEDBColumn)
            End Get
            Set(ByVal value As System.String)
                Me.Set(DirectCast(Me._container, K015View).BEREICH_VALUEDBColumn, value)
            End Set
        End Property

        <DisplayName("BEREICH_VALUEFIC")>
        Public Property [BEREICH_VALUEFIC]() As System.String
            Get
                Return Me.Get(DirectCast(Me._container, K015View).BEREICH_VALUEFICColumn)
            End Get
            Set(ByVal value As System.String)
                Me.Set(DirectCast(Me._container, K015View).BEREICH_VALUEFICColumn, value)
            End Set
        End Property

        <DisplayName("BEREICH_VALUEINFOCONDPARAM")>
        Public Property [BEREICH_VALUEINFOCONDPARAM]() As System.String
            Get
                Return Me.Get(DirectCast(Me._container, K015View).BEREICH_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As System.String)
                Me.Set(DirectCast(Me._container, K015View).BEREICH_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Last view column, in the same position it has in K015View.CreateColumns.
        ''' </summary>
        <DisplayName("BEREICH_VALUEQMODE")>
        Public Property [BEREICH_VALUEQMODE]() As System.String
            Get
                Return Me.Get(DirectCast(Me._container, K015View).BEREICH_VALUEQMODEColumn)
            End Get
            Set(ByVal value As System.String)
                Me.Set(DirectCast(Me._container, K015View).BEREICH_VALUEQMODEColumn, value)
            End Set
        End Property
    End Class

#End Region

End Class
End Namespace
