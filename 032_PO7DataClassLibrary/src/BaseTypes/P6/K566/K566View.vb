' K566View projects the K566 columns plus five value columns from each of five child tables;
' K566Table defines the stored columns, child tables and relations; K566RowView exposes one view
' row as typed properties. A K566Table built from a document creates its columns, then eight child
' tables with Me as parent, then one relation per child from PKEY to that child's REFPKEY, and
' calls InitClass last. K566View.CreateColumns fetches these tables by name and casts them, so
' names and types must stay in step. K566Row finds child rows through an index on REFPKEY and
' creates missing ones, so several of its getters add rows.
Imports System.ComponentModel
Imports ObroFen.Data.Specialized
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Collections.Generic
Imports ObroFen.Common

Namespace BaseTypes.P6.K566

''' <summary>
''' View over K566 whose column fields stay Nothing until CreateColumns assigns them. Nineteen
''' fields wrap K566Table columns and twenty-five wrap columns of the AREA, CATEGORY, DOVEMASK,
''' STATUS and WOFLID tables; the properties below hand these same instances to K566RowView.
''' </summary>
Public Class K566View
    Inherits ObroFen.Data.Specialized.ModelView

#Region " Column Definitions "

#Region " Local Columns "

    'Table: K566
    Protected _K566_BEZEICHNUNGColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' Fields here follow alphabetical order, while K566Table declares and adds its columns
    ''' starting with PKEY; the view's Columns collection takes the order of the Add calls in
    ''' CreateColumns, not the table's order.
    ''' </summary>
    Protected _K566_DATEFORMATColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' The four date fields use Date for both type arguments, matching the ModelColumn(Of Date)
    ''' table columns they wrap; every other field in this group wraps a ModelColumn(Of String).
    ''' </summary>
    Protected _K566_DATUMÄN1Column As ModelColumn(Of Date, Date)
    Protected _K566_DATUMÄN2Column As ModelColumn(Of Date, Date)
    Protected _K566_DATUMÄN3Column As ModelColumn(Of Date, Date)
    Protected _K566_DATUMZUColumn As ModelColumn(Of Date, Date)
    Protected _K566_DOVEBEZEICHNUNGColumn As ModelColumn(Of String, String)
    Protected _K566_DOVEIDColumn As ModelColumn(Of String, String)
    Protected _K566_FORMIDColumn As ModelColumn(Of String, String)
    Protected _K566_LAYOUTNAMEColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' Wraps K566Table.PKEYColumn, which carries the IsPKey flag; CreateColumns sets no key flag on
    ''' this view column itself.
    ''' </summary>
    Protected _K566_PKEYColumn As ModelColumn(Of String, String)
    Protected _K566_RANKColumn As ModelColumn(Of String, String)
    Protected _K566_REGEXColumn As ModelColumn(Of String, String)
    Protected _K566_REGEXFILENAMEColumn As ModelColumn(Of String, String)
    Protected _K566_USERÄN1Column As ModelColumn(Of String, String)
    Protected _K566_USERÄN2Column As ModelColumn(Of String, String)
    Protected _K566_USERÄN3Column As ModelColumn(Of String, String)
    Protected _K566_USERZUColumn As ModelColumn(Of String, String)
    Protected _K566_WOFLABSColumn As ModelColumn(Of String, String)

#End Region

#Region " Joined Columns "

    'Table: AREA
    Protected _AREA_VALUEColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' Each joined table contributes the same five fields: VALUE, VALUEDB, VALUEFIC,
    ''' VALUEINFOCONDPARAM and VALUEQMODE. The child tables' PKEY, REFPKEY and IDX columns get no
    ''' view fields.
    ''' </summary>
    Protected _AREA_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _AREA_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _AREA_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _AREA_VALUEQMODEColumn As ModelColumn(Of String, String)

    'Table: CATEGORY
    Protected _CATEGORY_VALUEColumn As ModelColumn(Of String, String)
    Protected _CATEGORY_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _CATEGORY_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _CATEGORY_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _CATEGORY_VALUEQMODEColumn As ModelColumn(Of String, String)

    'Table: DOVEMASK
    Protected _DOVEMASK_VALUEColumn As ModelColumn(Of String, String)
    Protected _DOVEMASK_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _DOVEMASK_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _DOVEMASK_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _DOVEMASK_VALUEQMODEColumn As ModelColumn(Of String, String)

    'Table: STATUS
    Protected _STATUS_VALUEColumn As ModelColumn(Of String, String)
    Protected _STATUS_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _STATUS_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _STATUS_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _STATUS_VALUEQMODEColumn As ModelColumn(Of String, String)

    'Table: WOFLID
    Protected _WOFLID_VALUEColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' USERDATAENIDBER, USERDATZUIDBER and BV_BEZDATBER are child tables of K566Table as well, but
    ''' they have no fields here; their data is reached through K566Row members such as
    ''' LastModifiedBy, Author and BV_BEZDATBER_Row.
    ''' </summary>
    Protected _WOFLID_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _WOFLID_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _WOFLID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _WOFLID_VALUEQMODEColumn As ModelColumn(Of String, String)

#End Region

#End Region

#Region " Column Properties "

    ''' <summary>
    ''' Each property returns the field that CreateColumns both assigned and added to Columns, so
    ''' the instance K566RowView passes to Get and Set is the one registered with the view; before
    ''' CreateColumns runs, each returns Nothing.
    ''' </summary>
    Public ReadOnly Property K566_BEZEICHNUNGColumn() As ModelColumn(Of String, String)
        Get
            Return _K566_BEZEICHNUNGColumn
        End Get
    End Property
    Public ReadOnly Property K566_DATEFORMATColumn() As ModelColumn(Of String, String)
        Get
            Return _K566_DATEFORMATColumn
        End Get
    End Property
    Public ReadOnly Property K566_DATUMÄN1Column() As ModelColumn(Of Date, Date)
        Get
            Return _K566_DATUMÄN1Column
        End Get
    End Property
    Public ReadOnly Property K566_DATUMÄN2Column() As ModelColumn(Of Date, Date)
        Get
            Return _K566_DATUMÄN2Column
        End Get
    End Property
    Public ReadOnly Property K566_DATUMÄN3Column() As ModelColumn(Of Date, Date)
        Get
            Return _K566_DATUMÄN3Column
        End Get
    End Property
    Public ReadOnly Property K566_DATUMZUColumn() As ModelColumn(Of Date, Date)
        Get
            Return _K566_DATUMZUColumn
        End Get
    End Property
    Public ReadOnly Property K566_DOVEBEZEICHNUNGColumn() As ModelColumn(Of String, String)
        Get
            Return _K566_DOVEBEZEICHNUNGColumn
        End Get
    End Property
    Public ReadOnly Property K566_DOVEIDColumn() As ModelColumn(Of String, String)
        Get
            Return _K566_DOVEIDColumn
        End Get
    End Property
    Public ReadOnly Property K566_FORMIDColumn() As ModelColumn(Of String, String)
        Get
            Return _K566_FORMIDColumn
        End Get
    End Property
    Public ReadOnly Property K566_LAYOUTNAMEColumn() As ModelColumn(Of String, String)
        Get
            Return _K566_LAYOUTNAMEColumn
        End Get
    End Property
    Public ReadOnly Property K566_PKEYColumn() As ModelColumn(Of String, String)
        Get
            Return _K566_PKEYColumn
        End Get
    End Property
    Public ReadOnly Property K566_RANKColumn() As ModelColumn(Of String, String)
        Get
            Return _K566_RANKColumn
        End Get
    End Property
    Public ReadOnly Property K566_REGEXColumn() As ModelColumn(Of String, String)
        Get
            Return _K566_REGEXColumn
        End Get
    End Property
    Public ReadOnly Property K566_REGEXFILENAMEColumn() As ModelColumn(Of String, String)
        Get
            Return _K566_REGEXFILENAMEColumn
        End Get
    End Property
    Public ReadOnly Property K566_USERÄN1Column() As ModelColumn(Of String, String)
        Get
            Return _K566_USERÄN1Column
        End Get
    End Property
    Public ReadOnly Property K566_USERÄN2Column() As ModelColumn(Of String, String)
        Get
            Return _K566_USERÄN2Column
        End Get
    End Property
    Public ReadOnly Property K566_USERÄN3Column() As ModelColumn(Of String, String)
        Get
            Return _K566_USERÄN3Column
        End Get
    End Property
    Public ReadOnly Property K566_USERZUColumn() As ModelColumn(Of String, String)
        Get
            Return _K566_USERZUColumn
        End Get
    End Property
    Public ReadOnly Property K566_WOFLABSColumn() As ModelColumn(Of String, String)
        Get
            Return _K566_WOFLABSColumn
        End Get
    End Property

#Region " Joined Column Properties "

    ''' <summary>
    ''' These properties expose columns that belong to child table rows, not to K566 itself;
    ''' K566RowView reads and writes them through the view and never goes through K566Row.AREA and
    ''' its counterparts.
    ''' </summary>
    Public ReadOnly Property AREA_VALUEColumn() As ModelColumn(Of String, String)
        Get
            Return _AREA_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property AREA_VALUEDBColumn() As ModelColumn(Of String, String)
        Get
            Return _AREA_VALUEDBColumn
        End Get
    End Property
    Public ReadOnly Property AREA_VALUEFICColumn() As ModelColumn(Of String, String)
        Get
            Return _AREA_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property AREA_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
            Return _AREA_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property AREA_VALUEQMODEColumn() As ModelColumn(Of String, String)
        Get
            Return _AREA_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property CATEGORY_VALUEColumn() As ModelColumn(Of String, String)
        Get
            Return _CATEGORY_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property CATEGORY_VALUEDBColumn() As ModelColumn(Of String, String)
        Get
            Return _CATEGORY_VALUEDBColumn
        End Get
    End Property
    Public ReadOnly Property CATEGORY_VALUEFICColumn() As ModelColumn(Of String, String)
        Get
            Return _CATEGORY_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property CATEGORY_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
            Return _CATEGORY_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property CATEGORY_VALUEQMODEColumn() As ModelColumn(Of String, String)
        Get
            Return _CATEGORY_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property DOVEMASK_VALUEColumn() As ModelColumn(Of String, String)
        Get
            Return _DOVEMASK_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property DOVEMASK_VALUEDBColumn() As ModelColumn(Of String, String)
        Get
            Return _DOVEMASK_VALUEDBColumn
        End Get
    End Property
    Public ReadOnly Property DOVEMASK_VALUEFICColumn() As ModelColumn(Of String, String)
        Get
            Return _DOVEMASK_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property DOVEMASK_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
            Return _DOVEMASK_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property DOVEMASK_VALUEQMODEColumn() As ModelColumn(Of String, String)
        Get
            Return _DOVEMASK_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property STATUS_VALUEColumn() As ModelColumn(Of String, String)
        Get
            Return _STATUS_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property STATUS_VALUEDBColumn() As ModelColumn(Of String, String)
        Get
            Return _STATUS_VALUEDBColumn
        End Get
    End Property
    Public ReadOnly Property STATUS_VALUEFICColumn() As ModelColumn(Of String, String)
        Get
            Return _STATUS_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property STATUS_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
            Return _STATUS_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property STATUS_VALUEQMODEColumn() As ModelColumn(Of String, String)
        Get
            Return _STATUS_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property WOFLID_VALUEColumn() As ModelColumn(Of String, String)
        Get
            Return _WOFLID_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property WOFLID_VALUEDBColumn() As ModelColumn(Of String, String)
        Get
            Return _WOFLID_VALUEDBColumn
        End Get
    End Property
    Public ReadOnly Property WOFLID_VALUEFICColumn() As ModelColumn(Of String, String)
        Get
            Return _WOFLID_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property WOFLID_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
            Return _WOFLID_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property WOFLID_VALUEQMODEColumn() As ModelColumn(Of String, String)
        Get
            Return _WOFLID_VALUEQMODEColumn
        End Get
    End Property

#End Region

#End Region

#Region " Constructors "

    ''' <summary>
    ''' Creates a new K566Table for the document on every call, so its child tables and relations
    ''' are built again each time, and passes it to the table-based constructor below.
    ''' </summary>
    Public Sub New(ByVal document As K566Document)
        Me.New(New K566View.K566Table(document))
    End Sub
    'Called from Document to create MainView
    Public Sub New(ByVal mt As K566View.K566Table)
        ' The view name "K566" is the same key CreateColumns uses to fetch the main table from
        ' _tables.
        MyBase.New("K566", mt)
    End Sub
    'Called to create all other Views which belong to this Table
    Public Sub New(ByVal parentRow As K566View.K566RowView,
                   ByVal relation As ModelRelation)
        ' Builds a view scoped to one parent row view and a relation; the same name "K566" lets
        ' CreateColumns find its main table here too.
        MyBase.New("K566", parentRow, relation)
    End Sub
    'Allow creation of child views based on parent TableRows
    Public Sub New(ByVal parentRow As K566View.K566Table.K566Row,
                   ByVal relation As ModelRelation)
        ' Same as the previous form, but it takes a plain K566Row instead of its row view.
        MyBase.New("K566", parentRow, relation)
    End Sub

#End Region

#Region " Protected Methods "

    ''' <summary>
    ''' Fetches the main table and five joined tables from _tables by name, then pairs each needed
    ''' table column with a view column and adds it to Me.Columns. DirectCast throws
    ''' InvalidCastException if an entry has a different type, so the keys and casts here must agree
    ''' with the tables that K566Table.CreateChildTables creates.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        ' All local columns come from this table. Both K566Table constructors assign all of its
        ' column fields, so none of them is Nothing when read below.
        Dim table As K566View.K566Table = DirectCast(_tables.Value("K566"), K566View.K566Table)

        'Table: K566
        Dim AREATable As K566View.AREATable = DirectCast(_tables.Value("AREA"), K566View.AREATable)
        ' Each key is the same string that the matching table class passes to its base
        ' constructor; renaming one side without the other breaks this lookup.
        Dim CATEGORYTable As K566View.CATEGORYTable = DirectCast(_tables.Value("CATEGORY"), K566View.CATEGORYTable)
        Dim DOVEMASKTable As K566View.DOVEMASKTable = DirectCast(_tables.Value("DOVEMASK"), K566View.DOVEMASKTable)
        Dim STATUSTable As K566View.STATUSTable = DirectCast(_tables.Value("STATUS"), K566View.STATUSTable)
        Dim WOFLIDTable As K566View.WOFLIDTable = DirectCast(_tables.Value("WOFLID"), K566View.WOFLIDTable)

        ' View names carry a table prefix because all five joined tables share the column names
        ' VALUE, VALUEDB, VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE; without the prefix, five
        ' columns named VALUE would sit in this one collection.
        _K566_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("K566_BEZEICHNUNG", table.BEZEICHNUNGColumn)
        ' The field feeds the column properties that K566RowView uses, and the Columns entry is
        ' what the base view works with, so each column needs both steps.
        Me.Columns.Add(_K566_BEZEICHNUNGColumn)

        _K566_DATEFORMATColumn = New ModelColumn(Of String, String)("K566_DATEFORMAT", table.DATEFORMATColumn)
        Me.Columns.Add(_K566_DATEFORMATColumn)

        _K566_DATUMÄN1Column = New ModelColumn(Of Date, Date)("K566_DATUMÄN1", table.DATUMÄN1Column)
        Me.Columns.Add(_K566_DATUMÄN1Column)

        _K566_DATUMÄN2Column = New ModelColumn(Of Date, Date)("K566_DATUMÄN2", table.DATUMÄN2Column)
        Me.Columns.Add(_K566_DATUMÄN2Column)

        _K566_DATUMÄN3Column = New ModelColumn(Of Date, Date)("K566_DATUMÄN3", table.DATUMÄN3Column)
        Me.Columns.Add(_K566_DATUMÄN3Column)

        _K566_DATUMZUColumn = New ModelColumn(Of Date, Date)("K566_DATUMZU", table.DATUMZUColumn)
        Me.Columns.Add(_K566_DATUMZUColumn)

        _K566_DOVEBEZEICHNUNGColumn = New ModelColumn(Of String, String)("K566_DOVEBEZEICHNUNG", table.DOVEBEZEICHNUNGColumn)
        Me.Columns.Add(_K566_DOVEBEZEICHNUNGColumn)

        _K566_DOVEIDColumn = New ModelColumn(Of String, String)("K566_DOVEID", table.DOVEIDColumn)
        Me.Columns.Add(_K566_DOVEIDColumn)

        _K566_FORMIDColumn = New ModelColumn(Of String, String)("K566_FORMID", table.FORMIDColumn)
        Me.Columns.Add(_K566_FORMIDColumn)

        _K566_LAYOUTNAMEColumn = New ModelColumn(Of String, String)("K566_LAYOUTNAME", table.LAYOUTNAMEColumn)
        Me.Columns.Add(_K566_LAYOUTNAMEColumn)

        ' The primary key enters the view as an ordinary column named K566_PKEY. Alphabetical
        ' order places it between LAYOUTNAME and RANK, not first as in K566Table.
        _K566_PKEYColumn = New ModelColumn(Of String, String)("K566_PKEY", table.PKEYColumn)
        Me.Columns.Add(_K566_PKEYColumn)

        _K566_RANKColumn = New ModelColumn(Of String, String)("K566_RANK", table.RANKColumn)
        Me.Columns.Add(_K566_RANKColumn)

        _K566_REGEXColumn = New ModelColumn(Of String, String)("K566_REGEX", table.REGEXColumn)
        Me.Columns.Add(_K566_REGEXColumn)

        _K566_REGEXFILENAMEColumn = New ModelColumn(Of String, String)("K566_REGEXFILENAME", table.REGEXFILENAMEColumn)
        Me.Columns.Add(_K566_REGEXFILENAMEColumn)

        _K566_USERÄN1Column = New ModelColumn(Of String, String)("K566_USERÄN1", table.USERÄN1Column)
        Me.Columns.Add(_K566_USERÄN1Column)

        _K566_USERÄN2Column = New ModelColumn(Of String, String)("K566_USERÄN2", table.USERÄN2Column)
        Me.Columns.Add(_K566_USERÄN2Column)

        _K566_USERÄN3Column = New ModelColumn(Of String, String)("K566_USERÄN3", table.USERÄN3Column)
        Me.Columns.Add(_K566_USERÄN3Column)

        _K566_USERZUColumn = New ModelColumn(Of String, String)("K566_USERZU", table.USERZUColumn)
        Me.Columns.Add(_K566_USERZUColumn)

        _K566_WOFLABSColumn = New ModelColumn(Of String, String)("K566_WOFLABS", table.WOFLABSColumn)
        ' This is the last local column. The joined columns follow, so every K566 column precedes
        ' every joined column in Me.Columns.
        Me.Columns.Add(_K566_WOFLABSColumn)


#Region " Joined Columns "
        'Table: AREA
        _AREA_VALUEColumn = New ModelColumn(Of String, String)("AREA_VALUE", AREATable.VALUEColumn)
        ' Joined AREA columns wrap AREATable columns, so their values come from AREA rows, not
        ' from K566 rows. K566Table links the two tables through the K566_AREA relation, from PKEY
        ' to REFPKEY.
        Me.Columns.Add(_AREA_VALUEColumn)

        ' VALUEDB and VALUE are separate columns. K566Row.AREA reads VALUEDB and K566Row.AREA_DESC
        ' reads VALUE, and K566RowView captions them AREA and AREA_DESC the same way.
        _AREA_VALUEDBColumn = New ModelColumn(Of String, String)("AREA_VALUEDB", AREATable.VALUEDBColumn)
        Me.Columns.Add(_AREA_VALUEDBColumn)

        _AREA_VALUEFICColumn = New ModelColumn(Of String, String)("AREA_VALUEFIC", AREATable.VALUEFICColumn)
        Me.Columns.Add(_AREA_VALUEFICColumn)

        _AREA_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("AREA_VALUEINFOCONDPARAM", AREATable.VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(_AREA_VALUEINFOCONDPARAMColumn)

        _AREA_VALUEQMODEColumn = New ModelColumn(Of String, String)("AREA_VALUEQMODE", AREATable.VALUEQMODEColumn)
        Me.Columns.Add(_AREA_VALUEQMODEColumn)

        'Table: CATEGORY
        _CATEGORY_VALUEColumn = New ModelColumn(Of String, String)("CATEGORY_VALUE", CATEGORYTable.VALUEColumn)
        ' CATEGORY, DOVEMASK, STATUS and WOFLID repeat the five-column pattern used for AREA, each
        ' drawing on its own table fetched at the top of this method.
        Me.Columns.Add(_CATEGORY_VALUEColumn)

        _CATEGORY_VALUEDBColumn = New ModelColumn(Of String, String)("CATEGORY_VALUEDB", CATEGORYTable.VALUEDBColumn)
        Me.Columns.Add(_CATEGORY_VALUEDBColumn)

        _CATEGORY_VALUEFICColumn = New ModelColumn(Of String, String)("CATEGORY_VALUEFIC", CATEGORYTable.VALUEFICColumn)
        Me.Columns.Add(_CATEGORY_VALUEFICColumn)

        _CATEGORY_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("CATEGORY_VALUEINFOCONDPARAM", CATEGORYTable.VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(_CATEGORY_VALUEINFOCONDPARAMColumn)

        _CATEGORY_VALUEQMODEColumn = New ModelColumn(Of String, String)("CATEGORY_VALUEQMODE", CATEGORYTable.VALUEQMODEColumn)
        Me.Columns.Add(_CATEGORY_VALUEQMODEColumn)

        'Table: DOVEMASK
        _DOVEMASK_VALUEColumn = New ModelColumn(Of String, String)("DOVEMASK_VALUE", DOVEMASKTable.VALUEColumn)
        Me.Columns.Add(_DOVEMASK_VALUEColumn)

        _DOVEMASK_VALUEDBColumn = New ModelColumn(Of String, String)("DOVEMASK_VALUEDB", DOVEMASKTable.VALUEDBColumn)
        Me.Columns.Add(_DOVEMASK_VALUEDBColumn)

        _DOVEMASK_VALUEFICColumn = New ModelColumn(Of String, String)("DOVEMASK_VALUEFIC", DOVEMASKTable.VALUEFICColumn)
        Me.Columns.Add(_DOVEMASK_VALUEFICColumn)

        _DOVEMASK_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("DOVEMASK_VALUEINFOCONDPARAM", DOVEMASKTable.VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(_DOVEMASK_VALUEINFOCONDPARAMColumn)

        _DOVEMASK_VALUEQMODEColumn = New ModelColumn(Of String, String)("DOVEMASK_VALUEQMODE", DOVEMASKTable.VALUEQMODEColumn)
        Me.Columns.Add(_DOVEMASK_VALUEQMODEColumn)

        'Table: STATUS
        _STATUS_VALUEColumn = New ModelColumn(Of String, String)("STATUS_VALUE", STATUSTable.VALUEColumn)
        Me.Columns.Add(_STATUS_VALUEColumn)

        _STATUS_VALUEDBColumn = New ModelColumn(Of String, String)("STATUS_VALUEDB", STATUSTable.VALUEDBColumn)
        Me.Columns.Add(_STATUS_VALUEDBColumn)

        _STATUS_VALUEFICColumn = New ModelColumn(Of String, String)("STATUS_VALUEFIC", STATUSTable.VALUEFICColumn)
        Me.Columns.Add(_STATUS_VALUEFICColumn)

        _STATUS_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("STATUS_VALUEINFOCONDPARAM", STATUSTable.VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(_STATUS_VALUEINFOCONDPARAMColumn)

        _STATUS_VALUEQMODEColumn = New ModelColumn(Of String, String)("STATUS_VALUEQMODE", STATUSTable.VALUEQMODEColumn)
        Me.Columns.Add(_STATUS_VALUEQMODEColumn)

        'Table: WOFLID
        _WOFLID_VALUEColumn = New ModelColumn(Of String, String)("WOFLID_VALUE", WOFLIDTable.VALUEColumn)
        ' WOFLID is the last joined table. The K566 column WOFLABS stays a plain local column and
        ' is not drawn from this table.
        Me.Columns.Add(_WOFLID_VALUEColumn)

        _WOFLID_VALUEDBColumn = New ModelColumn(Of String, String)("WOFLID_VALUEDB", WOFLIDTable.VALUEDBColumn)
        Me.Columns.Add(_WOFLID_VALUEDBColumn)

        _WOFLID_VALUEFICColumn = New ModelColumn(Of String, String)("WOFLID_VALUEFIC", WOFLIDTable.VALUEFICColumn)
        Me.Columns.Add(_WOFLID_VALUEFICColumn)

        _WOFLID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("WOFLID_VALUEINFOCONDPARAM", WOFLIDTable.VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(_WOFLID_VALUEINFOCONDPARAMColumn)

        _WOFLID_VALUEQMODEColumn = New ModelColumn(Of String, String)("WOFLID_VALUEQMODE", WOFLIDTable.VALUEQMODEColumn)
        ' After this final Add, the method has put 44 columns into Me.Columns: 19 local and 25
        ' joined.
        Me.Columns.Add(_WOFLID_VALUEQMODEColumn)

#End Region

    End Sub


    ''' <summary>
    ''' Wraps an inner row in a K566RowView bound to this view. DirectCast accepts only a K566Row,
    ''' which K566Table.NewRow produces; any other row type throws InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New K566View.K566RowView(Me, DirectCast(innerRow, K566View.K566Table.K566Row))
    End Function

    ''' <summary>
    ''' Reports K566RowView, the type that NewRow creates; the two must name the same class.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(K566View.K566RowView)
        End Get
    End Property

#End Region

#Region " BaseTable "

    ''' <summary>
    ''' Table definition for K566 itself. Its document constructor builds the full set of child
    ''' tables and relations, while its protected constructor builds only the columns and serves
    ''' Clone.
    ''' </summary>
    Public Class K566Table
        Inherits ObroFen.Data.Specialized.ModelTable


        ''' <summary>
        ''' The column fields are ReadOnly, so each constructor must assign all nineteen before it
        ''' ends. AddColumns registers them, and K566Row and K566View reach them through these
        ''' fields rather than by name.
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
        Public ReadOnly BEZEICHNUNGColumn As ModelColumn(Of String)
        Public ReadOnly DOVEBEZEICHNUNGColumn As ModelColumn(Of String)
        Public ReadOnly LAYOUTNAMEColumn As ModelColumn(Of String)
        Public ReadOnly REGEXColumn As ModelColumn(Of String)
        Public ReadOnly WOFLABSColumn As ModelColumn(Of String)
        Public ReadOnly FORMIDColumn As ModelColumn(Of String)
        Public ReadOnly RANKColumn As ModelColumn(Of String)
        Public ReadOnly DOVEIDColumn As ModelColumn(Of String)
        Public ReadOnly DATEFORMATColumn As ModelColumn(Of String)
        Public ReadOnly REGEXFILENAMEColumn As ModelColumn(Of String)


        ''' <summary>
        ''' Parameterless form used by Clone. It creates the columns and calls InitClass but creates
        ''' no child tables and no relations, so a copy starts without both.
        ''' </summary>
        Protected Sub New()
            MyBase.New("K566")

            PKEYColumn = New ModelColumn(Of String)("PKEY")
            ' PKEY is the only column marked as key. InitRow writes initialPrimaryKeyValue into
            ' PrimaryKeyColumn, and every relation in the document constructor starts from this
            ' column.
            PKEYColumn.IsPKey = True
            DATUMÄN1Column = New ModelColumn(Of Date)("DATUMÄN1")
            USERÄN1Column = New ModelColumn(Of String)("USERÄN1")
            DATUMÄN2Column = New ModelColumn(Of Date)("DATUMÄN2")
            USERÄN2Column = New ModelColumn(Of String)("USERÄN2")
            DATUMÄN3Column = New ModelColumn(Of Date)("DATUMÄN3")
            USERÄN3Column = New ModelColumn(Of String)("USERÄN3")
            DATUMZUColumn = New ModelColumn(Of Date)("DATUMZU")
            USERZUColumn = New ModelColumn(Of String)("USERZU")
            BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG")
            DOVEBEZEICHNUNGColumn = New ModelColumn(Of String)("DOVEBEZEICHNUNG")
            LAYOUTNAMEColumn = New ModelColumn(Of String)("LAYOUTNAME")
            REGEXColumn = New ModelColumn(Of String)("REGEX")
            WOFLABSColumn = New ModelColumn(Of String)("WOFLABS")
            FORMIDColumn = New ModelColumn(Of String)("FORMID")
            RANKColumn = New ModelColumn(Of String)("RANK")
            DOVEIDColumn = New ModelColumn(Of String)("DOVEID")
            DATEFORMATColumn = New ModelColumn(Of String)("DATEFORMAT")
            REGEXFILENAMEColumn = New ModelColumn(Of String)("REGEXFILENAME")
            ' Uses the same add-then-InitClass order as the document constructor, but creates no
            ' child tables or relations.
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Document constructor. It builds the columns, runs AddColumns, creates the child tables,
        ''' creates the relations, then calls InitClass. Each step needs the one before it:
        ''' CreateRelation looks up PKEY in Columns and REFPKEY in a child table by name, so both
        ''' must already exist.
        ''' </summary>
        Public Sub New(ByVal document As K566Document)
            MyBase.New("K566", document)

            'Columns erzeugen.
            PKEYColumn = New ModelColumn(Of String)("PKEY")
            PKEYColumn.IsPKey = True
            DATUMÄN1Column = New ModelColumn(Of Date)("DATUMÄN1")
            USERÄN1Column = New ModelColumn(Of String)("USERÄN1")
            DATUMÄN2Column = New ModelColumn(Of Date)("DATUMÄN2")
            USERÄN2Column = New ModelColumn(Of String)("USERÄN2")
            DATUMÄN3Column = New ModelColumn(Of Date)("DATUMÄN3")
            USERÄN3Column = New ModelColumn(Of String)("USERÄN3")
            DATUMZUColumn = New ModelColumn(Of Date)("DATUMZU")
            USERZUColumn = New ModelColumn(Of String)("USERZU")
            BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG")
            DOVEBEZEICHNUNGColumn = New ModelColumn(Of String)("DOVEBEZEICHNUNG")
            LAYOUTNAMEColumn = New ModelColumn(Of String)("LAYOUTNAME")
            REGEXColumn = New ModelColumn(Of String)("REGEX")
            WOFLABSColumn = New ModelColumn(Of String)("WOFLABS")
            FORMIDColumn = New ModelColumn(Of String)("FORMID")
            RANKColumn = New ModelColumn(Of String)("RANK")
            DOVEIDColumn = New ModelColumn(Of String)("DOVEID")
            DATEFORMATColumn = New ModelColumn(Of String)("DATEFORMAT")
            REGEXFILENAMEColumn = New ModelColumn(Of String)("REGEXFILENAME")
            ' Must run before the relations, which fetch the key through Columns.Column("PKEY")
            ' rather than through the PKEYColumn field.
            AddColumns()
            ' Creates the eight child tables with Me as their parent. The Column(tableName,
            ' "REFPKEY") lookups in the relations below find those tables by name, so this call
            ' must come first.
            CreateChildTables()


            ' Each relation is named K566_ plus the child's table name and links this table's PKEY
            ' to that child's REFPKEY. There are eight relations, one per table made in
            ' CreateChildTables, and all pass True as the last argument.
            CreateRelation("K566_BV_BEZDATBER",
                Columns.Column("PKEY"),
                Column("BV_BEZDATBER", "REFPKEY"),
                True)
            CreateRelation("K566_AREA",
                Columns.Column("PKEY"),
                Column("AREA", "REFPKEY"),
                True)
            CreateRelation("K566_CATEGORY",
                Columns.Column("PKEY"),
                Column("CATEGORY", "REFPKEY"),
                True)
            CreateRelation("K566_DOVEMASK",
                Columns.Column("PKEY"),
                Column("DOVEMASK", "REFPKEY"),
                True)
            CreateRelation("K566_STATUS",
                Columns.Column("PKEY"),
                Column("STATUS", "REFPKEY"),
                True)
            ' The two tables behind LastModifiedBy and Author are related here like the others,
            ' although K566View projects none of their columns.
            CreateRelation("K566_USERDATAENIDBER",
                Columns.Column("PKEY"),
                Column("USERDATAENIDBER", "REFPKEY"),
                True)
            CreateRelation("K566_USERDATZUIDBER",
                Columns.Column("PKEY"),
                Column("USERDATZUIDBER", "REFPKEY"),
                True)
            ' Last relation. After it, every child created in CreateChildTables is linked to PKEY.
            CreateRelation("K566_WOFLID",
                Columns.Column("PKEY"),
                Column("WOFLID", "REFPKEY"),
                True)
            ' InitClass runs only once the columns, child tables and relations are all in place.
            InitClass()
        End Sub

        ''' <summary>
        ''' Clones through the parameterless constructor, so the new table object starts without
        ''' child tables or relations before InitClone works on it.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New K566Table())
        End Function

        ''' <summary>
        ''' The add order sets the order of Columns. PKEY comes first, then the DATUMÄN/USERÄN
        ''' pairs, DATUMZU and USERZU, then the rest. K566View uses its own alphabetical order
        ''' instead.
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
            Columns.Add(DOVEBEZEICHNUNGColumn)
            Columns.Add(LAYOUTNAMEColumn)
            Columns.Add(REGEXColumn)
            Columns.Add(WOFLABSColumn)
            Columns.Add(FORMIDColumn)
            Columns.Add(RANKColumn)
            Columns.Add(DOVEIDColumn)
            Columns.Add(DATEFORMATColumn)
            Columns.Add(REGEXFILENAMEColumn)
        End Sub


        ''' <summary>
        ''' Overridable, so a subclass can change the set of child tables. An override must still
        ''' create every table that the relations in the document constructor, CreateColumns and the
        ''' K566Row accessors look up by name.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()

            ' Every child table except BV_BEZDATBER comes from a class nested in K566View; that
            ' one's table class belongs to BV_BEZDATBERView.
            Dim newBezDatBer As BV_BEZDATBERView.BV_BEZDATBERTable = New BV_BEZDATBERView.BV_BEZDATBERTable(Me)
            ' Each constructor receives Me as its parent table. Later code reaches these tables by
            ' name through Column and GetSafeChildTableProperties, not through these locals.
            Dim newArea As K566View.AREATable = New K566View.AREATable(Me)
            Dim newCategory As K566View.CATEGORYTable = New K566View.CATEGORYTable(Me)
            Dim newDoveMask As K566View.DOVEMASKTable = New K566View.DOVEMASKTable(Me)
            Dim newStatus As K566View.STATUSTable = New K566View.STATUSTable(Me)
            Dim newUserDatAenIdBer As New K566View.USERDATAENIDBERTable(Me)
            Dim newUserDatZuIdBer As New K566View.USERDATZUIDBERTable(Me)
            Dim newWoflId As K566View.WOFLIDTable = New K566View.WOFLIDTable(Me)

        End Sub

        ''' <summary>
        ''' Returns a new main view over this table through the table-based K566View constructor;
        ''' the relation and parent row arguments do not shape the result.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
            Return New K566View(Me)
        End Function

        ''' <summary>
        ''' The key comes from initialPrimaryKeyValue, held by the base table, while the child
        ''' tables in this file copy each row's RowIdentifier instead. The K566Row child accessors
        ''' copy PKEY into REFPKEY, so children created before PKEY changes are filed under this
        ''' initial value.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = initialPrimaryKeyValue
            Return result
        End Function

        ''' <summary>
        ''' The new K566Row has its key set, but it is not added to the table here; adding it is
        ''' left to the caller.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New K566Table.K566Row(Me))
        End Function

        ''' <summary>
        ''' Must name the same class that NewRow creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(K566Table.K566Row)
            End Get
        End Property

        ''' <summary>
        ''' K566 reports BaseTable, while every child table defined in this file reports
        ''' EntityTable.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As Global.PatConstants.enumTableKind
            Get
                Return Global.PatConstants.enumTableKind.BaseTable
            End Get
        End Property

        ''' <summary>
        ''' Typed row for K566. Each property casts _container to K566Table to reach its column
        ''' field, so the row must belong to a K566Table. The child accessors look up child rows
        ''' whose REFPKEY equals this row's PKEY.
        ''' </summary>
        Public Class K566Row
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As K566Table)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' Child rows copy this value into REFPKEY when they are created. Changing PKEY
            ''' afterward does not touch them, and the lookups below search by the current PKEY, so
            ''' children created under the old key are no longer found.
            ''' </summary>
            Public Property PKEY() As String
                Get
                    Return Me.Get(DirectCast(_container, K566Table).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, K566Table).PKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Date-typed column. The DATUMÄN/USERÄN pairs and DATUMZU/USERZU all follow the same
            ''' plain Get/Set pattern with no extra logic.
            ''' </summary>
            Public Property DATUMÄN1() As Date
                Get
                    Return Me.Get(DirectCast(_container, K566Table).DATUMÄN1Column)
                End Get
                Set(ByVal value As Date)
                    Me.Set(DirectCast(_container, K566Table).DATUMÄN1Column, value)
                End Set
            End Property

            Public Property USERÄN1() As String
                Get
                    Return Me.Get(DirectCast(_container, K566Table).USERÄN1Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, K566Table).USERÄN1Column, value)
                End Set
            End Property

            Public Property DATUMÄN2() As Date
                Get
                    Return Me.Get(DirectCast(_container, K566Table).DATUMÄN2Column)
                End Get
                Set(ByVal value As Date)
                    Me.Set(DirectCast(_container, K566Table).DATUMÄN2Column, value)
                End Set
            End Property

            Public Property USERÄN2() As String
                Get
                    Return Me.Get(DirectCast(_container, K566Table).USERÄN2Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, K566Table).USERÄN2Column, value)
                End Set
            End Property

            Public Property DATUMÄN3() As Date
                Get
                    Return Me.Get(DirectCast(_container, K566Table).DATUMÄN3Column)
                End Get
                Set(ByVal value As Date)
                    Me.Set(DirectCast(_container, K566Table).DATUMÄN3Column, value)
                End Set
            End Property

            Public Property USERÄN3() As String
                Get
                    Return Me.Get(DirectCast(_container, K566Table).USERÄN3Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, K566Table).USERÄN3Column, value)
                End Set
            End Property

            Public Property DATUMZU() As Date
                Get
                    Return Me.Get(DirectCast(_container, K566Table).DATUMZUColumn)
                End Get
                Set(ByVal value As Date)
                    Me.Set(DirectCast(_container, K566Table).DATUMZUColumn, value)
                End Set
            End Property

            Public Property USERZU() As String
                Get
                    Return Me.Get(DirectCast(_container, K566Table).USERZUColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, K566Table).USERZUColumn, value)
                End Set
            End Property

            Public Property BEZEICHNUNG() As String
                Get
                    Return Me.Get(DirectCast(_container, K566Table).BEZEICHNUNGColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, K566Table).BEZEICHNUNGColumn, value)
                End Set
            End Property

            Public Property DOVEBEZEICHNUNG() As String
                Get
                    Return Me.Get(DirectCast(_container, K566Table).DOVEBEZEICHNUNGColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, K566Table).DOVEBEZEICHNUNGColumn, value)
                End Set
            End Property

            Public Property LAYOUTNAME() As String
                Get
                    Return Me.Get(DirectCast(_container, K566Table).LAYOUTNAMEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, K566Table).LAYOUTNAMEColumn, value)
                End Set
            End Property

            Public Property REGEX() As String
                Get
                    Return Me.Get(DirectCast(_container, K566Table).REGEXColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, K566Table).REGEXColumn, value)
                End Set
            End Property

            Public Property WOFLABS() As String
                Get
                    Return Me.Get(DirectCast(_container, K566Table).WOFLABSColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, K566Table).WOFLABSColumn, value)
                End Set
            End Property

            Public Property FORMID() As String
                Get
                    Return Me.Get(DirectCast(_container, K566Table).FORMIDColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, K566Table).FORMIDColumn, value)
                End Set
            End Property

            Public Property RANK() As String
                Get
                    Return Me.Get(DirectCast(_container, K566Table).RANKColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, K566Table).RANKColumn, value)
                End Set
            End Property

            Public Property DOVEID() As String
                Get
                    Return Me.Get(DirectCast(_container, K566Table).DOVEIDColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, K566Table).DOVEIDColumn, value)
                End Set
            End Property

            Public Property DATEFORMAT() As String
                Get
                    Return Me.Get(DirectCast(_container, K566Table).DATEFORMATColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, K566Table).DATEFORMATColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Last plain column property. The members after it work on child tables instead of
            ''' this row's own cells.
            ''' </summary>
            Public Property REGEXFILENAME() As String
                Get
                    Return Me.Get(DirectCast(_container, K566Table).REGEXFILENAMEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, K566Table).REGEXFILENAMEColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' Default indexed property, so row(i) or row(i, True) calls it. It returns the child
            ''' at position rowIndex among the BV_BEZDATBER rows whose REFPKEY equals PKEY. With
            ''' ensureRow True, it appends rows until that position exists and returns the last one
            ''' added; otherwise a missing position gives Nothing. For example, with two children
            ''' and rowIndex 4, rows with IDX 2, 3 and 4 are added and the IDX 4 row is returned.
            ''' </summary>
            Default Public ReadOnly Property BV_BEZDATBER_Row(rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As BV_BEZDATBERView.BV_BEZDATBERTable.BV_BEZDATBERRow
                Get
                    ' GetSafeChildTableProperties resolves the child table by name, and the result
                    ' must be a BV_BEZDATBERTable for the DirectCast to succeed.
                    Dim table As BV_BEZDATBERView.BV_BEZDATBERTable = DirectCast(GetSafeChildTableProperties("BV_BEZDATBER"), BV_BEZDATBERView.BV_BEZDATBERTable)
                    ' The index on REFPKEYColumn narrows the child table to this row's children.
                    ' The loop below ends only because this collection grows as AddRow adds
                    ' matching rows.
                    Dim rows As ModelRowCollection = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY)

                    ' Position in the index result decides the match, not the IDX value stored in
                    ' the row.
                    If rows.Count > rowIndex Then
                        Return DirectCast(rows(rowIndex), BV_BEZDATBERView.BV_BEZDATBERTable.BV_BEZDATBERRow)
                    ElseIf ensureRow Then
                        Dim newRow As BV_BEZDATBERView.BV_BEZDATBERTable.BV_BEZDATBERRow
                        ' Do … Loop While tests after the body. That fits here because rows.Count
                        ' <= rowIndex already holds on entry, so at least one row is always
                        ' needed.
                        Do
                            newRow = DirectCast(table.NewRow, BV_BEZDATBERView.BV_BEZDATBERTable.BV_BEZDATBERRow)
                            ' Each new child gets a fresh key. The "N" format gives 32 hexadecimal
                            ' digits without hyphens.
                            newRow.PKEY = Guid.NewGuid.ToString("N")
                            newRow.REFPKEY = PKEY
                            ' IDX takes the count before this row is added, so with two existing
                            ' children the next row gets IDX 2.
                            newRow.IDX = rows.Count
                            table.AddRow(newRow)
                        Loop While rows.Count <= rowIndex
                        ' newRow holds the last row created, which is the one that filled position
                        ' rowIndex.
                        Return newRow
                    Else
                        ' No row exists and none was requested. The El getters below pass this
                        ' Nothing on to their callers.
                        Return Nothing
                    End If
                End Get

            End Property


            ''' <summary>
            ''' Returns all children of this row in the order the REFPKEY index gives them. Reading
            ''' it never creates rows, unlike BV_BEZDATBER_Row with ensureRow True.
            ''' </summary>
            Public ReadOnly Property BV_BEZDATBER_Rows() As IEnumerable(Of BV_BEZDATBERView.BV_BEZDATBERTable.BV_BEZDATBERRow)
                Get
                    Dim table As BV_BEZDATBERView.BV_BEZDATBERTable = DirectCast(GetSafeChildTableProperties("BV_BEZDATBER"), BV_BEZDATBERView.BV_BEZDATBERTable)
                    Return table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of BV_BEZDATBERView.BV_BEZDATBERTable.BV_BEZDATBERRow)
                End Get
            End Property

            ''' <summary>
            ''' The getter reads BEZDAT of the child at index without creating anything and returns
            ''' Nothing when that child is missing. The setter creates children up to index first,
            ''' so setting index 3 on a row with one child adds three rows, and only the last of
            ''' them receives the value.
            ''' </summary>
            Public Property BEZDATEl(ByVal index As Integer) As String
                Get
                    Dim rowBEZDATEl As BV_BEZDATBERView.BV_BEZDATBERTable.BV_BEZDATBERRow = Me.BV_BEZDATBER_Row(index, False)
                    If rowBEZDATEl IsNot Nothing Then Return rowBEZDATEl.BEZDAT
                    Return Nothing
                End Get
                Set(ByVal value As String)
                    Me.BV_BEZDATBER_Row(index, True).BEZDAT = value
                End Set
            End Property

            ''' <summary>
            ''' Works like BEZDATEl on the same child rows: WOFLEl(i) and BEZDATEl(i) read and write
            ''' fields of one and the same BV_BEZDATBER row.
            ''' </summary>
            Public Property WOFLEl(ByVal index As Integer) As String
                Get
                    Dim rowWOFLEl As BV_BEZDATBERView.BV_BEZDATBERTable.BV_BEZDATBERRow = Me.BV_BEZDATBER_Row(index, False)
                    If rowWOFLEl IsNot Nothing Then Return rowWOFLEl.WOFL
                    Return Nothing
                End Get
                Set(ByVal value As String)
                    Me.BV_BEZDATBER_Row(index, True).WOFL = value
                End Set
            End Property

            ''' <summary>
            ''' T20 of the i-th child. A write still creates that child even when the value is
            ''' Nothing, because the row is ensured before the assignment.
            ''' </summary>
            Public Property T20El(ByVal index As Integer) As String
                Get
                    Dim rowT20El As BV_BEZDATBERView.BV_BEZDATBERTable.BV_BEZDATBERRow = Me.BV_BEZDATBER_Row(index, False)
                    If rowT20El IsNot Nothing Then Return rowT20El.T20
                    Return Nothing
                End Get
                Set(ByVal value As String)
                    Me.BV_BEZDATBER_Row(index, True).T20 = value
                End Set
            End Property

            ''' <summary>
            ''' RATIO is passed through as a String like the other child fields; this property
            ''' performs no conversion.
            ''' </summary>
            Public Property RATIOEl(ByVal index As Integer) As String
                Get
                    Dim rowRATIOEl As BV_BEZDATBERView.BV_BEZDATBERTable.BV_BEZDATBERRow = Me.BV_BEZDATBER_Row(index, False)
                    If rowRATIOEl IsNot Nothing Then Return rowRATIOEl.RATIO
                    Return Nothing
                End Get
                Set(ByVal value As String)
                    Me.BV_BEZDATBER_Row(index, True).RATIO = value
                End Set
            End Property

            ''' <summary>
            ''' POS of the i-th child. Here i is a position in the index result, independent of the
            ''' values stored in POS or IDX.
            ''' </summary>
            Public Property POSEl(ByVal index As Integer) As String
                Get
                    Dim rowPOSEl As BV_BEZDATBERView.BV_BEZDATBERTable.BV_BEZDATBERRow = Me.BV_BEZDATBER_Row(index, False)
                    If rowPOSEl IsNot Nothing Then Return rowPOSEl.POS
                    Return Nothing
                End Get
                Set(ByVal value As String)
                    Me.BV_BEZDATBER_Row(index, True).POS = value
                End Set
            End Property

            ''' <summary>
            ''' Last indexed accessor. Reading PATTERNEl past the end returns Nothing and leaves the
            ''' number of children unchanged.
            ''' </summary>
            Public Property PATTERNEl(ByVal index As Integer) As String
                Get
                    Dim rowPATTERNEl As BV_BEZDATBERView.BV_BEZDATBERTable.BV_BEZDATBERRow = Me.BV_BEZDATBER_Row(index, False)
                    If rowPATTERNEl IsNot Nothing Then Return rowPATTERNEl.PATTERN
                    Return Nothing
                End Get
                Set(ByVal value As String)
                    Me.BV_BEZDATBER_Row(index, True).PATTERN = value
                End Set
            End Property

            ''' <summary>
            ''' Returns the single AREA child of this row and creates it when none exists. Even a
            ''' read therefore adds an AREA row, so reading AREA or AREA_DESC on a fresh K566Row
            ''' changes the AREA table.
            ''' </summary>
            Public ReadOnly Property AREA_Row() As K566View.AREATable.AREARow
                Get
                    Dim table As K566View.AREATable = DirectCast(GetSafeChildTableProperties("AREA"), K566View.AREATable)
                    Dim rows As ModelRowCollection = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY)

                    ' When several AREA children exist, only the first in the index result is
                    ' used; the others are ignored by every AREA member of this row.
                    If rows.Count <> 0 Then
                        Return CType(rows(0), K566View.AREATable.AREARow)
                    Else
                        Dim newRow As K566View.AREATable.AREARow = CType(table.NewRow, K566View.AREATable.AREARow)
                        ' The GUID replaces the RowIdentifier key that AREATable.InitRow put into
                        ' PKEY during NewRow.
                        newRow.PKEY = Guid.NewGuid.ToString("N")
                        ' REFPKEY is the value the index lookup above matches, so the next call
                        ' finds this row instead of creating another. IDX is not set for these
                        ' single children.
                        newRow.REFPKEY = PKEY
                        ' Adds the row to the table so that later lookups through the REFPKEY
                        ' index can return it.
                        table.AddRow(newRow)
                        Return newRow
                    End If

                End Get
            End Property

            ''' <summary>
            ''' The getter returns VALUEDB of the AREA child. The setter writes only when
            ''' CommonFunctions.Compare.String reports a difference, and then sets VALUEDB and VALUE
            ''' to the same string.
            ''' </summary>
            Public Property AREA() As String
                Get
                    Return Me.AREA_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    With Me.AREA_Row
                        If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                            .VALUEDB = value
                            ' VALUE is overwritten with the raw value, so AREA_DESC returns
                            ' exactly what was last set here until something else writes VALUE.
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property

            ''' <summary>
            ''' Returns VALUE, the partner of VALUEDB. Like AREA, it creates the AREA child when it
            ''' is missing.
            ''' </summary>
            Public ReadOnly Property AREA_DESC() As String
                Get
                    Return Me.AREA_Row.VALUE
                End Get
            End Property

            ''' <summary>
            ''' Same find-or-create pattern as AREA_Row, applied to CATEGORY. A read with no
            ''' CATEGORY child adds one with a fresh GUID key.
            ''' </summary>
            Public ReadOnly Property CATEGORY_Row() As K566View.CATEGORYTable.CATEGORYRow
                Get
                    Dim table As K566View.CATEGORYTable = DirectCast(GetSafeChildTableProperties("CATEGORY"), K566View.CATEGORYTable)
                    Dim rows As ModelRowCollection = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY)

                    If rows.Count <> 0 Then
                        Return CType(rows(0), K566View.CATEGORYTable.CATEGORYRow)
                    Else
                        Dim newRow As K566View.CATEGORYTable.CATEGORYRow = CType(table.NewRow, K566View.CATEGORYTable.CATEGORYRow)
                        newRow.PKEY = Guid.NewGuid.ToString("N")
                        newRow.REFPKEY = PKEY
                        table.AddRow(newRow)
                        Return newRow
                    End If

                End Get
            End Property

            ''' <summary>
            ''' The getter returns VALUEDB. A write that Compare.String finds different sets both
            ''' VALUEDB and VALUE; an equal write leaves the child row untouched.
            ''' </summary>
            Public Property CATEGORY() As String
                Get
                    Return Me.CATEGORY_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    With Me.CATEGORY_Row
                        If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property

            ''' <summary>
            ''' Returns the CATEGORY child's VALUE, which the CATEGORY setter keeps equal to VALUEDB
            ''' whenever it writes.
            ''' </summary>
            Public ReadOnly Property CATEGORY_DESC() As String
                Get
                    Return Me.CATEGORY_Row.VALUE
                End Get
            End Property

            ''' <summary>
            ''' Find-or-create for the DOVEMASK child. Only the first match is used, and a missing
            ''' child is added on read.
            ''' </summary>
            Public ReadOnly Property DOVEMASK_Row() As K566View.DOVEMASKTable.DOVEMASKRow
                Get
                    Dim table As K566View.DOVEMASKTable = DirectCast(GetSafeChildTableProperties("DOVEMASK"), K566View.DOVEMASKTable)
                    Dim rows As ModelRowCollection = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY)

                    If rows.Count <> 0 Then
                        Return CType(rows(0), K566View.DOVEMASKTable.DOVEMASKRow)
                    Else
                        Dim newRow As K566View.DOVEMASKTable.DOVEMASKRow = CType(table.NewRow, K566View.DOVEMASKTable.DOVEMASKRow)
                        newRow.PKEY = Guid.NewGuid.ToString("N")
                        newRow.REFPKEY = PKEY
                        table.AddRow(newRow)
                        Return newRow
                    End If

                End Get
            End Property

            ''' <summary>
            ''' The getter returns DOVEMASK's VALUEDB. A changed value is copied into both VALUEDB
            ''' and VALUE, following the same rule as AREA.
            ''' </summary>
            Public Property DOVEMASK() As String
                Get
                    Return Me.DOVEMASK_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    With Me.DOVEMASK_Row
                        If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property

            ''' <summary>
            ''' Returns the DOVEMASK child's VALUE and creates that child when it is absent.
            ''' </summary>
            Public ReadOnly Property DOVEMASK_DESC() As String
                Get
                    Return Me.DOVEMASK_Row.VALUE
                End Get
            End Property

            ''' <summary>
            ''' Find-or-create for the STATUS child, keyed by this row's current PKEY.
            ''' </summary>
            Public ReadOnly Property STATUS_Row() As K566View.STATUSTable.STATUSRow
                Get
                    Dim table As K566View.STATUSTable = DirectCast(GetSafeChildTableProperties("STATUS"), K566View.STATUSTable)
                    Dim rows As ModelRowCollection = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY)

                    If rows.Count <> 0 Then
                        Return CType(rows(0), K566View.STATUSTable.STATUSRow)
                    Else
                        Dim newRow As K566View.STATUSTable.STATUSRow = CType(table.NewRow, K566View.STATUSTable.STATUSRow)
                        newRow.PKEY = Guid.NewGuid.ToString("N")
                        newRow.REFPKEY = PKEY
                        table.AddRow(newRow)
                        Return newRow
                    End If

                End Get
            End Property

            ''' <summary>
            ''' STATUS is stored in the STATUS child's VALUEDB, not in a K566 column. A changed
            ''' value rewrites VALUE as well.
            ''' </summary>
            Public Property STATUS() As String
                Get
                    Return Me.STATUS_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    With Me.STATUS_Row
                        If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property

            ''' <summary>
            ''' Returns the STATUS child's VALUE. Reading it alone is enough to create the child.
            ''' </summary>
            Public ReadOnly Property STATUS_DESC() As String
                Get
                    Return Me.STATUS_Row.VALUE
                End Get
            End Property

            ''' <summary>
            ''' Find-or-create for the USERDATAENIDBER child. That table also has an ID column
            ''' family, but the members built on this row use only VALUEDB and VALUE.
            ''' </summary>
            Public ReadOnly Property USERDATAENIDBER_Row() As K566View.USERDATAENIDBERTable.USERDATAENIDBERRow
                Get
                    Dim table As K566View.USERDATAENIDBERTable = DirectCast(GetSafeChildTableProperties("USERDATAENIDBER"), K566View.USERDATAENIDBERTable)
                    Dim rows As ModelRowCollection = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY)

                    If rows.Count <> 0 Then
                        Return CType(rows(0), K566View.USERDATAENIDBERTable.USERDATAENIDBERRow)
                    Else
                        Dim newRow As K566View.USERDATAENIDBERTable.USERDATAENIDBERRow = CType(table.NewRow, K566View.USERDATAENIDBERTable.USERDATAENIDBERRow)
                        newRow.PKEY = Guid.NewGuid.ToString("N")
                        newRow.REFPKEY = PKEY
                        table.AddRow(newRow)
                        Return newRow
                    End If

                End Get
            End Property

            ''' <summary>
            ''' LastModifiedBy is backed by the USERDATAENIDBER child, not by a K566 column. Its
            ''' value lives in that child's VALUEDB, and reading it creates the child when absent.
            ''' </summary>
            Public Property LastModifiedBy() As String
                Get
                    Return Me.USERDATAENIDBER_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    ' A changed value rewrites VALUE too, so LastModifiedBy_DESC returns the same
                    ' string afterwards.
                    With Me.USERDATAENIDBER_Row
                        If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property

            ''' <summary>
            ''' Returns the USERDATAENIDBER child's VALUE. The ID columns of that child are not
            ''' touched.
            ''' </summary>
            Public ReadOnly Property LastModifiedBy_DESC() As String
                Get
                    Return Me.USERDATAENIDBER_Row.VALUE
                End Get
            End Property

            ''' <summary>
            ''' Find-or-create for the USERDATZUIDBER child, the row behind Author.
            ''' </summary>
            Public ReadOnly Property USERDATZUIDBER_Row() As K566View.USERDATZUIDBERTable.USERDATZUIDBERRow
                Get
                    Dim table As K566View.USERDATZUIDBERTable = DirectCast(GetSafeChildTableProperties("USERDATZUIDBER"), K566View.USERDATZUIDBERTable)
                    Dim rows As ModelRowCollection = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY)

                    If rows.Count <> 0 Then
                        Return CType(rows(0), K566View.USERDATZUIDBERTable.USERDATZUIDBERRow)
                    Else
                        Dim newRow As K566View.USERDATZUIDBERTable.USERDATZUIDBERRow = CType(table.NewRow, K566View.USERDATZUIDBERTable.USERDATZUIDBERRow)
                        newRow.PKEY = Guid.NewGuid.ToString("N")
                        newRow.REFPKEY = PKEY
                        table.AddRow(newRow)
                        Return newRow
                    End If

                End Get
            End Property

            ''' <summary>
            ''' Author is stored in the USERDATZUIDBER child's VALUEDB. USERZU on K566 is a separate
            ''' column that this property neither reads nor writes.
            ''' </summary>
            Public Property Author() As String
                Get
                    Return Me.USERDATZUIDBER_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    With Me.USERDATZUIDBER_Row
                        If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property

            ''' <summary>
            ''' Returns the USERDATZUIDBER child's VALUE and creates that child when it is missing.
            ''' </summary>
            Public ReadOnly Property Author_DESC() As String
                Get
                    Return Me.USERDATZUIDBER_Row.VALUE
                End Get
            End Property

            ''' <summary>
            ''' Find-or-create for the WOFLID child, following the same steps as AREA_Row.
            ''' </summary>
            Public ReadOnly Property WOFLID_Row() As K566View.WOFLIDTable.WOFLIDRow
                Get
                    Dim table As K566View.WOFLIDTable = DirectCast(GetSafeChildTableProperties("WOFLID"), K566View.WOFLIDTable)
                    Dim rows As ModelRowCollection = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY)

                    If rows.Count <> 0 Then
                        Return CType(rows(0), K566View.WOFLIDTable.WOFLIDRow)
                    Else
                        Dim newRow As K566View.WOFLIDTable.WOFLIDRow = CType(table.NewRow, K566View.WOFLIDTable.WOFLIDRow)
                        newRow.PKEY = Guid.NewGuid.ToString("N")
                        newRow.REFPKEY = PKEY
                        table.AddRow(newRow)
                        Return newRow
                    End If

                End Get
            End Property

            ''' <summary>
            ''' WOFLID lives in the WOFLID child's VALUEDB. It is unrelated to the WOFLABS column of
            ''' this row.
            ''' </summary>
            Public Property WOFLID() As String
                Get
                    Return Me.WOFLID_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    With Me.WOFLID_Row
                        If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property

            ''' <summary>
            ''' Returns the WOFLID child's VALUE. Like every _DESC member here, reading it can add
            ''' the child row.
            ''' </summary>
            Public ReadOnly Property WOFLID_DESC() As String
                Get
                    Return Me.WOFLID_Row.VALUE
                End Get
            End Property

        End Class


    End Class

#End Region

#Region " Sub Tables "

    ''' <summary>
    ''' Child table AREA. Each row holds PKEY, REFPKEY pointing at a K566 PKEY, IDX, and the VALUE
    ''' column family that K566View projects. K566Table's document constructor creates this table
    ''' and relates it through K566_AREA.
    ''' </summary>
    Public Class AREATable
        Inherits ObroFen.Data.Specialized.ModelTable
        ''' <summary>
        ''' All eight column fields are ReadOnly and are assigned in both constructors before
        ''' AddColumns runs.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)
        Public ReadOnly VALUEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
        ''' <summary>
        ''' Used by Clone. There is no parent table; only the columns and InitClass are set up.
        ''' </summary>
        Protected Sub New()
            MyBase.New("AREA")

            PKEYColumn = New ModelColumn(Of String)("PKEY")
            PKEYColumn.IsPKey = True
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            IDXColumn = New ModelColumn(Of Integer)("IDX")
            VALUEColumn = New ModelColumn(Of String)("VALUE")
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
            AddColumns()
            InitClass()
        End Sub
        ''' <summary>
        ''' Called from K566Table.CreateChildTables with the K566 table as parent. The name "AREA"
        ''' is the key later used by Column, GetSafeChildTableProperties and CreateColumns.
        ''' </summary>
        Public Sub New(ByVal parentTable As K566View.K566Table)
            MyBase.New("AREA", parentTable)

            'Columns erzeugen.
            PKEYColumn = New ModelColumn(Of String)("PKEY")
            PKEYColumn.IsPKey = True
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            IDXColumn = New ModelColumn(Of Integer)("IDX")
            VALUEColumn = New ModelColumn(Of String)("VALUE")
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Clones through the parent-less constructor, so the copy is not attached to any K566Table
        ''' before InitClone runs.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New AREATable())
        End Function

        ''' <summary>
        ''' Adds the key columns first, then IDX, then the VALUE family with VALUEDB last.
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

        ''' <summary>
        ''' The initial key is the row's RowIdentifier. K566Row.AREA_Row overwrites it with a GUID
        ''' string right after calling NewRow.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New AREATable.AREARow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(AREATable.AREARow)
            End Get
        End Property

        ''' <summary>
        ''' EntityTable, unlike the BaseTable reported by K566Table.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As Global.PatConstants.enumTableKind
            Get
                Return Global.PatConstants.enumTableKind.EntityTable
            End Get
        End Property

        ''' <summary>
        ''' Typed AREA row. Every property casts _container to AREATable, so the row must belong to
        ''' one.
        ''' </summary>
        Public Class AREARow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As AREATable)
                MyBase.New(table)
            End Sub


            Public Property PKEY() As String
                Get
                    Return Me.Get(DirectCast(_container, AREATable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, AREATable).PKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' REFPKEY holds the parent K566 row's PKEY. The index on this column is how K566Row
            ''' finds its AREA child.
            ''' </summary>
            Public Property REFPKEY() As String
                Get
                    Return Me.Get(DirectCast(_container, AREATable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, AREATable).REFPKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' IDX is Integer, unlike the String key columns. The find-or-create code in K566Row
            ''' never sets it for AREA rows.
            ''' </summary>
            Public Property IDX() As Integer
                Get
                    Return Me.Get(DirectCast(_container, AREATable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(DirectCast(_container, AREATable).IDXColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUE is what AREA_DESC returns. K566Row's AREA setter keeps it equal to VALUEDB
            ''' whenever it writes.
            ''' </summary>
            Public Property VALUE() As String
                Get
                    Return Me.Get(DirectCast(_container, AREATable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, AREATable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC() As String
                Get
                    Return Me.Get(DirectCast(_container, AREATable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, AREATable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE() As String
                Get
                    Return Me.Get(DirectCast(_container, AREATable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, AREATable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(DirectCast(_container, AREATable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, AREATable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEDB is what K566Row.AREA returns and compares against before writing.
            ''' </summary>
            Public Property VALUEDB() As String
                Get
                    Return Me.Get(DirectCast(_container, AREATable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, AREATable).VALUEDBColumn, value)
                End Set
            End Property


        End Class

    End Class

    ''' <summary>
    ''' Same layout and behavior as AREATable under the name CATEGORY. K566Row.CATEGORY and
    ''' CATEGORY_DESC read its first child row for each K566 row.
    ''' </summary>
    Public Class CATEGORYTable
        Inherits ObroFen.Data.Specialized.ModelTable
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)
        Public ReadOnly VALUEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
        ''' <summary>
        ''' Parent-less form for Clone: columns and InitClass only.
        ''' </summary>
        Protected Sub New()
            MyBase.New("CATEGORY")

            PKEYColumn = New ModelColumn(Of String)("PKEY")
            PKEYColumn.IsPKey = True
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            IDXColumn = New ModelColumn(Of Integer)("IDX")
            VALUEColumn = New ModelColumn(Of String)("VALUE")
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
            AddColumns()
            InitClass()
        End Sub
        ''' <summary>
        ''' The parent is the K566 table, and "CATEGORY" is the name the K566_CATEGORY relation and
        ''' CreateColumns look up.
        ''' </summary>
        Public Sub New(ByVal parentTable As K566View.K566Table)
            MyBase.New("CATEGORY", parentTable)

            'Columns erzeugen.
            PKEYColumn = New ModelColumn(Of String)("PKEY")
            PKEYColumn.IsPKey = True
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            IDXColumn = New ModelColumn(Of Integer)("IDX")
            VALUEColumn = New ModelColumn(Of String)("VALUE")
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
            AddColumns()
            InitClass()
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New CATEGORYTable())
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
        ''' Keys start as RowIdentifier and are replaced by a GUID when K566Row.CATEGORY_Row creates
        ''' the row.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New CATEGORYTable.CATEGORYRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(CATEGORYTable.CATEGORYRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind() As Global.PatConstants.enumTableKind
            Get
                Return Global.PatConstants.enumTableKind.EntityTable
            End Get
        End Property

        ''' <summary>
        ''' Typed CATEGORY row. Its properties require _container to be a CATEGORYTable.
        ''' </summary>
        Public Class CATEGORYRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As CATEGORYTable)
                MyBase.New(table)
            End Sub


            Public Property PKEY() As String
                Get
                    Return Me.Get(DirectCast(_container, CATEGORYTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, CATEGORYTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY() As String
                Get
                    Return Me.Get(DirectCast(_container, CATEGORYTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, CATEGORYTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX() As Integer
                Get
                    Return Me.Get(DirectCast(_container, CATEGORYTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(DirectCast(_container, CATEGORYTable).IDXColumn, value)
                End Set
            End Property

            Public Property VALUE() As String
                Get
                    Return Me.Get(DirectCast(_container, CATEGORYTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, CATEGORYTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC() As String
                Get
                    Return Me.Get(DirectCast(_container, CATEGORYTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, CATEGORYTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE() As String
                Get
                    Return Me.Get(DirectCast(_container, CATEGORYTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, CATEGORYTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(DirectCast(_container, CATEGORYTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, CATEGORYTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property VALUEDB() As String
                Get
                    Return Me.Get(DirectCast(_container, CATEGORYTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, CATEGORYTable).VALUEDBColumn, value)
                End Set
            End Property


        End Class

    End Class

    ''' <summary>
    ''' DOVEMASK child table, with the same eight columns as AREATable. K566View projects its VALUE
    ''' family, and K566Row reaches it through DOVEMASK_Row.
    ''' </summary>
    Public Class DOVEMASKTable
        Inherits ObroFen.Data.Specialized.ModelTable
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)
        Public ReadOnly VALUEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
        ''' <summary>
        ''' Parent-less form for Clone: columns and InitClass only.
        ''' </summary>
        Protected Sub New()
            MyBase.New("DOVEMASK")

            PKEYColumn = New ModelColumn(Of String)("PKEY")
            PKEYColumn.IsPKey = True
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            IDXColumn = New ModelColumn(Of Integer)("IDX")
            VALUEColumn = New ModelColumn(Of String)("VALUE")
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
            AddColumns()
            InitClass()
        End Sub
        ''' <summary>
        ''' Registered under "DOVEMASK", the key used by the K566_DOVEMASK relation and by
        ''' CreateColumns.
        ''' </summary>
        Public Sub New(ByVal parentTable As K566View.K566Table)
            MyBase.New("DOVEMASK", parentTable)

            'Columns erzeugen.
            PKEYColumn = New ModelColumn(Of String)("PKEY")
            PKEYColumn.IsPKey = True
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            IDXColumn = New ModelColumn(Of Integer)("IDX")
            VALUEColumn = New ModelColumn(Of String)("VALUE")
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
            AddColumns()
            InitClass()
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New DOVEMASKTable())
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
        ''' The initial key is RowIdentifier; DOVEMASK_Row replaces it with a GUID.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New DOVEMASKTable.DOVEMASKRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(DOVEMASKTable.DOVEMASKRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind() As Global.PatConstants.enumTableKind
            Get
                Return Global.PatConstants.enumTableKind.EntityTable
            End Get
        End Property

        ''' <summary>
        ''' Typed DOVEMASK row. Its properties require _container to be a DOVEMASKTable.
        ''' </summary>
        Public Class DOVEMASKRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As DOVEMASKTable)
                MyBase.New(table)
            End Sub


            Public Property PKEY() As String
                Get
                    Return Me.Get(DirectCast(_container, DOVEMASKTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, DOVEMASKTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY() As String
                Get
                    Return Me.Get(DirectCast(_container, DOVEMASKTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, DOVEMASKTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX() As Integer
                Get
                    Return Me.Get(DirectCast(_container, DOVEMASKTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(DirectCast(_container, DOVEMASKTable).IDXColumn, value)
                End Set
            End Property

            Public Property VALUE() As String
                Get
                    Return Me.Get(DirectCast(_container, DOVEMASKTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, DOVEMASKTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC() As String
                Get
                    Return Me.Get(DirectCast(_container, DOVEMASKTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, DOVEMASKTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE() As String
                Get
                    Return Me.Get(DirectCast(_container, DOVEMASKTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, DOVEMASKTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(DirectCast(_container, DOVEMASKTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, DOVEMASKTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property VALUEDB() As String
                Get
                    Return Me.Get(DirectCast(_container, DOVEMASKTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, DOVEMASKTable).VALUEDBColumn, value)
                End Set
            End Property


        End Class

    End Class

    ''' <summary>
    ''' STATUS child table, laid out like AREATable. The K566Row STATUS members read its first row
    ''' whose REFPKEY matches.
    ''' </summary>
    Public Class STATUSTable
        Inherits ObroFen.Data.Specialized.ModelTable
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)
        Public ReadOnly VALUEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
        ''' <summary>
        ''' Parent-less form for Clone: columns and InitClass only.
        ''' </summary>
        Protected Sub New()
            MyBase.New("STATUS")

            PKEYColumn = New ModelColumn(Of String)("PKEY")
            PKEYColumn.IsPKey = True
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            IDXColumn = New ModelColumn(Of Integer)("IDX")
            VALUEColumn = New ModelColumn(Of String)("VALUE")
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
            AddColumns()
            InitClass()
        End Sub
        ''' <summary>
        ''' Registered under "STATUS", which CreateColumns casts to STATUSTable.
        ''' </summary>
        Public Sub New(ByVal parentTable As K566View.K566Table)
            MyBase.New("STATUS", parentTable)

            'Columns erzeugen.
            PKEYColumn = New ModelColumn(Of String)("PKEY")
            PKEYColumn.IsPKey = True
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            IDXColumn = New ModelColumn(Of Integer)("IDX")
            VALUEColumn = New ModelColumn(Of String)("VALUE")
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
            AddColumns()
            InitClass()
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New STATUSTable())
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
        ''' The initial key is RowIdentifier; STATUS_Row replaces it with a GUID.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New STATUSTable.STATUSRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(STATUSTable.STATUSRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind() As Global.PatConstants.enumTableKind
            Get
                Return Global.PatConstants.enumTableKind.EntityTable
            End Get
        End Property

        ''' <summary>
        ''' Typed STATUS row. Its properties require _container to be a STATUSTable.
        ''' </summary>
        Public Class STATUSRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As STATUSTable)
                MyBase.New(table)
            End Sub


            Public Property PKEY() As String
                Get
                    Return Me.Get(DirectCast(_container, STATUSTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, STATUSTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY() As String
                Get
                    Return Me.Get(DirectCast(_container, STATUSTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, STATUSTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX() As Integer
                Get
                    Return Me.Get(DirectCast(_container, STATUSTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(DirectCast(_container, STATUSTable).IDXColumn, value)
                End Set
            End Property

            Public Property VALUE() As String
                Get
                    Return Me.Get(DirectCast(_container, STATUSTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, STATUSTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC() As String
                Get
                    Return Me.Get(DirectCast(_container, STATUSTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, STATUSTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE() As String
                Get
                    Return Me.Get(DirectCast(_container, STATUSTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, STATUSTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(DirectCast(_container, STATUSTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, STATUSTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property VALUEDB() As String
                Get
                    Return Me.Get(DirectCast(_container, STATUSTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, STATUSTable).VALUEDBColumn, value)
                End Set
            End Property


        End Class

    End Class

    ''' <summary>
    ''' WOFLID child table, laid out like AREATable. It is the last of the five tables whose columns
    ''' K566View projects.
    ''' </summary>
    Public Class WOFLIDTable
        Inherits ObroFen.Data.Specialized.ModelTable
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)
        Public ReadOnly VALUEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
        ''' <summary>
        ''' Parent-less form for Clone: columns and InitClass only.
        ''' </summary>
        Protected Sub New()
            MyBase.New("WOFLID")

            PKEYColumn = New ModelColumn(Of String)("PKEY")
            PKEYColumn.IsPKey = True
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            IDXColumn = New ModelColumn(Of Integer)("IDX")
            VALUEColumn = New ModelColumn(Of String)("VALUE")
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
            AddColumns()
            InitClass()
        End Sub
        ''' <summary>
        ''' Registered under "WOFLID", the key shared by the K566_WOFLID relation,
        ''' GetSafeChildTableProperties and CreateColumns.
        ''' </summary>
        Public Sub New(ByVal parentTable As K566View.K566Table)
            MyBase.New("WOFLID", parentTable)

            'Columns erzeugen.
            PKEYColumn = New ModelColumn(Of String)("PKEY")
            PKEYColumn.IsPKey = True
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            IDXColumn = New ModelColumn(Of Integer)("IDX")
            VALUEColumn = New ModelColumn(Of String)("VALUE")
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
            AddColumns()
            InitClass()
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New WOFLIDTable())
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
        ''' The initial key is RowIdentifier; WOFLID_Row replaces it with a GUID.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New WOFLIDTable.WOFLIDRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(WOFLIDTable.WOFLIDRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind() As Global.PatConstants.enumTableKind
            Get
                Return Global.PatConstants.enumTableKind.EntityTable
            End Get
        End Property

        ''' <summary>
        ''' Typed WOFLID row. Its properties require _container to be a WOFLIDTable.
        ''' </summary>
        Public Class WOFLIDRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As WOFLIDTable)
                MyBase.New(table)
            End Sub


            Public Property PKEY() As String
                Get
                    Return Me.Get(DirectCast(_container, WOFLIDTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, WOFLIDTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY() As String
                Get
                    Return Me.Get(DirectCast(_container, WOFLIDTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, WOFLIDTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX() As Integer
                Get
                    Return Me.Get(DirectCast(_container, WOFLIDTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(DirectCast(_container, WOFLIDTable).IDXColumn, value)
                End Set
            End Property

            Public Property VALUE() As String
                Get
                    Return Me.Get(DirectCast(_container, WOFLIDTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, WOFLIDTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC() As String
                Get
                    Return Me.Get(DirectCast(_container, WOFLIDTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, WOFLIDTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE() As String
                Get
                    Return Me.Get(DirectCast(_container, WOFLIDTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, WOFLIDTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(DirectCast(_container, WOFLIDTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, WOFLIDTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property VALUEDB() As String
                Get
                    Return Me.Get(DirectCast(_container, WOFLIDTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, WOFLIDTable).VALUEDBColumn, value)
                End Set
            End Property


        End Class

    End Class

    ''' <summary>
    ''' Unlike the five tables above, this one has an ID column family beside the VALUE family.
    ''' K566View projects none of its columns, and K566Row's LastModifiedBy uses only VALUEDB and
    ''' VALUE.
    ''' </summary>
    Public Class USERDATAENIDBERTable
        Inherits ObroFen.Data.Specialized.ModelTable
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)
        ''' <summary>
        ''' The ID family (ID, IDFIC, IDQMODE, IDINFOCONDPARAM, IDDB) mirrors the VALUE family
        ''' column by column.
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
        ''' <summary>
        ''' Parent-less form for Clone: all thirteen columns and InitClass, with no parent.
        ''' </summary>
        Protected Sub New()
            MyBase.New("USERDATAENIDBER")

            PKEYColumn = New ModelColumn(Of String)("PKEY")
            PKEYColumn.IsPKey = True
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            IDXColumn = New ModelColumn(Of Integer)("IDX")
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
        ''' Created by K566Table.CreateChildTables and related through K566_USERDATAENIDBER.
        ''' </summary>
        Public Sub New(ByVal parentTable As K566View.K566Table)
            MyBase.New("USERDATAENIDBER", parentTable)

            'Columns erzeugen.
            PKEYColumn = New ModelColumn(Of String)("PKEY")
            PKEYColumn.IsPKey = True
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            IDXColumn = New ModelColumn(Of Integer)("IDX")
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

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New USERDATAENIDBERTable())
        End Function

        ''' <summary>
        ''' Adds thirteen columns: the keys, IDX, the five ID columns, then the five VALUE columns.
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
        ''' The initial key is RowIdentifier; USERDATAENIDBER_Row replaces it with a GUID.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New USERDATAENIDBERTable.USERDATAENIDBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(USERDATAENIDBERTable.USERDATAENIDBERRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind() As Global.PatConstants.enumTableKind
            Get
                Return Global.PatConstants.enumTableKind.EntityTable
            End Get
        End Property

        ''' <summary>
        ''' Typed row. Its properties require _container to be a USERDATAENIDBERTable.
        ''' </summary>
        Public Class USERDATAENIDBERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As USERDATAENIDBERTable)
                MyBase.New(table)
            End Sub


            Public Property PKEY() As String
                Get
                    Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, USERDATAENIDBERTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY() As String
                Get
                    Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX() As Integer
                Get
                    Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(DirectCast(_container, USERDATAENIDBERTable).IDXColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' No member of K566Row reads or writes ID; it is reached only through this row type.
            ''' </summary>
            Public Property ID() As String
                Get
                    Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).IDColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, USERDATAENIDBERTable).IDColumn, value)
                End Set
            End Property

            Public Property IDFIC() As String
                Get
                    Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).IDFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, USERDATAENIDBERTable).IDFICColumn, value)
                End Set
            End Property

            Public Property IDQMODE() As String
                Get
                    Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
                End Set
            End Property

            Public Property IDINFOCONDPARAM() As String
                Get
                    Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property IDDB() As String
                Get
                    Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).IDDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, USERDATAENIDBERTable).IDDBColumn, value)
                End Set
            End Property

            Public Property VALUE() As String
                Get
                    Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, USERDATAENIDBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC() As String
                Get
                    Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE() As String
                Get
                    Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property VALUEDB() As String
                Get
                    Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
                End Set
            End Property


        End Class

    End Class

    ''' <summary>
    ''' Same thirteen-column layout as USERDATAENIDBERTable, serving K566Row's Author members
    ''' instead of LastModifiedBy.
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
        ''' Parent-less form for Clone: columns and InitClass only.
        ''' </summary>
        Protected Sub New()
            MyBase.New("USERDATZUIDBER")

            PKEYColumn = New ModelColumn(Of String)("PKEY")
            PKEYColumn.IsPKey = True
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            IDXColumn = New ModelColumn(Of Integer)("IDX")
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
        ''' Registered under "USERDATZUIDBER", the key used by the K566_USERDATZUIDBER relation and
        ''' by USERDATZUIDBER_Row.
        ''' </summary>
        Public Sub New(ByVal parentTable As K566View.K566Table)
            MyBase.New("USERDATZUIDBER", parentTable)

            'Columns erzeugen.
            PKEYColumn = New ModelColumn(Of String)("PKEY")
            PKEYColumn.IsPKey = True
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            IDXColumn = New ModelColumn(Of Integer)("IDX")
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

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New USERDATZUIDBERTable())
        End Function

        ''' <summary>
        ''' Same thirteen-column order as USERDATAENIDBERTable.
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
        ''' The initial key is RowIdentifier; USERDATZUIDBER_Row replaces it with a GUID.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier

            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New USERDATZUIDBERTable.USERDATZUIDBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(USERDATZUIDBERTable.USERDATZUIDBERRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind() As Global.PatConstants.enumTableKind
            Get
                Return Global.PatConstants.enumTableKind.EntityTable
            End Get
        End Property

        ''' <summary>
        ''' Typed row. Its properties require _container to be a USERDATZUIDBERTable.
        ''' </summary>
        Public Class USERDATZUIDBERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As USERDATZUIDBERTable)
                MyBase.New(table)
            End Sub


            Public Property PKEY() As String
                Get
                    Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, USERDATZUIDBERTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY() As String
                Get
                    Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX() As Integer
                Get
                    Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(DirectCast(_container, USERDATZUIDBERTable).IDXColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' ID is not used by Author or Author_DESC, which touch only VALUEDB and VALUE.
            ''' </summary>
            Public Property ID() As String
                Get
                    Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).IDColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, USERDATZUIDBERTable).IDColumn, value)
                End Set
            End Property

            Public Property IDFIC() As String
                Get
                    Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).IDFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, USERDATZUIDBERTable).IDFICColumn, value)
                End Set
            End Property

            Public Property IDQMODE() As String
                Get
                    Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
                End Set
            End Property

            Public Property IDINFOCONDPARAM() As String
                Get
                    Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property IDDB() As String
                Get
                    Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).IDDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, USERDATZUIDBERTable).IDDBColumn, value)
                End Set
            End Property

            Public Property VALUE() As String
                Get
                    Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, USERDATZUIDBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC() As String
                Get
                    Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE() As String
                Get
                    Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property VALUEDB() As String
                Get
                    Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class

#End Region

#Region " RowView "

    Partial Public Class K566RowView
        Inherits ObroFen.Data.ModelRowView

        ''' <summary>
        ''' Row view properties work through the K566View column fields cast from _container, so a
        ''' row view must belong to a K566View. DisplayName from System.ComponentModel supplies the
        ''' caption shown by grids and property editors.
        ''' </summary>
        <DisplayName("BEZEICHNUNG")>
        Public Property K566_BEZEICHNUNG() As String
            Get
                Return Me.Get(DirectCast(_container, K566View).K566_BEZEICHNUNGColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(_container, K566View).K566_BEZEICHNUNGColumn, value)
            End Set
        End Property


        <DisplayName("DATEFORMAT")>
        Public Property K566_DATEFORMAT() As String
            Get
                Return Me.Get(DirectCast(_container, K566View).K566_DATEFORMATColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(_container, K566View).K566_DATEFORMATColumn, value)
            End Set
        End Property


        ''' <summary>
        ''' The date columns are typed Date here as in the view and table, so binding sees a Date,
        ''' not a string.
        ''' </summary>
        <DisplayName("DATUMÄN1")>
        Public Property K566_DATUMÄN1() As Date
            Get
                Return Me.Get(DirectCast(_container, K566View).K566_DATUMÄN1Column)
            End Get
            Set(ByVal value As Date)
                Me.Set(DirectCast(_container, K566View).K566_DATUMÄN1Column, value)
            End Set
        End Property


        <DisplayName("DATUMÄN2")>
        Public Property K566_DATUMÄN2() As Date
            Get
                Return Me.Get(DirectCast(_container, K566View).K566_DATUMÄN2Column)
            End Get
            Set(ByVal value As Date)
                Me.Set(DirectCast(_container, K566View).K566_DATUMÄN2Column, value)
            End Set
        End Property


        <DisplayName("DATUMÄN3")>
        Public Property K566_DATUMÄN3() As Date
            Get
                Return Me.Get(DirectCast(_container, K566View).K566_DATUMÄN3Column)
            End Get
            Set(ByVal value As Date)
                Me.Set(DirectCast(_container, K566View).K566_DATUMÄN3Column, value)
            End Set
        End Property


        <DisplayName("DATUMZU")>
        Public Property K566_DATUMZU() As Date
            Get
                Return Me.Get(DirectCast(_container, K566View).K566_DATUMZUColumn)
            End Get
            Set(ByVal value As Date)
                Me.Set(DirectCast(_container, K566View).K566_DATUMZUColumn, value)
            End Set
        End Property


        <DisplayName("DOVEBEZEICHNUNG")>
        Public Property K566_DOVEBEZEICHNUNG() As String
            Get
                Return Me.Get(DirectCast(_container, K566View).K566_DOVEBEZEICHNUNGColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(_container, K566View).K566_DOVEBEZEICHNUNGColumn, value)
            End Set
        End Property


        <DisplayName("DOVEID")>
        Public Property K566_DOVEID() As String
            Get
                Return Me.Get(DirectCast(_container, K566View).K566_DOVEIDColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(_container, K566View).K566_DOVEIDColumn, value)
            End Set
        End Property


        <DisplayName("FORMID")>
        Public Property K566_FORMID() As String
            Get
                Return Me.Get(DirectCast(_container, K566View).K566_FORMIDColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(_container, K566View).K566_FORMIDColumn, value)
            End Set
        End Property


        <DisplayName("LAYOUTNAME")>
        Public Property K566_LAYOUTNAME() As String
            Get
                Return Me.Get(DirectCast(_container, K566View).K566_LAYOUTNAMEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(_container, K566View).K566_LAYOUTNAMEColumn, value)
            End Set
        End Property


        ''' <summary>
        ''' Reads and writes the key through the view column K566_PKEY; the child lookups in K566Row
        ''' match REFPKEY against this same key value.
        ''' </summary>
        <DisplayName("PKEY")>
        Public Property K566_PKEY() As String
            Get
                Return Me.Get(DirectCast(_container, K566View).K566_PKEYColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(_container, K566View).K566_PKEYColumn, value)
            End Set
        End Property


        <DisplayName("RANK")>
        Public Property K566_RANK() As String
            Get
                Return Me.Get(DirectCast(_container, K566View).K566_RANKColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(_container, K566View).K566_RANKColumn, value)
            End Set
        End Property


        <DisplayName("REGEX")>
        Public Property K566_REGEX() As String
            Get
                Return Me.Get(DirectCast(_container, K566View).K566_REGEXColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(_container, K566View).K566_REGEXColumn, value)
            End Set
        End Property


        <DisplayName("REGEXFILENAME")>
        Public Property K566_REGEXFILENAME() As String
            Get
                Return Me.Get(DirectCast(_container, K566View).K566_REGEXFILENAMEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(_container, K566View).K566_REGEXFILENAMEColumn, value)
            End Set
        End Property


        <DisplayName("USERÄN1")>
        Public Property K566_USERÄN1() As String
            Get
                Return Me.Get(DirectCast(_container, K566View).K566_USERÄN1Column)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(_container, K566View).K566_USERÄN1Column, value)
            End Set
        End Property


        <DisplayName("USERÄN2")>
        Public Property K566_USERÄN2() As String
            Get
                Return Me.Get(DirectCast(_container, K566View).K566_USERÄN2Column)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(_container, K566View).K566_USERÄN2Column, value)
            End Set
        End Property


        <DisplayName("USERÄN3")>
        Public Property K566_USERÄN3() As String
            Get
                Return Me.Get(DirectCast(_container, K566View).K566_USERÄN3Column)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(_container, K566View).K566_USERÄN3Column, value)
            End Set
        End Property


        <DisplayName("USERZU")>
        Public Property K566_USERZU() As String
            Get
                Return Me.Get(DirectCast(_container, K566View).K566_USERZUColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(_container, K566View).K566_USERZUColumn, value)
            End Set
        End Property


        <DisplayName("WOFLABS")>
        Public Property K566_WOFLABS() As String
            Get
                Return Me.Get(DirectCast(_container, K566View).K566_WOFLABSColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(_container, K566View).K566_WOFLABSColumn, value)
            End Set
        End Property


#Region " Joined Columns "

        ''' <summary>
        ''' Joined VALUE is captioned AREA_DESC and VALUEDB below is captioned AREA, matching
        ''' K566Row, where AREA_DESC returns VALUE and AREA returns VALUEDB.
        ''' </summary>
        <DisplayName("AREA_DESC")>
        Public Property AREA_VALUE() As String
            Get
                Return Me.Get(DirectCast(_container, K566View).AREA_VALUEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(_container, K566View).AREA_VALUEColumn, value)
            End Set
        End Property

        <DisplayName("AREA")>
        Public Property AREA_VALUEDB() As String
            Get
                Return Me.Get(DirectCast(_container, K566View).AREA_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                ' Writing here changes only the joined VALUEDB column. Unlike K566Row.AREA, it
                ' does not compare first and does not copy the value into AREA_VALUE.
                Me.Set(DirectCast(_container, K566View).AREA_VALUEDBColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' The FIC, INFOCONDPARAM and QMODE columns keep their own names as captions, with only the
        ''' table prefix added.
        ''' </summary>
        <DisplayName("AREA_VALUEFIC")>
        Public Property AREA_VALUEFIC() As String
            Get
                Return Me.Get(DirectCast(_container, K566View).AREA_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(_container, K566View).AREA_VALUEFICColumn, value)
            End Set
        End Property

        <DisplayName("AREA_VALUEINFOCONDPARAM")>
        Public Property AREA_VALUEINFOCONDPARAM() As String
            Get
                Return Me.Get(DirectCast(_container, K566View).AREA_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(_container, K566View).AREA_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        <DisplayName("AREA_VALUEQMODE")>
        Public Property AREA_VALUEQMODE() As String
            Get
                Return Me.Get(DirectCast(_container, K566View).AREA_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(_container, K566View).AREA_VALUEQMODEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' CATEGORY follows AREA's caption scheme: VALUE is shown as CATEGORY_DESC and VALUEDB as
        ''' CATEGORY.
        ''' </summary>
        <DisplayName("CATEGORY_DESC")>
        Public Property CATEGORY_VALUE() As String
            Get
                Return Me.Get(DirectCast(_container, K566View).CATEGORY_VALUEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(_container, K566View).CATEGORY_VALUEColumn, value)
            End Set
        End Property

        <DisplayName("CATEGORY")>
        Public Property CATEGORY_VALUEDB() As String
            Get
                Return Me.Get(DirectCast(_container, K566View).CATEGORY_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                ' Like AREA_VALUEDB, this writes only VALUEDB; CATEGORY_VALUE keeps its old
                ' content.
                Me.Set(DirectCast(_container, K566View).CATEGORY_VALUEDBColumn, value)
            End Set
        End Property

        <DisplayName("CATEGORY_VALUEFIC")>
        Public Property CATEGORY_VALUEFIC() As String
            Get
                Return Me.Get(DirectCast(_container, K566View).CATEGORY_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(_container, K566View).CATEGORY_VALUEFICColumn, value)
            End Set
        End Property

        <DisplayName("CATEGORY_VALUEINFOCONDPARAM")>
        Public Property CATEGORY_VALUEINFOCONDPARAM() As String
            Get
                Return Me.Get(DirectCast(_container, K566View).CATEGORY_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(_container, K566View).CATEGORY_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        <DisplayName("CATEGORY_VALUEQMODE")>
        Public Property CATEGORY_VALUEQMODE() As String
            Get
                Return Me.Get(DirectCast(_container, K566View).CATEGORY_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(_container, K566View).CATEGORY_VALUEQMODEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' DOVEMASK uses the same caption pairing: VALUE as DOVEMASK_DESC and VALUEDB as DOVEMASK.
        ''' </summary>
        <DisplayName("DOVEMASK_DESC")>
        Public Property DOVEMASK_VALUE() As String
            Get
                Return Me.Get(DirectCast(_container, K566View).DOVEMASK_VALUEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(_container, K566View).DOVEMASK_VALUEColumn, value)
            End Set
        End Property

        <DisplayName("DOVEMASK")>
        Public Property DOVEMASK_VALUEDB() As String
            Get
                Return Me.Get(DirectCast(_container, K566View).DOVEMASK_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(_container, K566View).DOVEMASK_VALUEDBColumn, value)
            End Set
        End Property

        <DisplayName("DOVEMASK_VALUEFIC")>
        Public Property DOVEMASK_VALUEFIC() As String
            Get
                Return Me.Get(DirectCast(_container, K566View).DOVEMASK_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(_container, K566View).DOVEMASK_VALUEFICColumn, value)
            End Set
        End Property

        <DisplayName("DOVEMASK_VALUEINFOCONDPARAM")>
        Public Property DOVEMASK_VALUEINFOCONDPARAM() As String
            Get
                Return Me.Get(DirectCast(_container, K566View).DOVEMASK_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(_container, K566View).DOVEMASK_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        <DisplayName("DOVEMASK_VALUEQMODE")>
        Public Property DOVEMASK_VALUEQMODE() As String
            Get
                Return Me.Get(DirectCast(_container, K566View).DOVEMASK_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(_container, K566View).DOVEMASK_VALUEQMODEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' STATUS uses the same caption pairing: VALUE as STATUS_DESC and VALUEDB as STATUS.
        ''' </summary>
        <DisplayName("STATUS_DESC")>
        Public Property STATUS_VALUE() As String
            Get
                Return Me.Get(DirectCast(_container, K566View).STATUS_VALUEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(_container, K566View).STATUS_VALUEColumn, value)
            End Set
        End Property

        <DisplayName("STATUS")>
        Public Property STATUS_VALUEDB() As String
            Get
                Return Me.Get(DirectCast(_container, K566View).STATUS_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(_container, K566View).STATUS_VALUEDBColumn, value)
            End Set
        End Property

        <DisplayName("STATUS_VALUEFIC")>
        Public Property STATUS_VALUEFIC() As String
            Get
                Return Me.Get(DirectCast(_container, K566View).STATUS_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(_container, K566View).STATUS_VALUEFICColumn, value)
            End Set
        End Property

        <DisplayName("STATUS_VALUEINFOCONDPARAM")>
        Public Property STATUS_VALUEINFOCONDPARAM() As String
            Get
                Return Me.Get(DirectCast(_container, K566View).STATUS_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(_container, K566View).STATUS_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        <DisplayName("STATUS_VALUEQMODE")>
        Public Property STATUS_VALUEQMODE() As String
            Get
                Return Me.Get(DirectCast(_container, K566View).STATUS_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(_container, K566View).STATUS_VALUEQMODEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' WOFLID uses the same caption pairing: VALUE as WOFLID_DESC and VALUEDB as WOFLID.
        ''' </summary>
        <DisplayName("WOFLID_DESC")>
        Public Property WOFLID_VALUE() As String
            Get
                Return Me.Get(DirectCast(_container, K566View).WOFLID_VALUEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(_container, K566View).WOFLID_VALUEColumn, value)
            End Set
        End Property

        <DisplayName("WOFLID")>
        Public Property WOFLID_VALUEDB() As String
            Get
                Return Me.Get(DirectCast(_container, K566View).WOFLID_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(_container, K566View).WOFLID_VALUEDBColumn, value)
            End Set
        End Property

        <DisplayName("WOFLID_VALUEFIC")>
        Public Property WOFLID_VALUEFIC() As String
            Get
                Return Me.Get(DirectCast(_container, K566View).WOFLID_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(_container, K566View).WOFLID_VALUEFICColumn, value)
            End Set
        End Property

        <DisplayName("WOFLID_VALUEINFOCONDPARAM")>
        Public Property WOFLID_VALUEINFOCONDPARAM() As String
            Get
                Return Me.Get(DirectCast(_container, K566View).WOFLID_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(_container, K566View).WOFLID_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Last joined property. The row view exposes 44 properties in all, one for each column
        ''' that CreateColumns adds.
        ''' </summary>
        <DisplayName("WOFLID_VALUEQMODE")>
        Public Property WOFLID_VALUEQMODE() As String
            Get
                Return Me.Get(DirectCast(_container, K566View).WOFLID_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(_container, K566View).WOFLID_VALUEQMODEColumn, value)
            End Set
        End Property

#End Region ' Joined Columns

    End Class

#End Region ' RowView

End Class

End Namespace
