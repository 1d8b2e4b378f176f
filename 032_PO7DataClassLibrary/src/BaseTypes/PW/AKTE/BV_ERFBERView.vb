' Builds a typed, flattened view over a small in-memory table hierarchy. The root is
' BV_ERFBERTable, keyed by PKEY. It has seven child tables (ERFBER, ERFVIELZW1BER, ERFVIELZW2BER,
' ANTFAK1BER, ANTFAK2BER, ANTFAK3BER, ERFBETEILBER), each linked back by REFPKEY. The root table
' creates the children and the PKEY-to-REFPKEY relations; its row class reads and writes each
' child's VALUEDB and VALUE, creating the child row on first access. BV_ERFBERView turns the five
' string columns of every child into 35 view columns named TABLE_COLUMN, which BV_ERFBERRowView
' reads and writes through typed properties. CreateView on the root table picks a view constructor
' from the runtime type of the parent row.
Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Common.CommonFunctions

Namespace BaseTypes.PW.AKTE

  Partial Public Class BV_ERFBERView
    Inherits ObroFen.Data.Specialized.ModelView

    'These variables are totally unnecessary since they are just an in-memory
    'pointer to reduce typing and trips into the hash table
    Protected _ERFBER_VALUEColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' Each child table adds five view columns in the same fixed order: VALUE, VALUEFIC,
    ''' VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB. Seven tables times five gives the 35 fields
    ''' declared here. They are assigned only inside CreateColumns and hold Nothing until it has
    ''' run.
    ''' </summary>
    Protected _ERFBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _ERFBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _ERFBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _ERFBER_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' ERFVIELZW1BER group. Adding a new child table to the view takes five such fields, five lines
    ''' in CreateColumns, five read-only properties and five row-view properties, all kept in the
    ''' same order.
    ''' </summary>
    Protected _ERFVIELZW1BER_VALUEColumn As ModelColumn(Of String, String)
    Protected _ERFVIELZW1BER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _ERFVIELZW1BER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _ERFVIELZW1BER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _ERFVIELZW1BER_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' Fields for the ERFVIELZW2BER columns, filled from erfvielzw2berTbl in CreateColumns.
    ''' </summary>
    Protected _ERFVIELZW2BER_VALUEColumn As ModelColumn(Of String, String)
    Protected _ERFVIELZW2BER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _ERFVIELZW2BER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _ERFVIELZW2BER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _ERFVIELZW2BER_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' Fields for the ANTFAK1BER columns, filled from antfak1berTbl.
    ''' </summary>
    Protected _ANTFAK1BER_VALUEColumn As ModelColumn(Of String, String)
    Protected _ANTFAK1BER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _ANTFAK1BER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _ANTFAK1BER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _ANTFAK1BER_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' Fields for the ANTFAK2BER columns, filled from antfak2berTbl.
    ''' </summary>
    Protected _ANTFAK2BER_VALUEColumn As ModelColumn(Of String, String)
    Protected _ANTFAK2BER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _ANTFAK2BER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _ANTFAK2BER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _ANTFAK2BER_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' Fields for the ANTFAK3BER columns, filled from antfak3berTbl.
    ''' </summary>
    Protected _ANTFAK3BER_VALUEColumn As ModelColumn(Of String, String)
    Protected _ANTFAK3BER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _ANTFAK3BER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _ANTFAK3BER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _ANTFAK3BER_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' Fields for the ERFBETEILBER columns; these are the last five columns added to the view.
    ''' </summary>
    Protected _ERFBETEILBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _ERFBETEILBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _ERFBETEILBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _ERFBETEILBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _ERFBETEILBER_VALUEDBColumn As ModelColumn(Of String, String)


    ''' <summary>
    ''' Root-view constructor, binding the view directly to a BV_ERFBERTable with no parent row;
    ''' CreateView uses it when parentRow is Nothing. Every constructor of this class passes the
    ''' same view name "P5AKTE_BV_ERFBER", so the name does not tell which path built the view.
    ''' </summary>
    Public Sub New(ByVal mt As BV_ERFBERTable)
      MyBase.New("P5AKTE_BV_ERFBER", mt)
    End Sub

    'called from parent row view object
    Public Sub New(ByVal parentRow As P5AKTEView.P5AKTERowView, ByVal relation As ObroFen.Data.ModelRelation)
      ' The parent row and relation go to ModelView unchanged; CreateView reaches this overload
      ' when the parent row is a P5AKTERowView.
      MyBase.New("P5AKTE_BV_ERFBER", parentRow, relation)
    End Sub

    'called from parent table object
    Public Sub New(ByVal parentRow As P5AKTEView.P5AKTETable.P5AKTERow, ByVal relation As ObroFen.Data.ModelRelation)
      ' CreateView reaches this overload for a plain P5AKTERow from the P5AKTE table rather than a
      ' row view, telling the two apart by runtime type.
      MyBase.New("P5AKTE_BV_ERFBER", parentRow, relation)
    End Sub

    'called from parent row view object (non-root table)
    Public Sub New(ByVal parentRow As BV_ERFBERView.BV_ERFBERRowView, ByVal relation As ObroFen.Data.ModelRelation)
      ' Self-nested overload: the parent is a BV_ERFBERRowView, which CreateView matches in its
      ' third type test.
      MyBase.New("P5AKTE_BV_ERFBER", parentRow, relation)
    End Sub

    'called from parent table object (non-root table)
    Public Sub New(ByVal parentRow As BV_ERFBERView.BV_ERFBERTable.BV_ERFBERRow, ByVal relation As ObroFen.Data.ModelRelation)
      ' Matches the last specific branch of CreateView, where the parent is a raw BV_ERFBERRow of
      ' the root table rather than a row view over it.
      MyBase.New("P5AKTE_BV_ERFBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Builds the flat column list of the view. Each view column takes an underlying child column
    ''' as its source and gets a name made of the child table name, an underscore and the source
    ''' column name. For example, table ERFBER and column VALUEFIC give ERFBER_VALUEFIC. The string
    ''' names are separate from the field names: the row-view properties go through the fields, so
    ''' renaming a string here changes only the name under which the column is looked up.
    ''' </summary>
    Protected Overrides Sub CreateColumns()


      'Create a variable for each table in this view, so that we can get a pointer to the original table's column and create
      'a view column.
      Dim erferTbl As BV_ERFBERView.ERFBERTable = Me.GetModelTables.Item("ERFBER")
      ' The lookups use the names the child constructors pass to their base ("ERFBER",
      ' "ERFVIELZW1BER" and so on), so a renamed child table must be renamed here too. Each
      ' assignment converts the result to the typed child class, so a table of another class under
      ' that name fails with a cast error at this point.
      Dim erfvielzw1berTbl As BV_ERFBERView.ERFVIELZW1BERTable = Me.GetModelTables.Item("ERFVIELZW1BER")
      Dim erfvielzw2berTbl As BV_ERFBERView.ERFVIELZW2BERTable = Me.GetModelTables.Item("ERFVIELZW2BER")
      Dim antfak1berTbl As BV_ERFBERView.ANTFAK1BERTable = Me.GetModelTables.Item("ANTFAK1BER")
      Dim antfak2berTbl As BV_ERFBERView.ANTFAK2BERTable = Me.GetModelTables.Item("ANTFAK2BER")
      Dim antfak3berTbl As BV_ERFBERView.ANTFAK3BERTable = Me.GetModelTables.Item("ANTFAK3BER")
      Dim erfbeteilberTbl As BV_ERFBERView.ERFBETEILBERTable = Me.GetModelTables.Item("ERFBETEILBER")


      ' First of seven blocks of five. Each block wraps VALUE, VALUEFIC, VALUEQMODE,
      ' VALUEINFOCONDPARAM and VALUEDB of one child table and appends them to Columns. The field
      ' is assigned before Columns.Add, so the public property and the Columns collection hold the
      ' same instance.
      _ERFBER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ERFBER_VALUE", erferTbl.VALUEColumn)
      Columns.Add(_ERFBER_VALUEColumn)
      _ERFBER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ERFBER_VALUEFIC", erferTbl.VALUEFICColumn)
      Columns.Add(_ERFBER_VALUEFICColumn)
      _ERFBER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ERFBER_VALUEQMODE", erferTbl.VALUEQMODEColumn)
      Columns.Add(_ERFBER_VALUEQMODEColumn)
      _ERFBER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ERFBER_VALUEINFOCONDPARAM", erferTbl.VALUEINFOCONDPARAMColumn)
      Columns.Add(_ERFBER_VALUEINFOCONDPARAMColumn)
      _ERFBER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ERFBER_VALUEDB", erferTbl.VALUEDBColumn)
      Columns.Add(_ERFBER_VALUEDBColumn)
      ' ERFVIELZW1BER block: the same five source columns, taken from erfvielzw1berTbl, with the
      ' prefix ERFVIELZW1BER_.
      _ERFVIELZW1BER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ERFVIELZW1BER_VALUE", erfvielzw1berTbl.VALUEColumn)
      Columns.Add(_ERFVIELZW1BER_VALUEColumn)
      _ERFVIELZW1BER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ERFVIELZW1BER_VALUEFIC", erfvielzw1berTbl.VALUEFICColumn)
      Columns.Add(_ERFVIELZW1BER_VALUEFICColumn)
      _ERFVIELZW1BER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ERFVIELZW1BER_VALUEQMODE", erfvielzw1berTbl.VALUEQMODEColumn)
      Columns.Add(_ERFVIELZW1BER_VALUEQMODEColumn)
      _ERFVIELZW1BER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ERFVIELZW1BER_VALUEINFOCONDPARAM", erfvielzw1berTbl.VALUEINFOCONDPARAMColumn)
      Columns.Add(_ERFVIELZW1BER_VALUEINFOCONDPARAMColumn)
      _ERFVIELZW1BER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ERFVIELZW1BER_VALUEDB", erfvielzw1berTbl.VALUEDBColumn)
      Columns.Add(_ERFVIELZW1BER_VALUEDBColumn)
      ' ERFVIELZW2BER block: the same layout, with source columns from erfvielzw2berTbl.
      _ERFVIELZW2BER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ERFVIELZW2BER_VALUE", erfvielzw2berTbl.VALUEColumn)
      Columns.Add(_ERFVIELZW2BER_VALUEColumn)
      _ERFVIELZW2BER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ERFVIELZW2BER_VALUEFIC", erfvielzw2berTbl.VALUEFICColumn)
      Columns.Add(_ERFVIELZW2BER_VALUEFICColumn)
      _ERFVIELZW2BER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ERFVIELZW2BER_VALUEQMODE", erfvielzw2berTbl.VALUEQMODEColumn)
      Columns.Add(_ERFVIELZW2BER_VALUEQMODEColumn)
      _ERFVIELZW2BER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ERFVIELZW2BER_VALUEINFOCONDPARAM", erfvielzw2berTbl.VALUEINFOCONDPARAMColumn)
      Columns.Add(_ERFVIELZW2BER_VALUEINFOCONDPARAMColumn)
      _ERFVIELZW2BER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ERFVIELZW2BER_VALUEDB", erfvielzw2berTbl.VALUEDBColumn)
      Columns.Add(_ERFVIELZW2BER_VALUEDBColumn)
      ' ANTFAK1BER block: the same five columns from antfak1berTbl, prefixed ANTFAK1BER_.
      _ANTFAK1BER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ANTFAK1BER_VALUE", antfak1berTbl.VALUEColumn)
      Columns.Add(_ANTFAK1BER_VALUEColumn)
      _ANTFAK1BER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ANTFAK1BER_VALUEFIC", antfak1berTbl.VALUEFICColumn)
      Columns.Add(_ANTFAK1BER_VALUEFICColumn)
      _ANTFAK1BER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ANTFAK1BER_VALUEQMODE", antfak1berTbl.VALUEQMODEColumn)
      Columns.Add(_ANTFAK1BER_VALUEQMODEColumn)
      _ANTFAK1BER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ANTFAK1BER_VALUEINFOCONDPARAM", antfak1berTbl.VALUEINFOCONDPARAMColumn)
      Columns.Add(_ANTFAK1BER_VALUEINFOCONDPARAMColumn)
      _ANTFAK1BER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ANTFAK1BER_VALUEDB", antfak1berTbl.VALUEDBColumn)
      Columns.Add(_ANTFAK1BER_VALUEDBColumn)
      ' ANTFAK2BER block: source columns from antfak2berTbl.
      _ANTFAK2BER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ANTFAK2BER_VALUE", antfak2berTbl.VALUEColumn)
      Columns.Add(_ANTFAK2BER_VALUEColumn)
      _ANTFAK2BER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ANTFAK2BER_VALUEFIC", antfak2berTbl.VALUEFICColumn)
      Columns.Add(_ANTFAK2BER_VALUEFICColumn)
      _ANTFAK2BER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ANTFAK2BER_VALUEQMODE", antfak2berTbl.VALUEQMODEColumn)
      Columns.Add(_ANTFAK2BER_VALUEQMODEColumn)
      _ANTFAK2BER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ANTFAK2BER_VALUEINFOCONDPARAM", antfak2berTbl.VALUEINFOCONDPARAMColumn)
      Columns.Add(_ANTFAK2BER_VALUEINFOCONDPARAMColumn)
      _ANTFAK2BER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ANTFAK2BER_VALUEDB", antfak2berTbl.VALUEDBColumn)
      Columns.Add(_ANTFAK2BER_VALUEDBColumn)
      ' ANTFAK3BER block: source columns from antfak3berTbl.
      _ANTFAK3BER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ANTFAK3BER_VALUE", antfak3berTbl.VALUEColumn)
      Columns.Add(_ANTFAK3BER_VALUEColumn)
      _ANTFAK3BER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ANTFAK3BER_VALUEFIC", antfak3berTbl.VALUEFICColumn)
      Columns.Add(_ANTFAK3BER_VALUEFICColumn)
      _ANTFAK3BER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ANTFAK3BER_VALUEQMODE", antfak3berTbl.VALUEQMODEColumn)
      Columns.Add(_ANTFAK3BER_VALUEQMODEColumn)
      _ANTFAK3BER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ANTFAK3BER_VALUEINFOCONDPARAM", antfak3berTbl.VALUEINFOCONDPARAMColumn)
      Columns.Add(_ANTFAK3BER_VALUEINFOCONDPARAMColumn)
      _ANTFAK3BER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ANTFAK3BER_VALUEDB", antfak3berTbl.VALUEDBColumn)
      Columns.Add(_ANTFAK3BER_VALUEDBColumn)
      ' ERFBETEILBER block, the last of the seven.
      _ERFBETEILBER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ERFBETEILBER_VALUE", erfbeteilberTbl.VALUEColumn)
      Columns.Add(_ERFBETEILBER_VALUEColumn)
      _ERFBETEILBER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ERFBETEILBER_VALUEFIC", erfbeteilberTbl.VALUEFICColumn)
      Columns.Add(_ERFBETEILBER_VALUEFICColumn)
      _ERFBETEILBER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ERFBETEILBER_VALUEQMODE", erfbeteilberTbl.VALUEQMODEColumn)
      Columns.Add(_ERFBETEILBER_VALUEQMODEColumn)
      _ERFBETEILBER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ERFBETEILBER_VALUEINFOCONDPARAM", erfbeteilberTbl.VALUEINFOCONDPARAMColumn)
      Columns.Add(_ERFBETEILBER_VALUEINFOCONDPARAMColumn)
      _ERFBETEILBER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ERFBETEILBER_VALUEDB", erfbeteilberTbl.VALUEDBColumn)
      ' Once this line has run, all 35 fields are set. The row-view properties dereference them
      ' without a check, so they need CreateColumns to have run first.
      Columns.Add(_ERFBETEILBER_VALUEDBColumn)
    End Sub

    ''' <summary>
    ''' These read-only accessors return the fields set in CreateColumns, and BV_ERFBERRowView goes
    ''' through them on every Get and Set. Read before CreateColumns, each returns Nothing.
    ''' </summary>
    Public ReadOnly Property ERFBER_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _ERFBER_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property ERFBER_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _ERFBER_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property ERFBER_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _ERFBER_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property ERFBER_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _ERFBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    ''' <summary>
    ''' The VALUEDB column of ERFBER. Its row-view property has the display name "ERFBER", while the
    ''' VALUE column's property has "ERFBER_DESC".
    ''' </summary>
    Public ReadOnly Property ERFBER_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _ERFBER_VALUEDBColumn
      End Get
    End Property

    ''' <summary>
    ''' Accessors for the ERFVIELZW1BER columns follow, in the same order as their fields.
    ''' </summary>
    Public ReadOnly Property ERFVIELZW1BER_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _ERFVIELZW1BER_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property ERFVIELZW1BER_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _ERFVIELZW1BER_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property ERFVIELZW1BER_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _ERFVIELZW1BER_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property ERFVIELZW1BER_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _ERFVIELZW1BER_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property ERFVIELZW1BER_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _ERFVIELZW1BER_VALUEDBColumn
      End Get
    End Property

    ''' <summary>
    ''' Accessors for the ERFVIELZW2BER columns.
    ''' </summary>
    Public ReadOnly Property ERFVIELZW2BER_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _ERFVIELZW2BER_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property ERFVIELZW2BER_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _ERFVIELZW2BER_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property ERFVIELZW2BER_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _ERFVIELZW2BER_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property ERFVIELZW2BER_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _ERFVIELZW2BER_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property ERFVIELZW2BER_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _ERFVIELZW2BER_VALUEDBColumn
      End Get
    End Property

    ''' <summary>
    ''' Accessors for the ANTFAK1BER columns.
    ''' </summary>
    Public ReadOnly Property ANTFAK1BER_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _ANTFAK1BER_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property ANTFAK1BER_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _ANTFAK1BER_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property ANTFAK1BER_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _ANTFAK1BER_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property ANTFAK1BER_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _ANTFAK1BER_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property ANTFAK1BER_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _ANTFAK1BER_VALUEDBColumn
      End Get
    End Property

    ''' <summary>
    ''' Accessors for the ANTFAK2BER columns.
    ''' </summary>
    Public ReadOnly Property ANTFAK2BER_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _ANTFAK2BER_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property ANTFAK2BER_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _ANTFAK2BER_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property ANTFAK2BER_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _ANTFAK2BER_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property ANTFAK2BER_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _ANTFAK2BER_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property ANTFAK2BER_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _ANTFAK2BER_VALUEDBColumn
      End Get
    End Property

    ''' <summary>
    ''' Accessors for the ANTFAK3BER columns.
    ''' </summary>
    Public ReadOnly Property ANTFAK3BER_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _ANTFAK3BER_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property ANTFAK3BER_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _ANTFAK3BER_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property ANTFAK3BER_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _ANTFAK3BER_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property ANTFAK3BER_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _ANTFAK3BER_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property ANTFAK3BER_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _ANTFAK3BER_VALUEDBColumn
      End Get
    End Property

    ''' <summary>
    ''' Accessors for the ERFBETEILBER columns, the last group.
    ''' </summary>
    Public ReadOnly Property ERFBETEILBER_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _ERFBETEILBER_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property ERFBETEILBER_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _ERFBETEILBER_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property ERFBETEILBER_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _ERFBETEILBER_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property ERFBETEILBER_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _ERFBETEILBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property ERFBETEILBER_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _ERFBETEILBER_VALUEDBColumn
      End Get
    End Property

    ''' <summary>
    ''' Wraps each inner row in a BV_ERFBERRowView bound to this view. That binding lets the typed
    ''' properties of that class cast _container back to BV_ERFBERView and reach the column fields.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      Return New BV_ERFBERRowView(Me, innerRow)
    End Function

    ''' <summary>
    ''' Reports BV_ERFBERRowView as the row type; it must match the class that NewRow creates.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(BV_ERFBERRowView)
      End Get
    End Property

    Partial Public Class BV_ERFBERRowView
      Inherits ObroFen.Data.ModelRowView

      ''' <summary>
      ''' The VALUE column is shown as ERFBER_DESC, matching the _DESC suffix that BV_ERFBERRow uses
      ''' for its VALUE-reading property. DisplayName comes from System.ComponentModel and is read
      ''' through property descriptors, for example for grid headers.
      ''' </summary>
      <DisplayName("ERFBER_DESC")> _
      Public Property ERFBER_VALUE() As String
        Get
          ' Casts the container to this view to reach the column, then to the one-parameter
          ' ModelColumn(Of String) that the Get overload accepts. The result comes back typed as
          ' String.
          Return Me.Get(CType(CType(_container, BV_ERFBERView).ERFBER_VALUEColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal Value As String)
          ' Writes through the same view column. What happens to the source ERFBER row is decided
          ' inside ModelRowView.Set.
          Me.Set(CType(CType(_container, BV_ERFBERView).ERFBER_VALUEColumn, ModelColumn(Of String)), Value)
        End Set
      End Property

      ''' <summary>
      ''' VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM keep their own column name as display name;
      ''' only the VALUE and VALUEDB properties of each group are renamed.
      ''' </summary>
      <DisplayName("ERFBER_VALUEFIC")> _
      Public Property ERFBER_VALUEFIC() As String
        Get
          Return Me.Get(CType(CType(_container, BV_ERFBERView).ERFBER_VALUEFICColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal Value As String)
          Me.Set(CType(CType(_container, BV_ERFBERView).ERFBER_VALUEFICColumn, ModelColumn(Of String)), Value)
        End Set
      End Property

      <DisplayName("ERFBER_VALUEQMODE")> _
      Public Property ERFBER_VALUEQMODE() As String
        Get
          Return Me.Get(CType(CType(_container, BV_ERFBERView).ERFBER_VALUEQMODEColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal Value As String)
          Me.Set(CType(CType(_container, BV_ERFBERView).ERFBER_VALUEQMODEColumn, ModelColumn(Of String)), Value)
        End Set
      End Property

      <DisplayName("ERFBER_VALUEINFOCONDPARAM")> _
      Public Property ERFBER_VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(CType(CType(_container, BV_ERFBERView).ERFBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal Value As String)
          Me.Set(CType(CType(_container, BV_ERFBERView).ERFBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), Value)
        End Set
      End Property

      ''' <summary>
      ''' VALUEDB is shown under the bare table name ERFBER. In a bound grid, the stored value is
      ''' therefore headed by the table name and the VALUE column by ERFBER_DESC.
      ''' </summary>
      <DisplayName("ERFBER")> _
      Public Property ERFBER_VALUEDB() As String
        Get
          Return Me.Get(CType(CType(_container, BV_ERFBERView).ERFBER_VALUEDBColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal Value As String)
          Me.Set(CType(CType(_container, BV_ERFBERView).ERFBER_VALUEDBColumn, ModelColumn(Of String)), Value)
        End Set
      End Property

      ''' <summary>
      ''' The same five-property layout repeats for ERFVIELZW1BER; getters and setters differ only
      ''' in the view column they pass.
      ''' </summary>
      <DisplayName("ERFVIELZW1BER_DESC")> _
      Public Property ERFVIELZW1BER_VALUE() As String
        Get
          Return Me.Get(CType(CType(_container, BV_ERFBERView).ERFVIELZW1BER_VALUEColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal Value As String)
          Me.Set(CType(CType(_container, BV_ERFBERView).ERFVIELZW1BER_VALUEColumn, ModelColumn(Of String)), Value)
        End Set
      End Property

      <DisplayName("ERFVIELZW1BER_VALUEFIC")> _
      Public Property ERFVIELZW1BER_VALUEFIC() As String
        Get
          Return Me.Get(CType(CType(_container, BV_ERFBERView).ERFVIELZW1BER_VALUEFICColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal Value As String)
          Me.Set(CType(CType(_container, BV_ERFBERView).ERFVIELZW1BER_VALUEFICColumn, ModelColumn(Of String)), Value)
        End Set
      End Property

      <DisplayName("ERFVIELZW1BER_VALUEQMODE")> _
      Public Property ERFVIELZW1BER_VALUEQMODE() As String
        Get
          Return Me.Get(CType(CType(_container, BV_ERFBERView).ERFVIELZW1BER_VALUEQMODEColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal Value As String)
          Me.Set(CType(CType(_container, BV_ERFBERView).ERFVIELZW1BER_VALUEQMODEColumn, ModelColumn(Of String)), Value)
        End Set
      End Property

      <DisplayName("ERFVIELZW1BER_VALUEINFOCONDPARAM")> _
      Public Property ERFVIELZW1BER_VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(CType(CType(_container, BV_ERFBERView).ERFVIELZW1BER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal Value As String)
          Me.Set(CType(CType(_container, BV_ERFBERView).ERFVIELZW1BER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), Value)
        End Set
      End Property

      ''' <summary>
      ''' The ERFVIELZW1BER VALUEDB property is shown as ERFVIELZW1BER, following the same naming
      ''' rule as ERFBER.
      ''' </summary>
      <DisplayName("ERFVIELZW1BER")> _
      Public Property ERFVIELZW1BER_VALUEDB() As String
        Get
          Return Me.Get(CType(CType(_container, BV_ERFBERView).ERFVIELZW1BER_VALUEDBColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal Value As String)
          Me.Set(CType(CType(_container, BV_ERFBERView).ERFVIELZW1BER_VALUEDBColumn, ModelColumn(Of String)), Value)
        End Set
      End Property

      ''' <summary>
      ''' ERFVIELZW2BER group: the VALUE property is shown with the _DESC suffix, like the groups
      ''' above.
      ''' </summary>
      <DisplayName("ERFVIELZW2BER_DESC")> _
      Public Property ERFVIELZW2BER_VALUE() As String
        Get
          Return Me.Get(CType(CType(_container, BV_ERFBERView).ERFVIELZW2BER_VALUEColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal Value As String)
          Me.Set(CType(CType(_container, BV_ERFBERView).ERFVIELZW2BER_VALUEColumn, ModelColumn(Of String)), Value)
        End Set
      End Property

      <DisplayName("ERFVIELZW2BER_VALUEFIC")> _
      Public Property ERFVIELZW2BER_VALUEFIC() As String
        Get
          Return Me.Get(CType(CType(_container, BV_ERFBERView).ERFVIELZW2BER_VALUEFICColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal Value As String)
          Me.Set(CType(CType(_container, BV_ERFBERView).ERFVIELZW2BER_VALUEFICColumn, ModelColumn(Of String)), Value)
        End Set
      End Property

      <DisplayName("ERFVIELZW2BER_VALUEQMODE")> _
      Public Property ERFVIELZW2BER_VALUEQMODE() As String
        Get
          Return Me.Get(CType(CType(_container, BV_ERFBERView).ERFVIELZW2BER_VALUEQMODEColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal Value As String)
          Me.Set(CType(CType(_container, BV_ERFBERView).ERFVIELZW2BER_VALUEQMODEColumn, ModelColumn(Of String)), Value)
        End Set
      End Property

      <DisplayName("ERFVIELZW2BER_VALUEINFOCONDPARAM")> _
      Public Property ERFVIELZW2BER_VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(CType(CType(_container, BV_ERFBERView).ERFVIELZW2BER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal Value As String)
          Me.Set(CType(CType(_container, BV_ERFBERView).ERFVIELZW2BER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), Value)
        End Set
      End Property

      ''' <summary>
      ''' The ERFVIELZW2BER VALUEDB property carries the bare table name as display name.
      ''' </summary>
      <DisplayName("ERFVIELZW2BER")> _
      Public Property ERFVIELZW2BER_VALUEDB() As String
        Get
          Return Me.Get(CType(CType(_container, BV_ERFBERView).ERFVIELZW2BER_VALUEDBColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal Value As String)
          Me.Set(CType(CType(_container, BV_ERFBERView).ERFVIELZW2BER_VALUEDBColumn, ModelColumn(Of String)), Value)
        End Set
      End Property

      ''' <summary>
      ''' ANTFAK1BER group, built the same way from the ANTFAK1BER_* view columns.
      ''' </summary>
      <DisplayName("ANTFAK1BER_DESC")> _
      Public Property ANTFAK1BER_VALUE() As String
        Get
          Return Me.Get(CType(CType(_container, BV_ERFBERView).ANTFAK1BER_VALUEColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal Value As String)
          Me.Set(CType(CType(_container, BV_ERFBERView).ANTFAK1BER_VALUEColumn, ModelColumn(Of String)), Value)
        End Set
      End Property

      <DisplayName("ANTFAK1BER_VALUEFIC")> _
      Public Property ANTFAK1BER_VALUEFIC() As String
        Get
          Return Me.Get(CType(CType(_container, BV_ERFBERView).ANTFAK1BER_VALUEFICColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal Value As String)
          Me.Set(CType(CType(_container, BV_ERFBERView).ANTFAK1BER_VALUEFICColumn, ModelColumn(Of String)), Value)
        End Set
      End Property

      <DisplayName("ANTFAK1BER_VALUEQMODE")> _
      Public Property ANTFAK1BER_VALUEQMODE() As String
        Get
          Return Me.Get(CType(CType(_container, BV_ERFBERView).ANTFAK1BER_VALUEQMODEColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal Value As String)
          Me.Set(CType(CType(_container, BV_ERFBERView).ANTFAK1BER_VALUEQMODEColumn, ModelColumn(Of String)), Value)
        End Set
      End Property

      <DisplayName("ANTFAK1BER_VALUEINFOCONDPARAM")> _
      Public Property ANTFAK1BER_VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(CType(CType(_container, BV_ERFBERView).ANTFAK1BER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal Value As String)
          Me.Set(CType(CType(_container, BV_ERFBERView).ANTFAK1BER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), Value)
        End Set
      End Property

      ''' <summary>
      ''' The ANTFAK1BER VALUEDB property is shown as ANTFAK1BER.
      ''' </summary>
      <DisplayName("ANTFAK1BER")> _
      Public Property ANTFAK1BER_VALUEDB() As String
        Get
          Return Me.Get(CType(CType(_container, BV_ERFBERView).ANTFAK1BER_VALUEDBColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal Value As String)
          Me.Set(CType(CType(_container, BV_ERFBERView).ANTFAK1BER_VALUEDBColumn, ModelColumn(Of String)), Value)
        End Set
      End Property

      ''' <summary>
      ''' ANTFAK2BER group; each property reads and writes only its own view column.
      ''' </summary>
      <DisplayName("ANTFAK2BER_DESC")> _
      Public Property ANTFAK2BER_VALUE() As String
        Get
          Return Me.Get(CType(CType(_container, BV_ERFBERView).ANTFAK2BER_VALUEColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal Value As String)
          Me.Set(CType(CType(_container, BV_ERFBERView).ANTFAK2BER_VALUEColumn, ModelColumn(Of String)), Value)
        End Set
      End Property

      <DisplayName("ANTFAK2BER_VALUEFIC")> _
      Public Property ANTFAK2BER_VALUEFIC() As String
        Get
          Return Me.Get(CType(CType(_container, BV_ERFBERView).ANTFAK2BER_VALUEFICColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal Value As String)
          Me.Set(CType(CType(_container, BV_ERFBERView).ANTFAK2BER_VALUEFICColumn, ModelColumn(Of String)), Value)
        End Set
      End Property

      <DisplayName("ANTFAK2BER_VALUEQMODE")> _
      Public Property ANTFAK2BER_VALUEQMODE() As String
        Get
          Return Me.Get(CType(CType(_container, BV_ERFBERView).ANTFAK2BER_VALUEQMODEColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal Value As String)
          Me.Set(CType(CType(_container, BV_ERFBERView).ANTFAK2BER_VALUEQMODEColumn, ModelColumn(Of String)), Value)
        End Set
      End Property

      <DisplayName("ANTFAK2BER_VALUEINFOCONDPARAM")> _
      Public Property ANTFAK2BER_VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(CType(CType(_container, BV_ERFBERView).ANTFAK2BER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal Value As String)
          Me.Set(CType(CType(_container, BV_ERFBERView).ANTFAK2BER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), Value)
        End Set
      End Property

      ''' <summary>
      ''' The ANTFAK2BER VALUEDB property is shown as ANTFAK2BER.
      ''' </summary>
      <DisplayName("ANTFAK2BER")> _
      Public Property ANTFAK2BER_VALUEDB() As String
        Get
          Return Me.Get(CType(CType(_container, BV_ERFBERView).ANTFAK2BER_VALUEDBColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal Value As String)
          Me.Set(CType(CType(_container, BV_ERFBERView).ANTFAK2BER_VALUEDBColumn, ModelColumn(Of String)), Value)
        End Set
      End Property

      ''' <summary>
      ''' ANTFAK3BER group, same pattern.
      ''' </summary>
      <DisplayName("ANTFAK3BER_DESC")> _
      Public Property ANTFAK3BER_VALUE() As String
        Get
          Return Me.Get(CType(CType(_container, BV_ERFBERView).ANTFAK3BER_VALUEColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal Value As String)
          Me.Set(CType(CType(_container, BV_ERFBERView).ANTFAK3BER_VALUEColumn, ModelColumn(Of String)), Value)
        End Set
      End Property

      <DisplayName("ANTFAK3BER_VALUEFIC")> _
      Public Property ANTFAK3BER_VALUEFIC() As String
        Get
          Return Me.Get(CType(CType(_container, BV_ERFBERView).ANTFAK3BER_VALUEFICColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal Value As String)
          Me.Set(CType(CType(_container, BV_ERFBERView).ANTFAK3BER_VALUEFICColumn, ModelColumn(Of String)), Value)
        End Set
      End Property

      <DisplayName("ANTFAK3BER_VALUEQMODE")> _
      Public Property ANTFAK3BER_VALUEQMODE() As String
        Get
          Return Me.Get(CType(CType(_container, BV_ERFBERView).ANTFAK3BER_VALUEQMODEColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal Value As String)
          Me.Set(CType(CType(_container, BV_ERFBERView).ANTFAK3BER_VALUEQMODEColumn, ModelColumn(Of String)), Value)
        End Set
      End Property

      <DisplayName("ANTFAK3BER_VALUEINFOCONDPARAM")> _
      Public Property ANTFAK3BER_VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(CType(CType(_container, BV_ERFBERView).ANTFAK3BER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal Value As String)
          Me.Set(CType(CType(_container, BV_ERFBERView).ANTFAK3BER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), Value)
        End Set
      End Property

      ''' <summary>
      ''' The ANTFAK3BER VALUEDB property is shown as ANTFAK3BER.
      ''' </summary>
      <DisplayName("ANTFAK3BER")> _
      Public Property ANTFAK3BER_VALUEDB() As String
        Get
          Return Me.Get(CType(CType(_container, BV_ERFBERView).ANTFAK3BER_VALUEDBColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal Value As String)
          Me.Set(CType(CType(_container, BV_ERFBERView).ANTFAK3BER_VALUEDBColumn, ModelColumn(Of String)), Value)
        End Set
      End Property

      ''' <summary>
      ''' ERFBETEILBER group, the last one of the row view.
      ''' </summary>
      <DisplayName("ERFBETEILBER_DESC")> _
      Public Property ERFBETEILBER_VALUE() As String
        Get
          Return Me.Get(CType(CType(_container, BV_ERFBERView).ERFBETEILBER_VALUEColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal Value As String)
          Me.Set(CType(CType(_container, BV_ERFBERView).ERFBETEILBER_VALUEColumn, ModelColumn(Of String)), Value)
        End Set
      End Property

      <DisplayName("ERFBETEILBER_VALUEFIC")> _
      Public Property ERFBETEILBER_VALUEFIC() As String
        Get
          Return Me.Get(CType(CType(_container, BV_ERFBERView).ERFBETEILBER_VALUEFICColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal Value As String)
          Me.Set(CType(CType(_container, BV_ERFBERView).ERFBETEILBER_VALUEFICColumn, ModelColumn(Of String)), Value)
        End Set
      End Property

      <DisplayName("ERFBETEILBER_VALUEQMODE")> _
      Public Property ERFBETEILBER_VALUEQMODE() As String
        Get
          Return Me.Get(CType(CType(_container, BV_ERFBERView).ERFBETEILBER_VALUEQMODEColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal Value As String)
          Me.Set(CType(CType(_container, BV_ERFBERView).ERFBETEILBER_VALUEQMODEColumn, ModelColumn(Of String)), Value)
        End Set
      End Property

      <DisplayName("ERFBETEILBER_VALUEINFOCONDPARAM")> _
      Public Property ERFBETEILBER_VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(CType(CType(_container, BV_ERFBERView).ERFBETEILBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal Value As String)
          Me.Set(CType(CType(_container, BV_ERFBERView).ERFBETEILBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), Value)
        End Set
      End Property

      ''' <summary>
      ''' The ERFBETEILBER VALUEDB property is shown as ERFBETEILBER, completing the seven pairs of
      ''' _DESC and bare-name display names.
      ''' </summary>
      <DisplayName("ERFBETEILBER")> _
      Public Property ERFBETEILBER_VALUEDB() As String
        Get
          Return Me.Get(CType(CType(_container, BV_ERFBERView).ERFBETEILBER_VALUEDBColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal Value As String)
          Me.Set(CType(CType(_container, BV_ERFBERView).ERFBETEILBER_VALUEDBColumn, ModelColumn(Of String)), Value)
        End Set
      End Property

    End Class

#Region "Inner Classes"
    ''' <summary>
    ''' Root model table of the structure, with only IDX, PKEY and REFPKEY columns of its own. The
    ''' values live in the seven child tables it creates, reached per root row through the *_Row
    ''' accessors of BV_ERFBERRow.
    ''' </summary>
    Public Class BV_ERFBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' IDX defaults to 0.
      ''' </summary>
      Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
      ''' <summary>
      ''' PKEY and REFPKEY default to Nothing until InitRow or a caller sets them.
      ''' </summary>
      Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)

      ''' <summary>
      ''' Parameterless constructor, used by Clone. It adds the three columns and runs InitClass,
      ''' but calls neither CreateChildTables nor CreateRelation, so a table built this way gets
      ''' none of the seven children or relations from here.
      ''' </summary>
      Protected Sub New()
        MyBase.New("BV_ERFBER")
        Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
        Me.PKEYColumn.IsPKey = True
        Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Constructor for a table under a P5AKTETable parent. The order matters: columns first, then
      ''' child tables, then relations, because each CreateRelation call looks up a child column by
      ''' table and column name, such as Column("ERFBER", "REFPKEY"). InitClass runs last.
      ''' </summary>
      Public Sub New(ByVal parentTable As P5AKTEView.P5AKTETable)
        MyBase.New("BV_ERFBER", parentTable)

        Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
        Me.PKEYColumn.IsPKey = True
        Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        AddColumns()
        CreateChildTables()
        ' Each relation is named "BV_ERFBER_" plus the child table name and joins this table's
        ' PKEY to the child's REFPKEY. A child row therefore belongs to the root row whose PKEY it
        ' stores: for root PKEY "R1", the ERFBER rows with REFPKEY "R1" are its children.
        CreateRelation("BV_ERFBER_ERFBER", Columns.Column("PKEY"), Column("ERFBER", "REFPKEY"), True)
        CreateRelation("BV_ERFBER_ERFVIELZW1BER", Columns.Column("PKEY"), Column("ERFVIELZW1BER", "REFPKEY"), True)
        CreateRelation("BV_ERFBER_ERFVIELZW2BER", Columns.Column("PKEY"), Column("ERFVIELZW2BER", "REFPKEY"), True)
        CreateRelation("BV_ERFBER_ANTFAK1BER", Columns.Column("PKEY"), Column("ANTFAK1BER", "REFPKEY"), True)
        CreateRelation("BV_ERFBER_ANTFAK2BER", Columns.Column("PKEY"), Column("ANTFAK2BER", "REFPKEY"), True)
        CreateRelation("BV_ERFBER_ANTFAK3BER", Columns.Column("PKEY"), Column("ANTFAK3BER", "REFPKEY"), True)
        CreateRelation("BV_ERFBER_ERFBETEILBER", Columns.Column("PKEY"), Column("ERFBETEILBER", "REFPKEY"), True)
        ' InitClass runs after all relations exist, in both constructors as their final step.
        InitClass()
      End Sub

      ''' <summary>
      ''' Builds a new table through the parameterless constructor and copies only the Expressions
      ''' and ExtendedProperties collections into it. This method copies no rows, and the new table
      ''' has no child tables or relations created by it.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Dim table As ObroFen.Data.ModelTable = New BV_ERFBERTable

        Me.Expressions.CopyTo(table.Expressions)
        Me.ExtendedProperties.CopyTo(table.ExtendedProperties)
        Return table
      End Function

      ''' <summary>
      ''' Columns are added in the order IDX, PKEY, REFPKEY. Both constructors call this before any
      ''' code looks up a column by name, such as Columns.Column("PKEY") in the relations.
      ''' </summary>
      Protected Sub AddColumns()
        Columns.Add(IDXColumn)
        Columns.Add(PKEYColumn)
        Columns.Add(REFPKEYColumn)
      End Sub

      ''' <summary>
      ''' Each child table is given this table as its parent through its constructor. The names
      ''' those tables pass to their base are the names used by CreateRelation, CreateColumns and
      ''' the row accessors. The method is Overridable, but the constructor's relations still name
      ''' all seven children, so an override must create tables under the same names.
      ''' </summary>
      Protected Overridable Sub CreateChildTables()
        Dim childTable As ObroFen.Data.Specialized.ModelTable
        childTable = New BV_ERFBERView.ERFBERTable(Me)
        childTable = New BV_ERFBERView.ERFVIELZW1BERTable(Me)
        childTable = New BV_ERFBERView.ERFVIELZW2BERTable(Me)
        childTable = New BV_ERFBERView.ANTFAK1BERTable(Me)
        childTable = New BV_ERFBERView.ANTFAK2BERTable(Me)
        childTable = New BV_ERFBERView.ANTFAK3BERTable(Me)
        childTable = New BV_ERFBERView.ERFBETEILBERTable(Me)
      End Sub

      ''' <summary>
      ''' Chooses a view constructor from the runtime type of parentRow. With no parent row, the
      ''' view is bound to this table alone. Otherwise four type tests are tried in order, and any
      ''' other row type falls through to the base implementation.
      ''' </summary>
      Public Overloads Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView

        'check if we have a parent row
        If parentRow Is Nothing Then
          ' No parent row: a root view over this table.
          Return New BV_ERFBERView(Me)
        End If

        'Here we do specific view creation for the case when this table is the root of
        'of a view.  When it is not, we use generic view creation from the Model
        'Descriptor table 
        If TypeOf parentRow Is P5AKTEView.P5AKTERowView Then
          ' The parent is a row view of the P5AKTE view; parentRelation is passed on unchanged.
          Return New BV_ERFBERView(CType(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
        End If

        'otherwise we have a parent table row
        If TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow Then
          ' The parent is a row taken straight from the P5AKTE table.
          Return New BV_ERFBERView(CType(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
        End If

        If TypeOf parentRow Is BV_ERFBERView.BV_ERFBERRowView Then
          ' The parent is a row view of this same view type.
          Return New BV_ERFBERView(CType(parentRow, BV_ERFBERView.BV_ERFBERRowView), parentRelation)
        End If

        If TypeOf parentRow Is BV_ERFBERView.BV_ERFBERTable.BV_ERFBERRow Then
          ' The parent is a raw row of this table.
          Return New BV_ERFBERView(CType(parentRow, BV_ERFBERView.BV_ERFBERTable.BV_ERFBERRow), parentRelation)
        End If

        ' Fallback for any other parent row type; ModelTable.CreateView decides what is built.
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function


      ''' <summary>
      ''' Seeds the primary key of a newly created row with its RowIdentifier, so a row from NewRow
      ''' never starts with a Nothing PKEY.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

        result(Me.PrimaryKeyColumn) = result.RowIdentifier

        Return result

      End Function

      ''' <summary>
      ''' Every row made through NewRow passes through InitRow, so its PKEY is set before the caller
      ''' sees it.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return Me.InitRow(New BV_ERFBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(BV_ERFBERRow)
        End Get
      End Property

      ''' <summary>
      ''' Returns the literal 1, converted to enumTableKind; each child table returns the named
      ''' member REP.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          Return 1
        End Get
      End Property

      ''' <summary>
      ''' Typed row of the root table. For each child table it offers three members: a *_Row
      ''' accessor that finds or creates the child row, a property that reads the child's VALUEDB
      ''' and copies writes into both VALUEDB and VALUE, and a read-only *_DESC property that reads
      ''' VALUE.
      ''' </summary>
      Public Class BV_ERFBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As BV_ERFBERTable)
          MyBase.New(table)
        End Sub

        ''' <summary>
        ''' IDX is read and written through the column of the containing BV_ERFBERTable. The cast
        ''' throws if the row's container is another table class.
        ''' </summary>
        Public Property IDX() As Integer
          Get
            Return Me.Get(CType(_container, BV_ERFBERTable).IDXColumn)
          End Get
          Set(ByVal Value As Integer)
            Me.Set(CType(_container, BV_ERFBERTable).IDXColumn, Value)
          End Set
        End Property

        ''' <summary>
        ''' PKEY is the key the child accessors look up in each child's REFPKEY index. If PKEY
        ''' changes after children exist, those children keep the old value, and the next accessor
        ''' call finds no row under the new value and creates one.
        ''' </summary>
        Public Property PKEY() As String
          Get
            Return Me.Get(CType(_container, BV_ERFBERTable).PKEYColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(_container, BV_ERFBERTable).PKEYColumn, Value)
          End Set
        End Property

        ''' <summary>
        ''' REFPKEY of the root row itself; none of the child accessors below read it.
        ''' </summary>
        Public Property REFPKEY() As String
          Get
            Return Me.Get(CType(_container, BV_ERFBERTable).REFPKEYColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(_container, BV_ERFBERTable).REFPKEYColumn, Value)
          End Set
        End Property


        ''' <summary>
        ''' Finds the ERFBER row for this root row, creating it on first use. Because the getter has
        ''' this side effect, even a read such as ERF or ERF_DESC adds a row to the ERFBER table
        ''' when none exists yet.
        ''' </summary>
        Public ReadOnly Property ERFBER_Row() As BV_ERFBERView.ERFBERTable.ERFBERRow
          Get
            Const childTable As String = "ERFBER"

            ' The child table name goes to GetSafeChildTableProperties, and the result is cast to
            ' the typed child class so REFPKEYColumn, NewRow and AddRow are reachable.
            Dim myTable = CType(GetSafeChildTableProperties(childTable), BV_ERFBERView.ERFBERTable)
            With myTable

              ' prototype - we add a row if it does not exist in child table by calling the getter
              With .IndexContainer.GetIndex(New ModelColumn() {.REFPKEYColumn}).Rows(PKEY)
                ' Rows are found through the index on REFPKEY, keyed by this row's PKEY. With no
                ' match a new row is made; otherwise the first match is returned. If two rows
                ' share the REFPKEY, only the one at position 0 is ever reached here.
                If .Count = 0 Then
                  ' NewRow passes through the child's InitRow, which sets PKEY to the
                  ' RowIdentifier; the next line replaces that with a GUID.
                  Dim r As BV_ERFBERView.ERFBERTable.ERFBERRow = myTable.NewRow
                  ' ToString("N") formats the GUID as 32 hexadecimal digits without hyphens or
                  ' braces, so every child key made here is a 32-character string.
                  r.PKEY = System.Guid.NewGuid.ToString("N")
                  ' Setting REFPKEY to the parent's PKEY is what lets the index lookup above find
                  ' this row on later calls.
                  r.REFPKEY = Me.PKEY
                  ' Once the row is added, the next call sees Count = 1 and returns this row
                  ' instead of creating another.
                  myTable.AddRow(r)
                  Return r
                Else
                  ' Casts the stored row back to its typed class so callers get VALUE and VALUEDB
                  ' directly.
                  Return CType(.Item(0), BV_ERFBERView.ERFBERTable.ERFBERRow)
                End If
              End With
            End With
          End Get
        End Property

        ''' <summary>
        ''' Exposes the ERFBER child's VALUEDB as a plain string. For example, setting ERF to "A"
        ''' when VALUEDB is "B" writes "A" into both VALUEDB and VALUE. Setting it to "B" when
        ''' VALUEDB is already "B" writes nothing, even if VALUE holds something else.
        ''' </summary>
        Public Property ERF() As String
          Get
            Return ERFBER_Row.VALUEDB
          End Get
          Set(ByVal Value As String)
            With ERFBER_Row
              ' Both columns are written only when Compare.String reports that the new value
              ' differs from the stored VALUEDB; VALUEDB is written first, then VALUE.
              If Not Compare.String(.VALUEDB, Value) Then
                .VALUEDB = Value
                ' VALUE gets the same raw value, so after a write ERF_DESC returns exactly what
                ' ERF returns until something else sets VALUE.
                .VALUE = Value
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Reads VALUE from the ERFBER row. Like ERF, it goes through ERFBER_Row and so creates
        ''' that row if it is missing.
        ''' </summary>
        Public ReadOnly Property ERF_DESC() As String
          Get
            Return ERFBER_Row.VALUE
          End Get
        End Property


        ''' <summary>
        ''' Same find-or-create accessor for the ERFVIELZW1BER child. A read on a root row without a
        ''' child adds one with a fresh GUID key and REFPKEY equal to this row's PKEY.
        ''' </summary>
        Public ReadOnly Property ERFVIELZW1BER_Row() As BV_ERFBERView.ERFVIELZW1BERTable.ERFVIELZW1BERRow
          Get
            Const childTable As String = "ERFVIELZW1BER"

            ' The constant name must equal the name ERFVIELZW1BERTable passes to its base.
            Dim myTable = CType(GetSafeChildTableProperties(childTable), BV_ERFBERView.ERFVIELZW1BERTable)
            With myTable

              ' prototype - we add a row if it does not exist in child table by calling the getter
              With .IndexContainer.GetIndex(New ModelColumn() {.REFPKEYColumn}).Rows(PKEY)
                ' No ERFVIELZW1BER row yet carries this PKEY as REFPKEY, so one is created and
                ' added.
                If .Count = 0 Then
                  Dim r As BV_ERFBERView.ERFVIELZW1BERTable.ERFVIELZW1BERRow = myTable.NewRow
                  ' The GUID overwrites the RowIdentifier that InitRow put into PKEY.
                  r.PKEY = System.Guid.NewGuid.ToString("N")
                  r.REFPKEY = Me.PKEY
                  myTable.AddRow(r)
                  Return r
                Else
                  ' When more than one row matches, the first one in the index is used.
                  Return CType(.Item(0), BV_ERFBERView.ERFVIELZW1BERTable.ERFVIELZW1BERRow)
                End If
              End With
            End With
          End Get
        End Property

        ''' <summary>
        ''' Reads and writes VALUEDB of the ERFVIELZW1BER child; a write also copies the value into
        ''' VALUE when it differs from the stored VALUEDB.
        ''' </summary>
        Public Property ERFVIELZW1() As String
          Get
            Return ERFVIELZW1BER_Row.VALUEDB
          End Get
          Set(ByVal Value As String)
            With ERFVIELZW1BER_Row
              ' Without a change, neither column is touched, so setting the same value twice
              ' writes nothing the second time.
              If Not Compare.String(.VALUEDB, Value) Then
                .VALUEDB = Value
                .VALUE = Value
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Returns VALUE of the ERFVIELZW1BER child; this also creates the child row if it is
        ''' missing.
        ''' </summary>
        Public ReadOnly Property ERFVIELZW1_DESC() As String
          Get
            Return ERFVIELZW1BER_Row.VALUE
          End Get
        End Property


        ''' <summary>
        ''' ERFVIELZW2BER counterpart of the accessors above: a lookup by PKEY in the REFPKEY index,
        ''' otherwise a new row with a GUID key.
        ''' </summary>
        Public ReadOnly Property ERFVIELZW2BER_Row() As BV_ERFBERView.ERFVIELZW2BERTable.ERFVIELZW2BERRow
          Get
            Const childTable As String = "ERFVIELZW2BER"

            ' Table name and typed cast, as for the other children.
            Dim myTable = CType(GetSafeChildTableProperties(childTable), BV_ERFBERView.ERFVIELZW2BERTable)
            With myTable

              ' prototype - we add a row if it does not exist in child table by calling the getter
              With .IndexContainer.GetIndex(New ModelColumn() {.REFPKEYColumn}).Rows(PKEY)
                ' An empty result means this root row has no ERFVIELZW2BER row yet.
                If .Count = 0 Then
                  Dim r As BV_ERFBERView.ERFVIELZW2BERTable.ERFVIELZW2BERRow = myTable.NewRow
                  ' The new row gets its own 32-character GUID key.
                  r.PKEY = System.Guid.NewGuid.ToString("N")
                  ' The link back to this root row.
                  r.REFPKEY = Me.PKEY
                  ' After this, later reads return this row rather than creating another.
                  myTable.AddRow(r)
                  Return r
                Else
                  Return CType(.Item(0), BV_ERFBERView.ERFVIELZW2BERTable.ERFVIELZW2BERRow)
                End If
              End With
            End With
          End Get
        End Property

        ''' <summary>
        ''' Reads and writes VALUEDB of the ERFVIELZW2BER child. For example, with VALUEDB "X" and
        ''' value "Y", both VALUEDB and VALUE become "Y".
        ''' </summary>
        Public Property ERFVIELZW2() As String
          Get
            Return ERFVIELZW2BER_Row.VALUEDB
          End Get
          Set(ByVal Value As String)
            With ERFVIELZW2BER_Row
              ' Both columns change only when Compare.String reports a difference from VALUEDB.
              If Not Compare.String(.VALUEDB, Value) Then
                .VALUEDB = Value
                .VALUE = Value
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Reads VALUE of the ERFVIELZW2BER child, which the setter above keeps equal to VALUEDB
        ''' after each change.
        ''' </summary>
        Public ReadOnly Property ERFVIELZW2_DESC() As String
          Get
            Return ERFVIELZW2BER_Row.VALUE
          End Get
        End Property


        ''' <summary>
        ''' ANTFAK1BER accessor, built like the other six: it returns the first ANTFAK1BER row whose
        ''' REFPKEY equals this row's PKEY, creating and adding one when there is none.
        ''' </summary>
        Public ReadOnly Property ANTFAK1BER_Row() As BV_ERFBERView.ANTFAK1BERTable.ANTFAK1BERRow
          Get
            Const childTable As String = "ANTFAK1BER"

            ' The cast fails if the table under "ANTFAK1BER" is not an ANTFAK1BERTable.
            Dim myTable = CType(GetSafeChildTableProperties(childTable), BV_ERFBERView.ANTFAK1BERTable)
            With myTable

              ' prototype - we add a row if it does not exist in child table by calling the getter
              With .IndexContainer.GetIndex(New ModelColumn() {.REFPKEYColumn}).Rows(PKEY)
                ' Count 0 starts the create path; any other count returns the row at position 0.
                If .Count = 0 Then
                  Dim r As BV_ERFBERView.ANTFAK1BERTable.ANTFAK1BERRow = myTable.NewRow
                  ' A GUID key replaces the key from InitRow.
                  r.PKEY = System.Guid.NewGuid.ToString("N")
                  ' The link back to this root row.
                  r.REFPKEY = Me.PKEY
                  myTable.AddRow(r)
                  Return r
                Else
                  Return CType(.Item(0), BV_ERFBERView.ANTFAK1BERTable.ANTFAK1BERRow)
                End If
              End With
            End With
          End Get
        End Property

        ''' <summary>
        ''' Reads and writes VALUEDB of the ANTFAK1BER child, copying changed writes into VALUE as
        ''' well.
        ''' </summary>
        Public Property ANTFAK1() As String
          Get
            Return ANTFAK1BER_Row.VALUEDB
          End Get
          Set(ByVal Value As String)
            With ANTFAK1BER_Row
              ' Both columns change only when Compare.String reports that the value differs from
              ' VALUEDB.
              If Not Compare.String(.VALUEDB, Value) Then
                .VALUEDB = Value
                .VALUE = Value
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Returns VALUE of the ANTFAK1BER child.
        ''' </summary>
        Public ReadOnly Property ANTFAK1_DESC() As String
          Get
            Return ANTFAK1BER_Row.VALUE
          End Get
        End Property


        ''' <summary>
        ''' ANTFAK2BER accessor, following the same find-or-create steps through the REFPKEY index.
        ''' </summary>
        Public ReadOnly Property ANTFAK2BER_Row() As BV_ERFBERView.ANTFAK2BERTable.ANTFAK2BERRow
          Get
            Const childTable As String = "ANTFAK2BER"

            ' Name and cast as for the other children.
            Dim myTable = CType(GetSafeChildTableProperties(childTable), BV_ERFBERView.ANTFAK2BERTable)
            With myTable

              ' prototype - we add a row if it does not exist in child table by calling the getter
              With .IndexContainer.GetIndex(New ModelColumn() {.REFPKEYColumn}).Rows(PKEY)
                ' Without a match, a row is created with a GUID PKEY and this row's PKEY as
                ' REFPKEY.
                If .Count = 0 Then
                  Dim r As BV_ERFBERView.ANTFAK2BERTable.ANTFAK2BERRow = myTable.NewRow
                  r.PKEY = System.Guid.NewGuid.ToString("N")
                  r.REFPKEY = Me.PKEY
                  myTable.AddRow(r)
                  Return r
                Else
                  ' With one or more matches, the first is returned.
                  Return CType(.Item(0), BV_ERFBERView.ANTFAK2BERTable.ANTFAK2BERRow)
                End If
              End With
            End With
          End Get
        End Property

        ''' <summary>
        ''' Reads and writes VALUEDB of the ANTFAK2BER child, copying changed writes into VALUE.
        ''' </summary>
        Public Property ANTFAK2() As String
          Get
            Return ANTFAK2BER_Row.VALUEDB
          End Get
          Set(ByVal Value As String)
            With ANTFAK2BER_Row
              ' Both columns are written only on a change reported by Compare.String.
              If Not Compare.String(.VALUEDB, Value) Then
                .VALUEDB = Value
                .VALUE = Value
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Returns VALUE of the ANTFAK2BER child, creating the row if needed.
        ''' </summary>
        Public ReadOnly Property ANTFAK2_DESC() As String
          Get
            Return ANTFAK2BER_Row.VALUE
          End Get
        End Property


        ''' <summary>
        ''' ANTFAK3BER accessor; the row it creates is added to the ANTFAK3BER table even when the
        ''' caller only reads.
        ''' </summary>
        Public ReadOnly Property ANTFAK3BER_Row() As BV_ERFBERView.ANTFAK3BERTable.ANTFAK3BERRow
          Get
            Const childTable As String = "ANTFAK3BER"

            ' The constant name must match the name ANTFAK3BERTable passes to its base.
            Dim myTable = CType(GetSafeChildTableProperties(childTable), BV_ERFBERView.ANTFAK3BERTable)
            With myTable

              ' prototype - we add a row if it does not exist in child table by calling the getter
              With .IndexContainer.GetIndex(New ModelColumn() {.REFPKEYColumn}).Rows(PKEY)
                ' The create path runs only when no ANTFAK3BER row has this PKEY as REFPKEY.
                If .Count = 0 Then
                  Dim r As BV_ERFBERView.ANTFAK3BERTable.ANTFAK3BERRow = myTable.NewRow
                  ' A fresh 32-character key.
                  r.PKEY = System.Guid.NewGuid.ToString("N")
                  r.REFPKEY = Me.PKEY
                  ' Adding the row lets the lookup find it on the next call.
                  myTable.AddRow(r)
                  Return r
                Else
                  Return CType(.Item(0), BV_ERFBERView.ANTFAK3BERTable.ANTFAK3BERRow)
                End If
              End With
            End With
          End Get
        End Property

        ''' <summary>
        ''' Reads and writes VALUEDB of the ANTFAK3BER child; a changed write also sets VALUE.
        ''' </summary>
        Public Property ANTFAK3() As String
          Get
            Return ANTFAK3BER_Row.VALUEDB
          End Get
          Set(ByVal Value As String)
            With ANTFAK3BER_Row
              ' A repeated, equal value leaves both columns untouched.
              If Not Compare.String(.VALUEDB, Value) Then
                .VALUEDB = Value
                .VALUE = Value
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Returns VALUE of the ANTFAK3BER child.
        ''' </summary>
        Public ReadOnly Property ANTFAK3_DESC() As String
          Get
            Return ANTFAK3BER_Row.VALUE
          End Get
        End Property


        ''' <summary>
        ''' ERFBETEILBER accessor, the last of the seven, using the same find-or-create steps.
        ''' </summary>
        Public ReadOnly Property ERFBETEILBER_Row() As BV_ERFBERView.ERFBETEILBERTable.ERFBETEILBERRow
          Get
            Const childTable As String = "ERFBETEILBER"

            ' Name and cast for the ERFBETEILBER table.
            Dim myTable = CType(GetSafeChildTableProperties(childTable), BV_ERFBERView.ERFBETEILBERTable)
            With myTable

              ' prototype - we add a row if it does not exist in child table by calling the getter
              With .IndexContainer.GetIndex(New ModelColumn() {.REFPKEYColumn}).Rows(PKEY)
                ' Without a match, a new row is built and linked to this root row.
                If .Count = 0 Then
                  Dim r As BV_ERFBERView.ERFBETEILBERTable.ERFBETEILBERRow = myTable.NewRow
                  ' A GUID key in "N" format, replacing the RowIdentifier from InitRow.
                  r.PKEY = System.Guid.NewGuid.ToString("N")
                  ' The link back to this root row.
                  r.REFPKEY = Me.PKEY
                  myTable.AddRow(r)
                  Return r
                Else
                  ' With one or more matches, the first is returned.
                  Return CType(.Item(0), BV_ERFBERView.ERFBETEILBERTable.ERFBETEILBERRow)
                End If
              End With
            End With
          End Get
        End Property

        ''' <summary>
        ''' Reads and writes VALUEDB of the ERFBETEILBER child, copying changed writes into VALUE.
        ''' </summary>
        Public Property ERFBETEIL() As String
          Get
            Return ERFBETEILBER_Row.VALUEDB
          End Get
          Set(ByVal Value As String)
            With ERFBETEILBER_Row
              ' Both columns change only when Compare.String reports a difference.
              If Not Compare.String(.VALUEDB, Value) Then
                .VALUEDB = Value
                .VALUE = Value
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Returns VALUE of the ERFBETEILBER child; like the others, this read creates the child
        ''' row if needed.
        ''' </summary>
        Public ReadOnly Property ERFBETEIL_DESC() As String
          Get
            Return ERFBETEILBER_Row.VALUE
          End Get
        End Property
      End Class
    End Class


    ''' <summary>
    ''' Child table for ERFBER values. It has key columns PKEY and REFPKEY, an IDX integer and five
    ''' string columns. Its rows link to BV_ERFBERTable rows through REFPKEY and appear in the view
    ''' as the ERFBER_* columns.
    ''' </summary>
    Public Class ERFBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      'Add table column references as read only public members
      Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      ''' <summary>
      ''' REFPKEY holds the PKEY of the owning root row; BV_ERFBERRow indexes it to find this
      ''' table's row.
      ''' </summary>
      Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
      ''' <summary>
      ''' VALUE through VALUEDB are the five columns CreateColumns wraps; PKEY, REFPKEY and IDX are
      ''' not exposed by the view.
      ''' </summary>
      Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)


      ''' <summary>
      ''' Parameterless constructor used by Clone. It builds the same columns as the parent-bound
      ''' constructor but takes no parent table.
      ''' </summary>
      Protected Sub New()
        MyBase.New("ERFBER")
        Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
        Me.PKEYColumn.IsPKey = True
        Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

        AddColumns()
        InitClass()
      End Sub


      ''' <summary>
      ''' Constructor called from BV_ERFBERTable.CreateChildTables. The name "ERFBER" passed to the
      ''' base is the key under which CreateColumns, CreateRelation and the row accessor find this
      ''' table.
      ''' </summary>
      Public Sub New(ByVal parentTable As BV_ERFBERView.BV_ERFBERTable)
        MyBase.New("ERFBER", parentTable)

        Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
        Me.PKEYColumn.IsPKey = True
        Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Builds a new ERFBERTable with no parent and copies only Expressions and
      ''' ExtendedProperties; this method copies no rows.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Dim table As ObroFen.Data.ModelTable = New ERFBERTable

        Me.Expressions.CopyTo(table.Expressions)
        Me.ExtendedProperties.CopyTo(table.ExtendedProperties)
        Return table
      End Function


      ''' <summary>
      ''' Registers the eight columns in a fixed order, PKEY first. Both constructors call this
      ''' before InitClass.
      ''' </summary>
      Protected Sub AddColumns()

        'Add the columns to the table.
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
      ''' Seeds PKEY with the row's RowIdentifier. Rows created by the root row's accessor then
      ''' replace that key with a GUID.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

        result(Me.PrimaryKeyColumn) = result.RowIdentifier

        Return result

      End Function

      ''' <summary>
      ''' Every new row passes through InitRow.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return Me.InitRow(New ERFBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(ERFBERRow)
        End Get
      End Property

      ''' <summary>
      ''' Marks this table as the REP kind, like the other six child tables.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.REP
        End Get
      End Property

      ''' <summary>
      ''' Typed row of ERFBERTable. Each property casts _container to ERFBERTable to reach its
      ''' column, so the row must belong to that table class.
      ''' </summary>
      Public Class ERFBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As BV_ERFBERView.ERFBERTable)
          MyBase.New(table)
        End Sub


        'Add a property that provides typed access to the column

        Public Property PKEY() As String
          Get
            ' PKEY is the key set to a GUID when the root row's accessor creates this row.
            Return Me.Get(CType(Me._container, BV_ERFBERView.ERFBERTable).PKEYColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(Me._container, BV_ERFBERView.ERFBERTable).PKEYColumn, Value)
          End Set
        End Property

        Public Property REFPKEY() As String
          Get
            ' REFPKEY equals the owning root row's PKEY for rows created through that accessor.
            Return Me.Get(CType(Me._container, BV_ERFBERView.ERFBERTable).REFPKEYColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(Me._container, BV_ERFBERView.ERFBERTable).REFPKEYColumn, Value)
          End Set
        End Property


        Public Property IDX() As Integer
          Get
            Return Me.Get(CType(Me._container, BV_ERFBERView.ERFBERTable).IDXColumn)
          End Get
          Set(ByVal Value As Integer)
            Me.Set(CType(Me._container, BV_ERFBERView.ERFBERTable).IDXColumn, Value)
          End Set
        End Property

        Public Property VALUE() As String
          Get
            ' VALUE is read by the root row's ERF_DESC and set together with VALUEDB by ERF.
            Return Me.Get(CType(Me._container, BV_ERFBERView.ERFBERTable).VALUEColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(Me._container, BV_ERFBERView.ERFBERTable).VALUEColumn, Value)
          End Set
        End Property

        Public Property VALUEFIC() As String
          Get
            Return Me.Get(CType(Me._container, BV_ERFBERView.ERFBERTable).VALUEFICColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(Me._container, BV_ERFBERView.ERFBERTable).VALUEFICColumn, Value)
          End Set
        End Property

        Public Property VALUEQMODE() As String
          Get
            Return Me.Get(CType(Me._container, BV_ERFBERView.ERFBERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(Me._container, BV_ERFBERView.ERFBERTable).VALUEQMODEColumn, Value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.Get(CType(Me._container, BV_ERFBERView.ERFBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(Me._container, BV_ERFBERView.ERFBERTable).VALUEINFOCONDPARAMColumn, Value)
          End Set
        End Property

        Public Property VALUEDB() As String
          Get
            ' VALUEDB is read by the root row's ERF property and compared there before any write.
            Return Me.Get(CType(Me._container, BV_ERFBERView.ERFBERTable).VALUEDBColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(Me._container, BV_ERFBERView.ERFBERTable).VALUEDBColumn, Value)
          End Set
        End Property

      End Class

    End Class

    ''' <summary>
    ''' Child table for ERFVIELZW1BER values, with the same eight columns as ERFBERTable and linked
    ''' the same way through REFPKEY.
    ''' </summary>
    Public Class ERFVIELZW1BERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      'Add table column references as read only public members
      Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
      ''' <summary>
      ''' These five columns appear in the view as the ERFVIELZW1BER_* columns.
      ''' </summary>
      Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)


      ''' <summary>
      ''' Parent-less constructor used by Clone.
      ''' </summary>
      Protected Sub New()
        MyBase.New("ERFVIELZW1BER")
        Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
        Me.PKEYColumn.IsPKey = True
        Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

        AddColumns()
        InitClass()
      End Sub


      ''' <summary>
      ''' The name "ERFVIELZW1BER" passed here must match the lookups in CreateColumns, the relation
      ''' and the root row accessor.
      ''' </summary>
      Public Sub New(ByVal parentTable As BV_ERFBERView.BV_ERFBERTable)
        MyBase.New("ERFVIELZW1BER", parentTable)

        Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
        Me.PKEYColumn.IsPKey = True
        Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Copies Expressions and ExtendedProperties only.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Dim table As ObroFen.Data.ModelTable = New ERFVIELZW1BERTable

        Me.Expressions.CopyTo(table.Expressions)
        Me.ExtendedProperties.CopyTo(table.ExtendedProperties)
        Return table
      End Function


      ''' <summary>
      ''' The same column order as the other child tables.
      ''' </summary>
      Protected Sub AddColumns()

        'Add the columns to the table.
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
      ''' The RowIdentifier becomes the initial PKEY.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

        result(Me.PrimaryKeyColumn) = result.RowIdentifier

        Return result

      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return Me.InitRow(New ERFVIELZW1BERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(ERFVIELZW1BERRow)
        End Get
      End Property

      ''' <summary>
      ''' REP kind.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.REP
        End Get
      End Property

      ''' <summary>
      ''' Typed row of ERFVIELZW1BERTable; properties cast _container to that class.
      ''' </summary>
      Public Class ERFVIELZW1BERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As BV_ERFBERView.ERFVIELZW1BERTable)
          MyBase.New(table)
        End Sub


        'Add a property that provides typed access to the column

        Public Property PKEY() As String
          Get
            Return Me.Get(CType(Me._container, BV_ERFBERView.ERFVIELZW1BERTable).PKEYColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(Me._container, BV_ERFBERView.ERFVIELZW1BERTable).PKEYColumn, Value)
          End Set
        End Property

        Public Property REFPKEY() As String
          Get
            Return Me.Get(CType(Me._container, BV_ERFBERView.ERFVIELZW1BERTable).REFPKEYColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(Me._container, BV_ERFBERView.ERFVIELZW1BERTable).REFPKEYColumn, Value)
          End Set
        End Property


        Public Property IDX() As Integer
          Get
            Return Me.Get(CType(Me._container, BV_ERFBERView.ERFVIELZW1BERTable).IDXColumn)
          End Get
          Set(ByVal Value As Integer)
            Me.Set(CType(Me._container, BV_ERFBERView.ERFVIELZW1BERTable).IDXColumn, Value)
          End Set
        End Property

        Public Property VALUE() As String
          Get
            ' VALUE backs ERFVIELZW1_DESC on the root row.
            Return Me.Get(CType(Me._container, BV_ERFBERView.ERFVIELZW1BERTable).VALUEColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(Me._container, BV_ERFBERView.ERFVIELZW1BERTable).VALUEColumn, Value)
          End Set
        End Property

        Public Property VALUEFIC() As String
          Get
            Return Me.Get(CType(Me._container, BV_ERFBERView.ERFVIELZW1BERTable).VALUEFICColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(Me._container, BV_ERFBERView.ERFVIELZW1BERTable).VALUEFICColumn, Value)
          End Set
        End Property

        Public Property VALUEQMODE() As String
          Get
            Return Me.Get(CType(Me._container, BV_ERFBERView.ERFVIELZW1BERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(Me._container, BV_ERFBERView.ERFVIELZW1BERTable).VALUEQMODEColumn, Value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.Get(CType(Me._container, BV_ERFBERView.ERFVIELZW1BERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(Me._container, BV_ERFBERView.ERFVIELZW1BERTable).VALUEINFOCONDPARAMColumn, Value)
          End Set
        End Property

        Public Property VALUEDB() As String
          Get
            ' VALUEDB backs ERFVIELZW1 on the root row.
            Return Me.Get(CType(Me._container, BV_ERFBERView.ERFVIELZW1BERTable).VALUEDBColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(Me._container, BV_ERFBERView.ERFVIELZW1BERTable).VALUEDBColumn, Value)
          End Set
        End Property

      End Class

    End Class

    ''' <summary>
    ''' Child table for ERFVIELZW2BER values, with the same structure as the other children.
    ''' </summary>
    Public Class ERFVIELZW2BERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      'Add table column references as read only public members
      Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
      ''' <summary>
      ''' These five columns appear in the view under the ERFVIELZW2BER_ prefix.
      ''' </summary>
      Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)


      ''' <summary>
      ''' Used by Clone; no parent table.
      ''' </summary>
      Protected Sub New()
        MyBase.New("ERFVIELZW2BER")
        Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
        Me.PKEYColumn.IsPKey = True
        Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

        AddColumns()
        InitClass()
      End Sub


      ''' <summary>
      ''' Registers under the name "ERFVIELZW2BER" below the given root table.
      ''' </summary>
      Public Sub New(ByVal parentTable As BV_ERFBERView.BV_ERFBERTable)
        MyBase.New("ERFVIELZW2BER", parentTable)

        Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
        Me.PKEYColumn.IsPKey = True
        Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' The new table gets only Expressions and ExtendedProperties from this one.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Dim table As ObroFen.Data.ModelTable = New ERFVIELZW2BERTable

        Me.Expressions.CopyTo(table.Expressions)
        Me.ExtendedProperties.CopyTo(table.ExtendedProperties)
        Return table
      End Function


      ''' <summary>
      ''' The same fixed column order, PKEY first.
      ''' </summary>
      Protected Sub AddColumns()


        'Add the columns to the table.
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
      ''' The initial PKEY comes from RowIdentifier.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

        result(Me.PrimaryKeyColumn) = result.RowIdentifier

        Return result

      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return Me.InitRow(New ERFVIELZW2BERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(ERFVIELZW2BERRow)
        End Get
      End Property

      ''' <summary>
      ''' REP kind.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.REP
        End Get
      End Property

      ''' <summary>
      ''' Typed row of ERFVIELZW2BERTable.
      ''' </summary>
      Public Class ERFVIELZW2BERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As BV_ERFBERView.ERFVIELZW2BERTable)
          MyBase.New(table)
        End Sub


        'Add a property that provides typed access to the column

        Public Property PKEY() As String
          Get
            Return Me.Get(CType(Me._container, BV_ERFBERView.ERFVIELZW2BERTable).PKEYColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(Me._container, BV_ERFBERView.ERFVIELZW2BERTable).PKEYColumn, Value)
          End Set
        End Property

        Public Property REFPKEY() As String
          Get
            Return Me.Get(CType(Me._container, BV_ERFBERView.ERFVIELZW2BERTable).REFPKEYColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(Me._container, BV_ERFBERView.ERFVIELZW2BERTable).REFPKEYColumn, Value)
          End Set
        End Property


        Public Property IDX() As Integer
          Get
            Return Me.Get(CType(Me._container, BV_ERFBERView.ERFVIELZW2BERTable).IDXColumn)
          End Get
          Set(ByVal Value As Integer)
            Me.Set(CType(Me._container, BV_ERFBERView.ERFVIELZW2BERTable).IDXColumn, Value)
          End Set
        End Property

        Public Property VALUE() As String
          Get
            ' VALUE backs ERFVIELZW2_DESC on the root row.
            Return Me.Get(CType(Me._container, BV_ERFBERView.ERFVIELZW2BERTable).VALUEColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(Me._container, BV_ERFBERView.ERFVIELZW2BERTable).VALUEColumn, Value)
          End Set
        End Property

        Public Property VALUEFIC() As String
          Get
            Return Me.Get(CType(Me._container, BV_ERFBERView.ERFVIELZW2BERTable).VALUEFICColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(Me._container, BV_ERFBERView.ERFVIELZW2BERTable).VALUEFICColumn, Value)
          End Set
        End Property

        Public Property VALUEQMODE() As String
          Get
            Return Me.Get(CType(Me._container, BV_ERFBERView.ERFVIELZW2BERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(Me._container, BV_ERFBERView.ERFVIELZW2BERTable).VALUEQMODEColumn, Value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.Get(CType(Me._container, BV_ERFBERView.ERFVIELZW2BERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(Me._container, BV_ERFBERView.ERFVIELZW2BERTable).VALUEINFOCONDPARAMColumn, Value)
          End Set
        End Property

        Public Property VALUEDB() As String
          Get
            ' VALUEDB backs ERFVIELZW2 on the root row.
            Return Me.Get(CType(Me._container, BV_ERFBERView.ERFVIELZW2BERTable).VALUEDBColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(Me._container, BV_ERFBERView.ERFVIELZW2BERTable).VALUEDBColumn, Value)
          End Set
        End Property

      End Class

    End Class

    ''' <summary>
    ''' Child table for ANTFAK1BER values, with the same eight columns as the other children.
    ''' </summary>
    Public Class ANTFAK1BERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      'Add table column references as read only public members
      Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
      ''' <summary>
      ''' These five columns appear in the view as the ANTFAK1BER_* columns.
      ''' </summary>
      Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)


      ''' <summary>
      ''' Used by Clone; builds columns without a parent table.
      ''' </summary>
      Protected Sub New()
        MyBase.New("ANTFAK1BER")
        Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
        Me.PKEYColumn.IsPKey = True
        Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

        AddColumns()
        InitClass()
      End Sub


      ''' <summary>
      ''' Registers under the name "ANTFAK1BER", which CreateRelation joins to the root PKEY.
      ''' </summary>
      Public Sub New(ByVal parentTable As BV_ERFBERView.BV_ERFBERTable)
        MyBase.New("ANTFAK1BER", parentTable)

        Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
        Me.PKEYColumn.IsPKey = True
        Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Copies Expressions and ExtendedProperties into a new ANTFAK1BERTable.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Dim table As ObroFen.Data.ModelTable = New ANTFAK1BERTable

        Me.Expressions.CopyTo(table.Expressions)
        Me.ExtendedProperties.CopyTo(table.ExtendedProperties)
        Return table
      End Function


      ''' <summary>
      ''' The fixed column order shared by all seven child tables.
      ''' </summary>
      Protected Sub AddColumns()

        'Add the columns to the table.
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
      ''' The RowIdentifier becomes the initial PKEY.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

        result(Me.PrimaryKeyColumn) = result.RowIdentifier

        Return result

      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return Me.InitRow(New ANTFAK1BERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(ANTFAK1BERRow)
        End Get
      End Property

      ''' <summary>
      ''' REP kind.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.REP
        End Get
      End Property

      ''' <summary>
      ''' Typed row of ANTFAK1BERTable.
      ''' </summary>
      Public Class ANTFAK1BERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As BV_ERFBERView.ANTFAK1BERTable)
          MyBase.New(table)
        End Sub


        'Add a property that provides typed access to the column

        Public Property PKEY() As String
          Get
            Return Me.Get(CType(Me._container, BV_ERFBERView.ANTFAK1BERTable).PKEYColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(Me._container, BV_ERFBERView.ANTFAK1BERTable).PKEYColumn, Value)
          End Set
        End Property

        Public Property REFPKEY() As String
          Get
            Return Me.Get(CType(Me._container, BV_ERFBERView.ANTFAK1BERTable).REFPKEYColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(Me._container, BV_ERFBERView.ANTFAK1BERTable).REFPKEYColumn, Value)
          End Set
        End Property


        Public Property IDX() As Integer
          Get
            Return Me.Get(CType(Me._container, BV_ERFBERView.ANTFAK1BERTable).IDXColumn)
          End Get
          Set(ByVal Value As Integer)
            Me.Set(CType(Me._container, BV_ERFBERView.ANTFAK1BERTable).IDXColumn, Value)
          End Set
        End Property

        Public Property VALUE() As String
          Get
            ' VALUE backs ANTFAK1_DESC on the root row.
            Return Me.Get(CType(Me._container, BV_ERFBERView.ANTFAK1BERTable).VALUEColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(Me._container, BV_ERFBERView.ANTFAK1BERTable).VALUEColumn, Value)
          End Set
        End Property

        Public Property VALUEFIC() As String
          Get
            Return Me.Get(CType(Me._container, BV_ERFBERView.ANTFAK1BERTable).VALUEFICColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(Me._container, BV_ERFBERView.ANTFAK1BERTable).VALUEFICColumn, Value)
          End Set
        End Property

        Public Property VALUEQMODE() As String
          Get
            Return Me.Get(CType(Me._container, BV_ERFBERView.ANTFAK1BERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(Me._container, BV_ERFBERView.ANTFAK1BERTable).VALUEQMODEColumn, Value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.Get(CType(Me._container, BV_ERFBERView.ANTFAK1BERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(Me._container, BV_ERFBERView.ANTFAK1BERTable).VALUEINFOCONDPARAMColumn, Value)
          End Set
        End Property

        Public Property VALUEDB() As String
          Get
            ' VALUEDB backs ANTFAK1 on the root row.
            Return Me.Get(CType(Me._container, BV_ERFBERView.ANTFAK1BERTable).VALUEDBColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(Me._container, BV_ERFBERView.ANTFAK1BERTable).VALUEDBColumn, Value)
          End Set
        End Property

      End Class

    End Class

    ''' <summary>
    ''' Child table for ANTFAK2BER values, with the same structure.
    ''' </summary>
    Public Class ANTFAK2BERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      'Add table column references as read only public members
      Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
      ''' <summary>
      ''' These five columns appear in the view under the ANTFAK2BER_ prefix.
      ''' </summary>
      Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)


      ''' <summary>
      ''' Used by Clone; no parent.
      ''' </summary>
      Protected Sub New()
        MyBase.New("ANTFAK2BER")
        Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
        Me.PKEYColumn.IsPKey = True
        Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

        AddColumns()
        InitClass()
      End Sub


      ''' <summary>
      ''' Registers under the name "ANTFAK2BER" below the root table.
      ''' </summary>
      Public Sub New(ByVal parentTable As BV_ERFBERView.BV_ERFBERTable)
        MyBase.New("ANTFAK2BER", parentTable)

        Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
        Me.PKEYColumn.IsPKey = True
        Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Copies Expressions and ExtendedProperties only.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Dim table As ObroFen.Data.ModelTable = New ANTFAK2BERTable

        Me.Expressions.CopyTo(table.Expressions)
        Me.ExtendedProperties.CopyTo(table.ExtendedProperties)
        Return table
      End Function


      ''' <summary>
      ''' Same column order as the other children.
      ''' </summary>
      Protected Sub AddColumns()

        'Add the columns to the table.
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
      ''' The initial PKEY comes from RowIdentifier.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

        result(Me.PrimaryKeyColumn) = result.RowIdentifier

        Return result

      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return Me.InitRow(New ANTFAK2BERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(ANTFAK2BERRow)
        End Get
      End Property

      ''' <summary>
      ''' REP kind.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.REP
        End Get
      End Property

      ''' <summary>
      ''' Typed row of ANTFAK2BERTable.
      ''' </summary>
      Public Class ANTFAK2BERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As BV_ERFBERView.ANTFAK2BERTable)
          MyBase.New(table)
        End Sub


        'Add a property that provides typed access to the column

        Public Property PKEY() As String
          Get
            Return Me.Get(CType(Me._container, BV_ERFBERView.ANTFAK2BERTable).PKEYColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(Me._container, BV_ERFBERView.ANTFAK2BERTable).PKEYColumn, Value)
          End Set
        End Property

        Public Property REFPKEY() As String
          Get
            Return Me.Get(CType(Me._container, BV_ERFBERView.ANTFAK2BERTable).REFPKEYColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(Me._container, BV_ERFBERView.ANTFAK2BERTable).REFPKEYColumn, Value)
          End Set
        End Property


        Public Property IDX() As Integer
          Get
            Return Me.Get(CType(Me._container, BV_ERFBERView.ANTFAK2BERTable).IDXColumn)
          End Get
          Set(ByVal Value As Integer)
            Me.Set(CType(Me._container, BV_ERFBERView.ANTFAK2BERTable).IDXColumn, Value)
          End Set
        End Property

        Public Property VALUE() As String
          Get
            ' VALUE backs ANTFAK2_DESC on the root row.
            Return Me.Get(CType(Me._container, BV_ERFBERView.ANTFAK2BERTable).VALUEColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(Me._container, BV_ERFBERView.ANTFAK2BERTable).VALUEColumn, Value)
          End Set
        End Property

        Public Property VALUEFIC() As String
          Get
            Return Me.Get(CType(Me._container, BV_ERFBERView.ANTFAK2BERTable).VALUEFICColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(Me._container, BV_ERFBERView.ANTFAK2BERTable).VALUEFICColumn, Value)
          End Set
        End Property

        Public Property VALUEQMODE() As String
          Get
            Return Me.Get(CType(Me._container, BV_ERFBERView.ANTFAK2BERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(Me._container, BV_ERFBERView.ANTFAK2BERTable).VALUEQMODEColumn, Value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.Get(CType(Me._container, BV_ERFBERView.ANTFAK2BERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(Me._container, BV_ERFBERView.ANTFAK2BERTable).VALUEINFOCONDPARAMColumn, Value)
          End Set
        End Property

        Public Property VALUEDB() As String
          Get
            ' VALUEDB backs ANTFAK2 on the root row.
            Return Me.Get(CType(Me._container, BV_ERFBERView.ANTFAK2BERTable).VALUEDBColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(Me._container, BV_ERFBERView.ANTFAK2BERTable).VALUEDBColumn, Value)
          End Set
        End Property

      End Class

    End Class

    ''' <summary>
    ''' Child table for ANTFAK3BER values, with the same structure.
    ''' </summary>
    Public Class ANTFAK3BERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      'Add table column references as read only public members
      Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
      ''' <summary>
      ''' These five columns appear in the view as the ANTFAK3BER_* columns.
      ''' </summary>
      Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)


      ''' <summary>
      ''' Used by Clone; no parent.
      ''' </summary>
      Protected Sub New()
        MyBase.New("ANTFAK3BER")
        Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
        Me.PKEYColumn.IsPKey = True
        Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

        AddColumns()
        InitClass()
      End Sub


      ''' <summary>
      ''' Registers under the name "ANTFAK3BER".
      ''' </summary>
      Public Sub New(ByVal parentTable As BV_ERFBERView.BV_ERFBERTable)
        MyBase.New("ANTFAK3BER", parentTable)

        Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
        Me.PKEYColumn.IsPKey = True
        Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Copies Expressions and ExtendedProperties only.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Dim table As ObroFen.Data.ModelTable = New ANTFAK3BERTable

        Me.Expressions.CopyTo(table.Expressions)
        Me.ExtendedProperties.CopyTo(table.ExtendedProperties)
        Return table
      End Function


      ''' <summary>
      ''' Same fixed column order.
      ''' </summary>
      Protected Sub AddColumns()

        'Add the columns to the table.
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
      ''' The initial PKEY comes from RowIdentifier.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

        result(Me.PrimaryKeyColumn) = result.RowIdentifier

        Return result

      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return Me.InitRow(New ANTFAK3BERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(ANTFAK3BERRow)
        End Get
      End Property

      ''' <summary>
      ''' REP kind.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.REP
        End Get
      End Property

      ''' <summary>
      ''' Typed row of ANTFAK3BERTable.
      ''' </summary>
      Public Class ANTFAK3BERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As BV_ERFBERView.ANTFAK3BERTable)
          MyBase.New(table)
        End Sub


        'Add a property that provides typed access to the column

        Public Property PKEY() As String
          Get
            Return Me.Get(CType(Me._container, BV_ERFBERView.ANTFAK3BERTable).PKEYColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(Me._container, BV_ERFBERView.ANTFAK3BERTable).PKEYColumn, Value)
          End Set
        End Property

        Public Property REFPKEY() As String
          Get
            Return Me.Get(CType(Me._container, BV_ERFBERView.ANTFAK3BERTable).REFPKEYColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(Me._container, BV_ERFBERView.ANTFAK3BERTable).REFPKEYColumn, Value)
          End Set
        End Property


        Public Property IDX() As Integer
          Get
            Return Me.Get(CType(Me._container, BV_ERFBERView.ANTFAK3BERTable).IDXColumn)
          End Get
          Set(ByVal Value As Integer)
            Me.Set(CType(Me._container, BV_ERFBERView.ANTFAK3BERTable).IDXColumn, Value)
          End Set
        End Property

        Public Property VALUE() As String
          Get
            ' VALUE backs ANTFAK3_DESC on the root row.
            Return Me.Get(CType(Me._container, BV_ERFBERView.ANTFAK3BERTable).VALUEColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(Me._container, BV_ERFBERView.ANTFAK3BERTable).VALUEColumn, Value)
          End Set
        End Property

        Public Property VALUEFIC() As String
          Get
            Return Me.Get(CType(Me._container, BV_ERFBERView.ANTFAK3BERTable).VALUEFICColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(Me._container, BV_ERFBERView.ANTFAK3BERTable).VALUEFICColumn, Value)
          End Set
        End Property

        Public Property VALUEQMODE() As String
          Get
            Return Me.Get(CType(Me._container, BV_ERFBERView.ANTFAK3BERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(Me._container, BV_ERFBERView.ANTFAK3BERTable).VALUEQMODEColumn, Value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.Get(CType(Me._container, BV_ERFBERView.ANTFAK3BERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(Me._container, BV_ERFBERView.ANTFAK3BERTable).VALUEINFOCONDPARAMColumn, Value)
          End Set
        End Property

        Public Property VALUEDB() As String
          Get
            ' VALUEDB backs ANTFAK3 on the root row.
            Return Me.Get(CType(Me._container, BV_ERFBERView.ANTFAK3BERTable).VALUEDBColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(Me._container, BV_ERFBERView.ANTFAK3BERTable).VALUEDBColumn, Value)
          End Set
        End Property

      End Class

    End Class

    ''' <summary>
    ''' Child table for ERFBETEILBER values, the last of the seven, with the same structure as the
    ''' others.
    ''' </summary>
    Public Class ERFBETEILBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      'Add table column references as read only public members
      Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
      ''' <summary>
      ''' These five columns are the last five columns of the view.
      ''' </summary>
      Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)


      ''' <summary>
      ''' Used by Clone; no parent.
      ''' </summary>
      Protected Sub New()
        MyBase.New("ERFBETEILBER")
        Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
        Me.PKEYColumn.IsPKey = True
        Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

        AddColumns()
        InitClass()
      End Sub


      ''' <summary>
      ''' Registers under the name "ERFBETEILBER", the last child that CreateChildTables creates.
      ''' </summary>
      Public Sub New(ByVal parentTable As BV_ERFBERView.BV_ERFBERTable)
        MyBase.New("ERFBETEILBER", parentTable)

        Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
        Me.PKEYColumn.IsPKey = True
        Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Copies Expressions and ExtendedProperties only.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Dim table As ObroFen.Data.ModelTable = New ERFBETEILBERTable

        Me.Expressions.CopyTo(table.Expressions)
        Me.ExtendedProperties.CopyTo(table.ExtendedProperties)
        Return table
      End Function


      ''' <summary>
      ''' Same fixed column order.
      ''' </summary>
      Protected Sub AddColumns()

        'Add the columns to the table.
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
      ''' The initial PKEY comes from RowIdentifier; the root row's accessor replaces it with a
      ''' GUID.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

        result(Me.PrimaryKeyColumn) = result.RowIdentifier

        Return result

      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return Me.InitRow(New ERFBETEILBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(ERFBETEILBERRow)
        End Get
      End Property

      ''' <summary>
      ''' REP kind.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.REP
        End Get
      End Property

      ''' <summary>
      ''' Typed row of ERFBETEILBERTable.
      ''' </summary>
      Public Class ERFBETEILBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As BV_ERFBERView.ERFBETEILBERTable)
          MyBase.New(table)
        End Sub


        'Add a property that provides typed access to the column

        Public Property PKEY() As String
          Get
            Return Me.Get(CType(Me._container, BV_ERFBERView.ERFBETEILBERTable).PKEYColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(Me._container, BV_ERFBERView.ERFBETEILBERTable).PKEYColumn, Value)
          End Set
        End Property

        Public Property REFPKEY() As String
          Get
            Return Me.Get(CType(Me._container, BV_ERFBERView.ERFBETEILBERTable).REFPKEYColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(Me._container, BV_ERFBERView.ERFBETEILBERTable).REFPKEYColumn, Value)
          End Set
        End Property


        Public Property IDX() As Integer
          Get
            Return Me.Get(CType(Me._container, BV_ERFBERView.ERFBETEILBERTable).IDXColumn)
          End Get
          Set(ByVal Value As Integer)
            Me.Set(CType(Me._container, BV_ERFBERView.ERFBETEILBERTable).IDXColumn, Value)
          End Set
        End Property

        Public Property VALUE() As String
          Get
            ' VALUE backs ERFBETEIL_DESC on the root row.
            Return Me.Get(CType(Me._container, BV_ERFBERView.ERFBETEILBERTable).VALUEColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(Me._container, BV_ERFBERView.ERFBETEILBERTable).VALUEColumn, Value)
          End Set
        End Property

        Public Property VALUEFIC() As String
          Get
            Return Me.Get(CType(Me._container, BV_ERFBERView.ERFBETEILBERTable).VALUEFICColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(Me._container, BV_ERFBERView.ERFBETEILBERTable).VALUEFICColumn, Value)
          End Set
        End Property

        Public Property VALUEQMODE() As String
          Get
            Return Me.Get(CType(Me._container, BV_ERFBERView.ERFBETEILBERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(Me._container, BV_ERFBERView.ERFBETEILBERTable).VALUEQMODEColumn, Value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.Get(CType(Me._container, BV_ERFBERView.ERFBETEILBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(Me._container, BV_ERFBERView.ERFBETEILBERTable).VALUEINFOCONDPARAMColumn, Value)
          End Set
        End Property

        Public Property VALUEDB() As String
          Get
            ' VALUEDB backs ERFBETEIL on the root row.
            Return Me.Get(CType(Me._container, BV_ERFBERView.ERFBETEILBERTable).VALUEDBColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(Me._container, BV_ERFBERView.ERFBETEILBERTable).VALUEDBColumn, Value)
          End Set
        End Property

      End Class

    End Class

#End Region

  End Class

End Namespace
