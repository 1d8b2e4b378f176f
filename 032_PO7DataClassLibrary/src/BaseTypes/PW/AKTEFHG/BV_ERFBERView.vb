' Defines a view model over a base table in which each row owns one row in each of seven child
' tables: ERFBER, ERFVIELZW1BER, ERFVIELZW2BER, ANTFAK1BER, ANTFAK2BER, ANTFAK3BER and
' ERFBETEILBER. All seven child tables share the same eight columns. BV_ERFBERTable builds those
' child tables in its parent-linked constructor and links each one to itself by a relation from
' its PKEY to the child's REFPKEY. Its row class reaches a child row through an index on REFPKEY
' and creates and adds that row the first time it is asked for. BV_ERFBERView flattens five string
' columns of every child table into 35 view columns and wraps each inner row in a
' BV_ERFBERRowView, whose properties read and write through those columns. The child tables must
' already be registered by name when the view's CreateColumns runs, because it fetches and casts
' them from _tables.
Imports System.ComponentModel

Imports PatConstants
Imports ObroFen
Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Interfaces
Imports ObroFen.Data.Specialized


Namespace BaseTypes.PW.AKTEFHG

	Partial Public Class BV_ERFBERView
	Inherits Data.Specialized.ModelView

#Region "Constructors"

     ''' <summary>
     ''' Builds the view directly over a BV_ERFBERTable with no parent row; CreateView uses this
     ''' form when it receives no parent row. The same fixed name goes to the base constructor from
     ''' all five overloads, so every view of this kind carries that name whatever it is attached
     ''' to.
     ''' </summary>
     Public Sub New(ByVal mt as BV_ERFBERTable)
        	MyBase.New("P5AKTE_BV_ERFBER", mt)
     End Sub

     ''' <summary>
     ''' Builds the view scoped to one P5AKTE row view, passing the parent row and the relation
     ''' unchanged to the base class. CreateView picks this overload when the run-time type of the
     ''' parent row is P5AKTEView.P5AKTERowView.
     ''' </summary>
     Public Sub New(ByVal parentRow as P5AKTEView.P5AKTERowView, ByVal relation as ModelRelation)
        	MyBase.New("P5AKTE_BV_ERFBER", parentRow, relation)
     End Sub

     ''' <summary>
     ''' Same as the row-view overload but accepts the underlying P5AKTERow itself, so a caller
     ''' holding the raw row does not have to wrap it first. Overloads are chosen by static type,
     ''' which is why CreateView casts to the exact type before calling.
     ''' </summary>
     Public Sub New(ByVal parentRow as P5AKTEView.P5AKTETable.P5AKTERow, ByVal relation as ModelRelation)
        	MyBase.New("P5AKTE_BV_ERFBER", parentRow, relation)
     End Sub

     ''' <summary>
     ''' Accepts a BV_ERFBERRowView as parent, so a view of this kind can also be opened beneath a
     ''' row of the same kind; the name handed to the base class is the same as for a P5AKTE parent.
     ''' </summary>
     Public Sub New(ByVal parentRow as BV_ERFBERRowView, ByVal relation as ModelRelation)
        	MyBase.New("P5AKTE_BV_ERFBER", parentRow, relation)
     End Sub

     ''' <summary>
     ''' Raw-row counterpart of the previous overload, taking a BV_ERFBERRow directly instead of its
     ''' row view.
     ''' </summary>
     Public Sub New(ByVal parentRow as BV_ERFBERTable.BV_ERFBERRow, ByVal relation as ModelRelation)
        	MyBase.New("P5AKTE_BV_ERFBER", parentRow, relation)
     End Sub


#End Region

	#Region "Create Columns"

     ''' <summary>
     ''' Builds the 35 flattened view columns. For each of the seven child tables it takes VALUE,
     ''' VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB, in that order, and wraps each one as
     ''' a string ModelColumn whose source is the child table's column. The children's IDX, PKEY and
     ''' REFPKEY are not carried into the view. The order of the Add calls is the order in which the
     ''' columns appear in the view's Columns collection.
     ''' </summary>
     Protected Overrides Sub CreateColumns()

        ' This depends on the seven child tables being present in _tables under exactly these
        ' names. The parent-linked constructor of BV_ERFBERTable creates them with these names;
        ' the parameterless constructor used by Clone does not create them. DirectCast throws
        ' InvalidCastException if an entry under one of these names is a table of another class.
        Dim parentTable_ERFBER as ERFBERTable = DirectCast(_tables.Value("ERFBER"), ERFBERTable)
        Dim parentTable_ERFVIELZW1BER as ERFVIELZW1BERTable = DirectCast(_tables.Value("ERFVIELZW1BER"), ERFVIELZW1BERTable)
        Dim parentTable_ERFVIELZW2BER as ERFVIELZW2BERTable = DirectCast(_tables.Value("ERFVIELZW2BER"), ERFVIELZW2BERTable)
        Dim parentTable_ANTFAK1BER as ANTFAK1BERTable = DirectCast(_tables.Value("ANTFAK1BER"), ANTFAK1BERTable)
        Dim parentTable_ANTFAK2BER as ANTFAK2BERTable = DirectCast(_tables.Value("ANTFAK2BER"), ANTFAK2BERTable)
        Dim parentTable_ANTFAK3BER as ANTFAK3BERTable = DirectCast(_tables.Value("ANTFAK3BER"), ANTFAK3BERTable)
        Dim parentTable_ERFBETEILBER as ERFBETEILBERTable = DirectCast(_tables.Value("ERFBETEILBER"), ERFBETEILBERTable)

        ' All 35 columns follow one form: a name, a source column and two Nothing arguments. Only
        ' the name and the source differ. The name is always the child table name, an underscore
        ' and the source column name, so ERFBER joined with VALUE gives ERFBER_VALUE.
        _ERFBER_VALUEColumn = New Data.Generic.ModelColumn(Of String, String)( _
                    "ERFBER_VALUE", _
                    parentTable_ERFBER.VALUEColumn, _
                    Nothing, _
                    Nothing)
        ' The backing field is assigned before Columns.Add, so the public ERFBER_VALUEColumn
        ' property already returns this column once it is part of the view.
        Columns.Add( _ERFBER_VALUEColumn)

        ' VALUEFIC of ERFBER becomes ERFBER_VALUEFIC. The row view later reads and writes this
        ' column through the property of the same name.
        _ERFBER_VALUEFICColumn = New Data.Generic.ModelColumn(Of String, String)( _
                    "ERFBER_VALUEFIC", _
                    parentTable_ERFBER.VALUEFICColumn, _
                    Nothing, _
                    Nothing)
        Columns.Add( _ERFBER_VALUEFICColumn)

        ' VALUEQMODE is carried over under the prefixed name in the same way; the view keeps no
        ' data of its own for it beyond what the source column supplies.
        _ERFBER_VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String, String)( _
                    "ERFBER_VALUEQMODE", _
                    parentTable_ERFBER.VALUEQMODEColumn, _
                    Nothing, _
                    Nothing)
        Columns.Add( _ERFBER_VALUEQMODEColumn)

        ' VALUEINFOCONDPARAM becomes the longest column name in each block,
        ' ERFBER_VALUEINFOCONDPARAM here. The name string and the field name must stay identical
        ' apart from the leading underscore and the Column suffix.
        _ERFBER_VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String, String)( _
                    "ERFBER_VALUEINFOCONDPARAM", _
                    parentTable_ERFBER.VALUEINFOCONDPARAMColumn, _
                    Nothing, _
                    Nothing)
        Columns.Add( _ERFBER_VALUEINFOCONDPARAMColumn)

        ' VALUEDB is the column that BV_ERFBERRow.ERF reads, and that its setter writes together
        ' with VALUE. In the view it is exposed as ERFBER_VALUEDB, which the row view labels with
        ' the bare name ERFBER.
        _ERFBER_VALUEDBColumn = New Data.Generic.ModelColumn(Of String, String)( _
                    "ERFBER_VALUEDB", _
                    parentTable_ERFBER.VALUEDBColumn, _
                    Nothing, _
                    Nothing)
        Columns.Add( _ERFBER_VALUEDBColumn)

        ' Second block: the same five columns, now taken from the ERFVIELZW1BER table fetched
        ' above and prefixed with ERFVIELZW1BER_.
        _ERFVIELZW1BER_VALUEColumn = New Data.Generic.ModelColumn(Of String, String)( _
                    "ERFVIELZW1BER_VALUE", _
                    parentTable_ERFVIELZW1BER.VALUEColumn, _
                    Nothing, _
                    Nothing)
        Columns.Add( _ERFVIELZW1BER_VALUEColumn)

        _ERFVIELZW1BER_VALUEFICColumn = New Data.Generic.ModelColumn(Of String, String)( _
                    "ERFVIELZW1BER_VALUEFIC", _
                    parentTable_ERFVIELZW1BER.VALUEFICColumn, _
                    Nothing, _
                    Nothing)
        Columns.Add( _ERFVIELZW1BER_VALUEFICColumn)

        _ERFVIELZW1BER_VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String, String)( _
                    "ERFVIELZW1BER_VALUEQMODE", _
                    parentTable_ERFVIELZW1BER.VALUEQMODEColumn, _
                    Nothing, _
                    Nothing)
        Columns.Add( _ERFVIELZW1BER_VALUEQMODEColumn)

        _ERFVIELZW1BER_VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String, String)( _
                    "ERFVIELZW1BER_VALUEINFOCONDPARAM", _
                    parentTable_ERFVIELZW1BER.VALUEINFOCONDPARAMColumn, _
                    Nothing, _
                    Nothing)
        Columns.Add( _ERFVIELZW1BER_VALUEINFOCONDPARAMColumn)

        ' Closes the ERFVIELZW1BER block; after it the view holds 10 of its 35 flattened columns.
        _ERFVIELZW1BER_VALUEDBColumn = New Data.Generic.ModelColumn(Of String, String)( _
                    "ERFVIELZW1BER_VALUEDB", _
                    parentTable_ERFVIELZW1BER.VALUEDBColumn, _
                    Nothing, _
                    Nothing)
        Columns.Add( _ERFVIELZW1BER_VALUEDBColumn)

        ' Third block, from ERFVIELZW2BER. The source columns come from a different table
        ' instance, even though the field names VALUEColumn and the others are the same in every
        ' child class.
        _ERFVIELZW2BER_VALUEColumn = New Data.Generic.ModelColumn(Of String, String)( _
                    "ERFVIELZW2BER_VALUE", _
                    parentTable_ERFVIELZW2BER.VALUEColumn, _
                    Nothing, _
                    Nothing)
        Columns.Add( _ERFVIELZW2BER_VALUEColumn)

        _ERFVIELZW2BER_VALUEFICColumn = New Data.Generic.ModelColumn(Of String, String)( _
                    "ERFVIELZW2BER_VALUEFIC", _
                    parentTable_ERFVIELZW2BER.VALUEFICColumn, _
                    Nothing, _
                    Nothing)
        Columns.Add( _ERFVIELZW2BER_VALUEFICColumn)

        _ERFVIELZW2BER_VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String, String)( _
                    "ERFVIELZW2BER_VALUEQMODE", _
                    parentTable_ERFVIELZW2BER.VALUEQMODEColumn, _
                    Nothing, _
                    Nothing)
        Columns.Add( _ERFVIELZW2BER_VALUEQMODEColumn)

        _ERFVIELZW2BER_VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String, String)( _
                    "ERFVIELZW2BER_VALUEINFOCONDPARAM", _
                    parentTable_ERFVIELZW2BER.VALUEINFOCONDPARAMColumn, _
                    Nothing, _
                    Nothing)
        Columns.Add( _ERFVIELZW2BER_VALUEINFOCONDPARAMColumn)

        _ERFVIELZW2BER_VALUEDBColumn = New Data.Generic.ModelColumn(Of String, String)( _
                    "ERFVIELZW2BER_VALUEDB", _
                    parentTable_ERFVIELZW2BER.VALUEDBColumn, _
                    Nothing, _
                    Nothing)
        Columns.Add( _ERFVIELZW2BER_VALUEDBColumn)

        ' Fourth block, from ANTFAK1BER, keeping the same five-column order as the blocks before
        ' it.
        _ANTFAK1BER_VALUEColumn = New Data.Generic.ModelColumn(Of String, String)( _
                    "ANTFAK1BER_VALUE", _
                    parentTable_ANTFAK1BER.VALUEColumn, _
                    Nothing, _
                    Nothing)
        Columns.Add( _ANTFAK1BER_VALUEColumn)

        _ANTFAK1BER_VALUEFICColumn = New Data.Generic.ModelColumn(Of String, String)( _
                    "ANTFAK1BER_VALUEFIC", _
                    parentTable_ANTFAK1BER.VALUEFICColumn, _
                    Nothing, _
                    Nothing)
        Columns.Add( _ANTFAK1BER_VALUEFICColumn)

        _ANTFAK1BER_VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String, String)( _
                    "ANTFAK1BER_VALUEQMODE", _
                    parentTable_ANTFAK1BER.VALUEQMODEColumn, _
                    Nothing, _
                    Nothing)
        Columns.Add( _ANTFAK1BER_VALUEQMODEColumn)

        _ANTFAK1BER_VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String, String)( _
                    "ANTFAK1BER_VALUEINFOCONDPARAM", _
                    parentTable_ANTFAK1BER.VALUEINFOCONDPARAMColumn, _
                    Nothing, _
                    Nothing)
        Columns.Add( _ANTFAK1BER_VALUEINFOCONDPARAMColumn)

        _ANTFAK1BER_VALUEDBColumn = New Data.Generic.ModelColumn(Of String, String)( _
                    "ANTFAK1BER_VALUEDB", _
                    parentTable_ANTFAK1BER.VALUEDBColumn, _
                    Nothing, _
                    Nothing)
        Columns.Add( _ANTFAK1BER_VALUEDBColumn)

        ' Fifth block, from ANTFAK2BER; by the end of it 25 columns have been added.
        _ANTFAK2BER_VALUEColumn = New Data.Generic.ModelColumn(Of String, String)( _
                    "ANTFAK2BER_VALUE", _
                    parentTable_ANTFAK2BER.VALUEColumn, _
                    Nothing, _
                    Nothing)
        Columns.Add( _ANTFAK2BER_VALUEColumn)

        _ANTFAK2BER_VALUEFICColumn = New Data.Generic.ModelColumn(Of String, String)( _
                    "ANTFAK2BER_VALUEFIC", _
                    parentTable_ANTFAK2BER.VALUEFICColumn, _
                    Nothing, _
                    Nothing)
        Columns.Add( _ANTFAK2BER_VALUEFICColumn)

        _ANTFAK2BER_VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String, String)( _
                    "ANTFAK2BER_VALUEQMODE", _
                    parentTable_ANTFAK2BER.VALUEQMODEColumn, _
                    Nothing, _
                    Nothing)
        Columns.Add( _ANTFAK2BER_VALUEQMODEColumn)

        _ANTFAK2BER_VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String, String)( _
                    "ANTFAK2BER_VALUEINFOCONDPARAM", _
                    parentTable_ANTFAK2BER.VALUEINFOCONDPARAMColumn, _
                    Nothing, _
                    Nothing)
        Columns.Add( _ANTFAK2BER_VALUEINFOCONDPARAMColumn)

        _ANTFAK2BER_VALUEDBColumn = New Data.Generic.ModelColumn(Of String, String)( _
                    "ANTFAK2BER_VALUEDB", _
                    parentTable_ANTFAK2BER.VALUEDBColumn, _
                    Nothing, _
                    Nothing)
        Columns.Add( _ANTFAK2BER_VALUEDBColumn)

        ' Sixth block, from ANTFAK3BER, again five columns with the ANTFAK3BER_ prefix.
        _ANTFAK3BER_VALUEColumn = New Data.Generic.ModelColumn(Of String, String)( _
                    "ANTFAK3BER_VALUE", _
                    parentTable_ANTFAK3BER.VALUEColumn, _
                    Nothing, _
                    Nothing)
        Columns.Add( _ANTFAK3BER_VALUEColumn)

        _ANTFAK3BER_VALUEFICColumn = New Data.Generic.ModelColumn(Of String, String)( _
                    "ANTFAK3BER_VALUEFIC", _
                    parentTable_ANTFAK3BER.VALUEFICColumn, _
                    Nothing, _
                    Nothing)
        Columns.Add( _ANTFAK3BER_VALUEFICColumn)

        _ANTFAK3BER_VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String, String)( _
                    "ANTFAK3BER_VALUEQMODE", _
                    parentTable_ANTFAK3BER.VALUEQMODEColumn, _
                    Nothing, _
                    Nothing)
        Columns.Add( _ANTFAK3BER_VALUEQMODEColumn)

        _ANTFAK3BER_VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String, String)( _
                    "ANTFAK3BER_VALUEINFOCONDPARAM", _
                    parentTable_ANTFAK3BER.VALUEINFOCONDPARAMColumn, _
                    Nothing, _
                    Nothing)
        Columns.Add( _ANTFAK3BER_VALUEINFOCONDPARAMColumn)

        _ANTFAK3BER_VALUEDBColumn = New Data.Generic.ModelColumn(Of String, String)( _
                    "ANTFAK3BER_VALUEDB", _
                    parentTable_ANTFAK3BER.VALUEDBColumn, _
                    Nothing, _
                    Nothing)
        Columns.Add( _ANTFAK3BER_VALUEDBColumn)

        ' Last block, from ERFBETEILBER. After its VALUEDB column this method has added 7 × 5 = 35
        ' columns, matching the 35 field and property pairs declared below.
        _ERFBETEILBER_VALUEColumn = New Data.Generic.ModelColumn(Of String, String)( _
                    "ERFBETEILBER_VALUE", _
                    parentTable_ERFBETEILBER.VALUEColumn, _
                    Nothing, _
                    Nothing)
        Columns.Add( _ERFBETEILBER_VALUEColumn)

        _ERFBETEILBER_VALUEFICColumn = New Data.Generic.ModelColumn(Of String, String)( _
                    "ERFBETEILBER_VALUEFIC", _
                    parentTable_ERFBETEILBER.VALUEFICColumn, _
                    Nothing, _
                    Nothing)
        Columns.Add( _ERFBETEILBER_VALUEFICColumn)

        _ERFBETEILBER_VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String, String)( _
                    "ERFBETEILBER_VALUEQMODE", _
                    parentTable_ERFBETEILBER.VALUEQMODEColumn, _
                    Nothing, _
                    Nothing)
        Columns.Add( _ERFBETEILBER_VALUEQMODEColumn)

        _ERFBETEILBER_VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String, String)( _
                    "ERFBETEILBER_VALUEINFOCONDPARAM", _
                    parentTable_ERFBETEILBER.VALUEINFOCONDPARAMColumn, _
                    Nothing, _
                    Nothing)
        Columns.Add( _ERFBETEILBER_VALUEINFOCONDPARAMColumn)

        _ERFBETEILBER_VALUEDBColumn = New Data.Generic.ModelColumn(Of String, String)( _
                    "ERFBETEILBER_VALUEDB", _
                    parentTable_ERFBETEILBER.VALUEDBColumn, _
                    Nothing, _
                    Nothing)
        Columns.Add( _ERFBETEILBER_VALUEDBColumn)

     End Sub
  #End Region

	#Region "Column Properties"

     ''' <summary>
     ''' Protected backing field. CreateColumns assigns it, and until then it holds Nothing, so the
     ''' public property below also returns Nothing before the columns are built.
     ''' </summary>
     Protected _ERFBER_VALUEColumn As Data.Generic.ModelColumn(Of String, String)
     ''' <summary>
     ''' Read-only accessor used by BV_ERFBERRowView.ERFBER_VALUE. The row view casts its container
     ''' to BV_ERFBERView and hands this column to Get and Set.
     ''' </summary>
     Public ReadOnly Property ERFBER_VALUEColumn As Data.Generic.ModelColumn(Of String, String)
           Get
                Return _ERFBER_VALUEColumn
            End Get
    End Property


     ''' <summary>
     ''' Backing field for ERFBER_VALUEFIC. Like every field in this group it is Protected, so
     ''' derived classes can see it, while outside callers go through the read-only property.
     ''' </summary>
     Protected _ERFBER_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String)
     Public ReadOnly Property ERFBER_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String)
           Get
                Return _ERFBER_VALUEFICColumn
            End Get
    End Property


     Protected _ERFBER_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String)
     Public ReadOnly Property ERFBER_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String)
           Get
                Return _ERFBER_VALUEQMODEColumn
            End Get
    End Property


     Protected _ERFBER_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
     Public ReadOnly Property ERFBER_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
           Get
                Return _ERFBER_VALUEINFOCONDPARAMColumn
            End Get
    End Property


     ''' <summary>
     ''' Backing field for the flattened copy of ERFBER.VALUEDB, the column that the row-level ERF
     ''' property reads.
     ''' </summary>
     Protected _ERFBER_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String)
     ''' <summary>
     ''' Returns the view column for ERFBER.VALUEDB, which the row view exposes as ERFBER_VALUEDB
     ''' with display name ERFBER.
     ''' </summary>
     Public ReadOnly Property ERFBER_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String)
           Get
                Return _ERFBER_VALUEDBColumn
            End Get
    End Property


     ''' <summary>
     ''' First field of the ERFVIELZW1BER group. The groups are declared in the same order in which
     ''' CreateColumns fills them.
     ''' </summary>
     Protected _ERFVIELZW1BER_VALUEColumn As Data.Generic.ModelColumn(Of String, String)
     Public ReadOnly Property ERFVIELZW1BER_VALUEColumn As Data.Generic.ModelColumn(Of String, String)
           Get
                Return _ERFVIELZW1BER_VALUEColumn
            End Get
    End Property


     Protected _ERFVIELZW1BER_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String)
     Public ReadOnly Property ERFVIELZW1BER_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String)
           Get
                Return _ERFVIELZW1BER_VALUEFICColumn
            End Get
    End Property


     Protected _ERFVIELZW1BER_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String)
     Public ReadOnly Property ERFVIELZW1BER_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String)
           Get
                Return _ERFVIELZW1BER_VALUEQMODEColumn
            End Get
    End Property


     Protected _ERFVIELZW1BER_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
     Public ReadOnly Property ERFVIELZW1BER_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
           Get
                Return _ERFVIELZW1BER_VALUEINFOCONDPARAMColumn
            End Get
    End Property


     ''' <summary>
     ''' View column for ERFVIELZW1BER.VALUEDB, the counterpart of the ERFVIELZW1 property on the
     ''' table row.
     ''' </summary>
     Protected _ERFVIELZW1BER_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String)
     Public ReadOnly Property ERFVIELZW1BER_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String)
           Get
                Return _ERFVIELZW1BER_VALUEDBColumn
            End Get
    End Property


     Protected _ERFVIELZW2BER_VALUEColumn As Data.Generic.ModelColumn(Of String, String)
     Public ReadOnly Property ERFVIELZW2BER_VALUEColumn As Data.Generic.ModelColumn(Of String, String)
           Get
                Return _ERFVIELZW2BER_VALUEColumn
            End Get
    End Property


     Protected _ERFVIELZW2BER_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String)
     Public ReadOnly Property ERFVIELZW2BER_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String)
           Get
                Return _ERFVIELZW2BER_VALUEFICColumn
            End Get
    End Property


     Protected _ERFVIELZW2BER_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String)
     Public ReadOnly Property ERFVIELZW2BER_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String)
           Get
                Return _ERFVIELZW2BER_VALUEQMODEColumn
            End Get
    End Property


     Protected _ERFVIELZW2BER_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
     Public ReadOnly Property ERFVIELZW2BER_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
           Get
                Return _ERFVIELZW2BER_VALUEINFOCONDPARAMColumn
            End Get
    End Property


     Protected _ERFVIELZW2BER_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String)
     Public ReadOnly Property ERFVIELZW2BER_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String)
           Get
                Return _ERFVIELZW2BER_VALUEDBColumn
            End Get
    End Property


     ''' <summary>
     ''' Start of the ANTFAK1BER group. As with the others, this field stays Nothing until
     ''' CreateColumns has run.
     ''' </summary>
     Protected _ANTFAK1BER_VALUEColumn As Data.Generic.ModelColumn(Of String, String)
     Public ReadOnly Property ANTFAK1BER_VALUEColumn As Data.Generic.ModelColumn(Of String, String)
           Get
                Return _ANTFAK1BER_VALUEColumn
            End Get
    End Property


     Protected _ANTFAK1BER_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String)
     Public ReadOnly Property ANTFAK1BER_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String)
           Get
                Return _ANTFAK1BER_VALUEFICColumn
            End Get
    End Property


     Protected _ANTFAK1BER_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String)
     Public ReadOnly Property ANTFAK1BER_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String)
           Get
                Return _ANTFAK1BER_VALUEQMODEColumn
            End Get
    End Property


     Protected _ANTFAK1BER_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
     Public ReadOnly Property ANTFAK1BER_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
           Get
                Return _ANTFAK1BER_VALUEINFOCONDPARAMColumn
            End Get
    End Property


     ''' <summary>
     ''' View column for ANTFAK1BER.VALUEDB, which BV_ERFBERRow.ANTFAK1 reads and writes at table
     ''' level.
     ''' </summary>
     Protected _ANTFAK1BER_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String)
     Public ReadOnly Property ANTFAK1BER_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String)
           Get
                Return _ANTFAK1BER_VALUEDBColumn
            End Get
    End Property


     Protected _ANTFAK2BER_VALUEColumn As Data.Generic.ModelColumn(Of String, String)
     Public ReadOnly Property ANTFAK2BER_VALUEColumn As Data.Generic.ModelColumn(Of String, String)
           Get
                Return _ANTFAK2BER_VALUEColumn
            End Get
    End Property


     Protected _ANTFAK2BER_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String)
     Public ReadOnly Property ANTFAK2BER_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String)
           Get
                Return _ANTFAK2BER_VALUEFICColumn
            End Get
    End Property


     Protected _ANTFAK2BER_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String)
     Public ReadOnly Property ANTFAK2BER_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String)
           Get
                Return _ANTFAK2BER_VALUEQMODEColumn
            End Get
    End Property


     Protected _ANTFAK2BER_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
     Public ReadOnly Property ANTFAK2BER_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
           Get
                Return _ANTFAK2BER_VALUEINFOCONDPARAMColumn
            End Get
    End Property


     Protected _ANTFAK2BER_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String)
     Public ReadOnly Property ANTFAK2BER_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String)
           Get
                Return _ANTFAK2BER_VALUEDBColumn
            End Get
    End Property


     Protected _ANTFAK3BER_VALUEColumn As Data.Generic.ModelColumn(Of String, String)
     Public ReadOnly Property ANTFAK3BER_VALUEColumn As Data.Generic.ModelColumn(Of String, String)
           Get
                Return _ANTFAK3BER_VALUEColumn
            End Get
    End Property


     Protected _ANTFAK3BER_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String)
     Public ReadOnly Property ANTFAK3BER_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String)
           Get
                Return _ANTFAK3BER_VALUEFICColumn
            End Get
    End Property


     Protected _ANTFAK3BER_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String)
     Public ReadOnly Property ANTFAK3BER_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String)
           Get
                Return _ANTFAK3BER_VALUEQMODEColumn
            End Get
    End Property


     Protected _ANTFAK3BER_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
     Public ReadOnly Property ANTFAK3BER_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
           Get
                Return _ANTFAK3BER_VALUEINFOCONDPARAMColumn
            End Get
    End Property


     ''' <summary>
     ''' View column for ANTFAK3BER.VALUEDB; it is filled by the sixth block in CreateColumns.
     ''' </summary>
     Protected _ANTFAK3BER_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String)
     Public ReadOnly Property ANTFAK3BER_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String)
           Get
                Return _ANTFAK3BER_VALUEDBColumn
            End Get
    End Property


     ''' <summary>
     ''' Start of the ERFBETEILBER group, the last of the seven.
     ''' </summary>
     Protected _ERFBETEILBER_VALUEColumn As Data.Generic.ModelColumn(Of String, String)
     Public ReadOnly Property ERFBETEILBER_VALUEColumn As Data.Generic.ModelColumn(Of String, String)
           Get
                Return _ERFBETEILBER_VALUEColumn
            End Get
    End Property


     Protected _ERFBETEILBER_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String)
     Public ReadOnly Property ERFBETEILBER_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String)
           Get
                Return _ERFBETEILBER_VALUEFICColumn
            End Get
    End Property


     Protected _ERFBETEILBER_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String)
     Public ReadOnly Property ERFBETEILBER_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String)
           Get
                Return _ERFBETEILBER_VALUEQMODEColumn
            End Get
    End Property


     Protected _ERFBETEILBER_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
     Public ReadOnly Property ERFBETEILBER_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
           Get
                Return _ERFBETEILBER_VALUEINFOCONDPARAMColumn
            End Get
    End Property


     ''' <summary>
     ''' Last of the 35 column fields. A new flattened column needs a field here, a property, a
     ''' creation block in CreateColumns and a matching property in BV_ERFBERRowView.
     ''' </summary>
     Protected _ERFBETEILBER_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String)
     Public ReadOnly Property ERFBETEILBER_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String)
           Get
                Return _ERFBETEILBER_VALUEDBColumn
            End Get
    End Property

  #End Region

	#Region "CreateRowView"
      ''' <summary>
      ''' Wraps each inner row of the underlying table in a BV_ERFBERRowView bound to this view.
      ''' Because of the DirectCast, only BV_ERFBERRow instances are accepted; an inner row of any
      ''' other type raises InvalidCastException instead of producing a view row.
      ''' BV_ERFBERTable.NewRow produces exactly this type.
      ''' </summary>
      Protected Overrides Function NewRow(ByVal innerRow as ModelRowBase) as ModelRowBase
          Return New BV_ERFBERRowView(Me, DirectCast(innerRow, BV_ERFBERTable.BV_ERFBERRow))
      End Function

     ''' <summary>
     ''' Reports the row-view type that NewRow constructs. The two must change together, or the
     ''' reported type and the created rows no longer agree.
     ''' </summary>
     Public Overrides ReadOnly Property RowType As Type 
	      Get
	    	Return GetType(BV_ERFBERRowView)
	     End Get
     End Property
  #End Region

	#Region "Nested BV_ERFBERTable"
      ''' <summary>
      ''' Base table behind the view. It has three columns of its own: IDX, PKEY and REFPKEY. Its
      ''' parent-linked constructor creates the seven child tables and the relations to them. Its
      ''' row class gives each row access to its single child row in every child table, plus a pair
      ''' of string shortcuts per child.
      ''' </summary>
      Public Class BV_ERFBERTable
          Inherits Data.Specialized.ModelTable

        #Region "Columns"
         ''' <summary>
         ''' IDX is an Integer column whose default is 0, so a freshly created row reads 0 until it
         ''' is set.
         ''' </summary>
         Public ReadOnly IDXColumn As Data.Generic.ModelColumn(Of Integer) = New Data.Generic.ModelColumn(Of Integer)("IDX", 0)
         ''' <summary>
         ''' PKEY is flagged as the key with IsPKey. InitRow fills the table's primary key column
         ''' with the row's RowIdentifier, and all seven relations and all seven child-row lookups
         ''' match on this column's value.
         ''' </summary>
         Public ReadOnly PKEYColumn As Data.Generic.ModelColumn(Of String) = new Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = true}
         ''' <summary>
         ''' REFPKEY defaults to Nothing. The row class exposes it, but nothing in this class
         ''' assigns it.
         ''' </summary>
         Public ReadOnly REFPKEYColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)

        #End Region


	    #Region "Constructor"

         ''' <summary>
         ''' Parameterless constructor, used by Clone. It adds the three columns and calls
         ''' InitClass, but it takes no parent table and builds no child tables or relations.
         ''' </summary>
         Protected Sub New()
	    	  MyBase.new("BV_ERFBER")
	          AddColumns()
	          InitClass()
         End Sub

         ''' <summary>
         ''' Normal constructor, with a P5AKTE table as parent. The order matters: columns first, so
         ''' Columns.Column("PKEY") can be found; then the child tables, so Column(name, "REFPKEY")
         ''' can find each child by name; then the seven relations; and InitClass last, once the
         ''' schema is complete.
         ''' </summary>
         Public Sub New(ByVal parentTable As P5AKTEView.P5AKTETable)
            MyBase.New("BV_ERFBER", parentTable)

            AddColumns()
            CreateChildTables()
            ' Each relation joins this table's PKEY to one child's REFPKEY and is named BV_ERFBER_
            ' followed by the child table name; all seven pass True alike. A row whose PKEY is P
            ' matches the child rows whose REFPKEY is P. The child-row properties build the same
            ' pairing by hand when they create a missing child.
            CreateRelation("BV_ERFBER_ERFBER", Columns.Column("PKEY"), Column("ERFBER", "REFPKEY"), True)
            CreateRelation("BV_ERFBER_ERFVIELZW1BER", Columns.Column("PKEY"), Column("ERFVIELZW1BER", "REFPKEY"), True)
            CreateRelation("BV_ERFBER_ERFVIELZW2BER", Columns.Column("PKEY"), Column("ERFVIELZW2BER", "REFPKEY"), True)
            CreateRelation("BV_ERFBER_ANTFAK1BER", Columns.Column("PKEY"), Column("ANTFAK1BER", "REFPKEY"), True)
            CreateRelation("BV_ERFBER_ANTFAK2BER", Columns.Column("PKEY"), Column("ANTFAK2BER", "REFPKEY"), True)
            CreateRelation("BV_ERFBER_ANTFAK3BER", Columns.Column("PKEY"), Column("ANTFAK3BER", "REFPKEY"), True)
            ' Last of the seven relations. Adding an eighth child table needs a constructor call
            ' in CreateChildTables, a relation here, a column block in the view's CreateColumns
            ' and a property pair in the row class, all under the same table name.
            CreateRelation("BV_ERFBER_ERFBETEILBER", Columns.Column("PKEY"), Column("ERFBETEILBER", "REFPKEY"), True)
            ' InitClass runs only after every relation exists; in the parameterless constructor it
            ' follows AddColumns directly.
            InitClass()
         End Sub
        #End Region


		#Region "Clone"
         ''' <summary>
         ''' Returns a new table built by the parameterless constructor, and copies only the
         ''' Expressions and ExtendedProperties collections into it. This method carries over no
         ''' rows, no parent link, no child tables and no relations, so the result has the three
         ''' columns and the two copied collections.
         ''' </summary>
         Public Overrides Function Clone() As Data.ModelTable
            Dim t As BV_ERFBERTable = New BV_ERFBERTable()
            Expressions.CopyTo(t.Expressions)
            ExtendedProperties.CopyTo(t.ExtendedProperties)
	        Return t
         End Function
		#End Region


        #Region "Protected Methods"
	    ''' <summary>
	    ''' Registers the three column fields in the order IDX, PKEY, REFPKEY, which becomes the
	    ''' table's column order. VB runs field initialisers right after the base constructor call,
	    ''' so these fields already hold their columns when a constructor body calls this method.
	    ''' </summary>
	    Protected Sub AddColumns()
		     Columns.Add(IDXColumn)
		     Columns.Add(PKEYColumn)
		     Columns.Add(REFPKEYColumn)

        End Sub
        #End Region


		#Region "Child Tables"

         ''' <summary>
         ''' Constructs one instance of each of the seven child table classes and passes Me as their
         ''' parent. Each result is assigned to _currTable and then replaced by the next one. The
         ''' relations created afterwards reach the tables by name, not through this variable. The
         ''' method is Overridable, but the constructor's relations still expect all seven names to
         ''' exist.
         ''' </summary>
         Protected Overridable Sub CreateChildTables()
            Dim _currTable As Data.ModelTable

            'ERFBER
               _currTable = new ERFBERTable(Me)

            'ERFVIELZW1BER
               _currTable = new ERFVIELZW1BERTable(Me)

            'ERFVIELZW2BER
               _currTable = new ERFVIELZW2BERTable(Me)

            'ANTFAK1BER
               _currTable = new ANTFAK1BERTable(Me)

            'ANTFAK2BER
               _currTable = new ANTFAK2BERTable(Me)

            'ANTFAK3BER
               _currTable = new ANTFAK3BERTable(Me)

            'ERFBETEILBER
               _currTable = new ERFBETEILBERTable(Me)

         End Sub

		#End Region


		#Region "Create ModelView"
	  ''' <summary>
	  ''' Chooses a view constructor from the run-time type of parentRow. No parent gives a view
	  ''' over the whole table; four known parent types get the matching overload, with the relation
	  ''' passed along; any other type goes to the base implementation. The checks run in order and
	  ''' the first match wins.
	  ''' </summary>
	  Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As Data.ModelView
	    	Dim result as Data.ModelView
	    	' Nothing is tested first: TypeOf on Nothing is False for every type, so a missing
	    	' parent would otherwise reach the base-class fallback.
	    	If parentRow is Nothing Then
		       result = new BV_ERFBERView(Me)
	    	Elseif TypeOf parentRow Is P5AKTEView.P5AKTERowView Then
	    	   result = New BV_ERFBERView(CType(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
	    	Elseif TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow Then
	    	   result = New BV_ERFBERView(CType(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
	    	Elseif TypeOf parentRow Is BV_ERFBERRowView Then
	    	   result = New BV_ERFBERView(CType(parentRow, BV_ERFBERRowView), parentRelation)
	    	Elseif TypeOf parentRow Is BV_ERFBERTable.BV_ERFBERRow Then
	    	   result = New BV_ERFBERView(CType(parentRow, BV_ERFBERTable.BV_ERFBERRow), parentRelation)
	    	Else
            	' Parent rows of any other type are left to the base class's CreateView, with the
            	' relation and row passed on unchanged; the type of that result depends on the
            	' base class.
            	result = MyBase.CreateView(parentRelation, parentRow)
        	End If
	    	Return result
      End Function

		#End Region

	#Region "NewRow"
	   ''' <summary>
	   ''' Writes the row's RowIdentifier into the primary key column of a fresh row and returns the
	   ''' same row object. For BV_ERFBER rows that value stays as the key. The child-row properties
	   ''' replace a child's key with a GUID string instead, so parent keys and child keys come from
	   ''' different sources.
	   ''' </summary>
	   Protected Overrides Function InitRow(ByVal result as Data.ModelRow) As Data.ModelRow
	         result.Item(PrimaryKeyColumn) = result.RowIdentifier
	         Return result
	   End Function

	   ''' <summary>
	   ''' Creates a BV_ERFBERRow and initialises its key, but does not add it to the table. The
	   ''' child-row getters show the pattern of following NewRow with AddRow.
	   ''' </summary>
	   Public Overrides Function NewRow() As ModelRowBase
         	Return InitRow(New BV_ERFBERTable.BV_ERFBERRow(Me))
      End Function

		#End Region

	 #Region "RowType"
     ''' <summary>
     ''' Reports BV_ERFBERRow: the type this NewRow creates and the type the view's NewRow casts
     ''' inner rows to.
     ''' </summary>
     Public Overrides ReadOnly Property RowType() As Type 
		  Get
			Return GetType(BV_ERFBERRow)
		 End Get
     End Property

     ''' <summary>
     ''' Reports Base for this table, while all seven child tables report Persist; the code here
     ''' does not act on the value itself.
     ''' </summary>
     Public overrides ReadOnly Property TableKind as enumTableKind
		   Get
			 Return enumTableKind.Base
		   End Get
		 End Property	 
	 #End Region

	 #Region "BV_ERFBERRow"
        ''' <summary>
        ''' Typed row of the base table. Besides its own three columns it offers, for each child
        ''' table, three members: a getter that returns the child row for this row's PKEY, creating
        ''' it if absent; a string property mapped to the child's VALUEDB; and a read-only _DESC
        ''' property mapped to the child's VALUE.
        ''' </summary>
        Public Class BV_ERFBERRow
		  Inherits Data.ModelRow 

            Public Sub New(ByVal table As BV_ERFBERTable)
                MyBase.new(table)
            End Sub


			#Region "Properties"

			Public Property IDX() As Integer
		   			Get
		       			' Every typed accessor casts _container to BV_ERFBERTable to reach the
		       			' column field, so using this row with a container of another type throws
		       			' InvalidCastException. A new row returns the column default of 0 here.
		       			Return Me.Get(DirectCast(_container, BV_ERFBERTable).IDXColumn)
		   			End Get
		   			Set(ByVal value As Integer)
                		Me.Set(DirectCast(_container, BV_ERFBERTable).IDXColumn, value)
			       End Set
			End Property


			''' <summary>
			''' The key that the child-row getters search on. For a row from NewRow it holds the
			''' RowIdentifier. If it is changed later, existing children keep the old value in their
			''' REFPKEY, and the next child access finds nothing under the new key and creates a new
			''' child row.
			''' </summary>
			Public Property PKEY() As String
		   			Get
		       			Return Me.Get(DirectCast(_container, BV_ERFBERTable).PKEYColumn)
		   			End Get
		   			Set(ByVal value As String)
                		Me.Set(DirectCast(_container, BV_ERFBERTable).PKEYColumn, value)
			       End Set
			End Property


			''' <summary>
			''' Plain accessor for REFPKEY; none of the child lookups use it, as they all search on
			''' PKEY.
			''' </summary>
			Public Property REFPKEY() As String
		   			Get
		       			Return Me.Get(DirectCast(_container, BV_ERFBERTable).REFPKEYColumn)
		   			End Get
		   			Set(ByVal value As String)
                		Me.Set(DirectCast(_container, BV_ERFBERTable).REFPKEYColumn, value)
			       End Set
			End Property


            #Region "Child Row Property ERFBER_Row"
            ''' <summary>
            ''' Returns this row's ERFBER child, creating it if needed. It asks the child table's
            ''' REFPKEY index for the rows whose REFPKEY equals this row's PKEY. With one or more
            ''' matches it returns the first and ignores the rest. With none, it makes a new child,
            ''' gives it a fresh key and a back-reference, and adds it. A plain read can therefore
            ''' add a row to the child table.
            ''' </summary>
            Public ReadOnly Property ERFBER_Row As ERFBERTable.ERFBERRow
                Get
                    ' GetSafeChildTableProperties looks the child up by the same name used in
                    ' CreateChildTables and in the relation. The DirectCast throws if the table
                    ' under ERFBER is of another class.
                    Dim child As ERFBERTable = DirectCast(GetSafeChildTableProperties("ERFBER"), ERFBERTable)
                    ' The REFPKEY index is fetched on every call. Rows(PKEY) yields a collection
                    ' that can be empty, not a single row, which is why the count is checked next.
                    Dim rows As Data.Collections.ModelRowCollection = child.IndexContainer.GetIndex(child.REFPKEYColumn).Rows(PKEY)
                    Dim result As ERFBERTable.ERFBERRow

                    ' Count is an Integer used as a Boolean: VB treats any non-zero value as True,
                    ' so a count of 1 or more takes the existing row and 0 takes the Else branch.
                    If rows.Count Then
                        result = DirectCast(rows(0), ERFBERTable.ERFBERRow)
                    Else
                        ' child.NewRow runs ERFBERTable.InitRow, which sets PKEY to the new row's
                        ' RowIdentifier; the next statement replaces it.
                        result = DirectCast(child.NewRow(), ERFBERTable.ERFBERRow)
                        ' Guid.ToString("N") gives 32 hexadecimal digits with no hyphens or
                        ' braces, so every child key made here is a 32-character string.
                        result.PKEY = System.Guid.NewGuid().ToString("N")
                        ' Copies this row's PKEY into the child's REFPKEY, the value the index
                        ' lookup above searches on, so a later lookup with the same PKEY matches
                        ' this child.
                        result.REFPKEY = PKEY
                        ' The row is added only after both PKEY and REFPKEY are set, so it enters
                        ' the child table with both keys already in place.
                        child.AddRow(result)

                    End If

                    Return result
                End Get
            End Property
            #End Region

           ''' <summary>
           ''' String shortcut onto the ERFBER child: reading returns its VALUEDB, and writing
           ''' stores the value in both VALUEDB and VALUE. Both directions go through ERFBER_Row, so
           ''' either one can create the child row. Example: setting "A" on a row with no child
           ''' creates the child, then sets both columns to "A", after which ERF and ERF_DESC both
           ''' return "A".
           ''' </summary>
           Public Property ERF() As String
                Get
                    Return ERFBER_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    ' The With block evaluates ERFBER_Row once, so the comparison and both
                    ' assignments act on the same child row and the index lookup runs only once.
                    With ERFBER_Row
                        ' CommonFunctions.Compare.String decides equality. The two columns are
                        ' written only when it reports the stored VALUEDB and the new value as
                        ' different, so assigning an equal value leaves VALUE as it was, even if
                        ' VALUE had been changed separately.
                        If Not CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                            .VALUEDB = value
                            ' VALUE gets the same string as VALUEDB, so a description set directly
                            ' on the child row is replaced whenever ERF changes.
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property

            ''' <summary>
            ''' Returns the child's VALUE. It differs from ERF only when VALUE was written on the
            ''' child row or through the view, rather than through the ERF setter.
            ''' </summary>
            Public ReadOnly Property ERF_DESC() As String
                Get
                   Return  ERFBER_Row.VALUE
                End Get
            End Property

            #Region "Child Row Property ERFVIELZW1BER_Row"
            ''' <summary>
            ''' Same lookup-or-create pattern as ERFBER_Row, against the ERFVIELZW1BER table. The
            ''' relation BV_ERFBER_ERFVIELZW1BER joins the same two columns that this lookup matches
            ''' by hand.
            ''' </summary>
            Public ReadOnly Property ERFVIELZW1BER_Row As ERFVIELZW1BERTable.ERFVIELZW1BERRow
                Get
                    Dim child As ERFVIELZW1BERTable = DirectCast(GetSafeChildTableProperties("ERFVIELZW1BER"), ERFVIELZW1BERTable)
                    Dim rows As Data.Collections.ModelRowCollection = child.IndexContainer.GetIndex(child.REFPKEYColumn).Rows(PKEY)
                    Dim result As ERFVIELZW1BERTable.ERFVIELZW1BERRow

                    If rows.Count Then
                        result = DirectCast(rows(0), ERFVIELZW1BERTable.ERFVIELZW1BERRow)
                    Else
                        result = DirectCast(child.NewRow(), ERFVIELZW1BERTable.ERFVIELZW1BERRow)
                        ' Each created child gets its own new GUID key. Two BV_ERFBER rows share a
                        ' child row only if their PKEY values are equal, because the match is on
                        ' REFPKEY alone.
                        result.PKEY = System.Guid.NewGuid().ToString("N")
                        result.REFPKEY = PKEY
                        child.AddRow(result)

                    End If

                    Return result
                End Get
            End Property
            #End Region

           ''' <summary>
           ''' Reads the ERFVIELZW1BER child's VALUEDB and writes VALUEDB plus VALUE, with the same
           ''' equality guard as ERF. Reading alone can create the child row.
           ''' </summary>
           Public Property ERFVIELZW1() As String
                Get
                    Return ERFVIELZW1BER_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    With ERFVIELZW1BER_Row
                        ' When both the stored value and the new value are Nothing, the outcome
                        ' depends on what CommonFunctions.Compare.String returns for that pair;
                        ' the columns are written only if it returns False.
                        If Not CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property

            ''' <summary>
            ''' Description counterpart of ERFVIELZW1; it goes through ERFVIELZW1BER_Row as well, so
            ''' it too can create the child row.
            ''' </summary>
            Public ReadOnly Property ERFVIELZW1_DESC() As String
                Get
                   Return  ERFVIELZW1BER_Row.VALUE
                End Get
            End Property

            #Region "Child Row Property ERFVIELZW2BER_Row"
            ''' <summary>
            ''' Lookup-or-create accessor for the ERFVIELZW2BER child. It searches by whatever PKEY
            ''' holds at the moment of the call, so rows whose PKEY is reassigned between calls can
            ''' end up with more than one child in this table.
            ''' </summary>
            Public ReadOnly Property ERFVIELZW2BER_Row As ERFVIELZW2BERTable.ERFVIELZW2BERRow
                Get
                    Dim child As ERFVIELZW2BERTable = DirectCast(GetSafeChildTableProperties("ERFVIELZW2BER"), ERFVIELZW2BERTable)
                    Dim rows As Data.Collections.ModelRowCollection = child.IndexContainer.GetIndex(child.REFPKEYColumn).Rows(PKEY)
                    Dim result As ERFVIELZW2BERTable.ERFVIELZW2BERRow

                    ' Only rows(0) is used; if several children share this REFPKEY, which one
                    ' comes first is decided by the index collection.
                    If rows.Count Then
                        result = DirectCast(rows(0), ERFVIELZW2BERTable.ERFVIELZW2BERRow)
                    Else
                        result = DirectCast(child.NewRow(), ERFVIELZW2BERTable.ERFVIELZW2BERRow)
                        result.PKEY = System.Guid.NewGuid().ToString("N")
                        result.REFPKEY = PKEY
                        child.AddRow(result)

                    End If

                    Return result
                End Get
            End Property
            #End Region

           ''' <summary>
           ''' Maps to the ERFVIELZW2BER child: VALUEDB on read; VALUEDB and VALUE on write when the
           ''' value differs.
           ''' </summary>
           Public Property ERFVIELZW2() As String
                Get
                    Return ERFVIELZW2BER_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    With ERFVIELZW2BER_Row
                        If Not CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property

            ''' <summary>
            ''' Returns VALUE of the ERFVIELZW2BER child, creating the child first if it does not
            ''' exist yet.
            ''' </summary>
            Public ReadOnly Property ERFVIELZW2_DESC() As String
                Get
                   Return  ERFVIELZW2BER_Row.VALUE
                End Get
            End Property

            #Region "Child Row Property ANTFAK1BER_Row"
            ''' <summary>
            ''' Lookup-or-create accessor for the ANTFAK1BER child, built exactly like the other
            ''' six; only the table name, the row type and the cast differ.
            ''' </summary>
            Public ReadOnly Property ANTFAK1BER_Row As ANTFAK1BERTable.ANTFAK1BERRow
                Get
                    Dim child As ANTFAK1BERTable = DirectCast(GetSafeChildTableProperties("ANTFAK1BER"), ANTFAK1BERTable)
                    Dim rows As Data.Collections.ModelRowCollection = child.IndexContainer.GetIndex(child.REFPKEYColumn).Rows(PKEY)
                    Dim result As ANTFAK1BERTable.ANTFAK1BERRow

                    If rows.Count Then
                        result = DirectCast(rows(0), ANTFAK1BERTable.ANTFAK1BERRow)
                    Else
                        result = DirectCast(child.NewRow(), ANTFAK1BERTable.ANTFAK1BERRow)
                        ' A new 32-digit GUID key for the created ANTFAK1BER row, replacing the
                        ' RowIdentifier that InitRow wrote.
                        result.PKEY = System.Guid.NewGuid().ToString("N")
                        result.REFPKEY = PKEY
                        child.AddRow(result)

                    End If

                    Return result
                End Get
            End Property
            #End Region

           ''' <summary>
           ''' Shortcut onto ANTFAK1BER.VALUEDB. The setter also copies the value into VALUE,
           ''' keeping ANTFAK1_DESC equal to ANTFAK1 until VALUE is changed some other way.
           ''' </summary>
           Public Property ANTFAK1() As String
                Get
                    Return ANTFAK1BER_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    With ANTFAK1BER_Row
                        If Not CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property

            ''' <summary>
            ''' Reads VALUE of the ANTFAK1BER child; the getter creates that child if it is missing.
            ''' </summary>
            Public ReadOnly Property ANTFAK1_DESC() As String
                Get
                   Return  ANTFAK1BER_Row.VALUE
                End Get
            End Property

            #Region "Child Row Property ANTFAK2BER_Row"
            ''' <summary>
            ''' Lookup-or-create accessor for the ANTFAK2BER child. The child table is fetched by
            ''' name on every call instead of being cached in the row.
            ''' </summary>
            Public ReadOnly Property ANTFAK2BER_Row As ANTFAK2BERTable.ANTFAK2BERRow
                Get
                    Dim child As ANTFAK2BERTable = DirectCast(GetSafeChildTableProperties("ANTFAK2BER"), ANTFAK2BERTable)
                    Dim rows As Data.Collections.ModelRowCollection = child.IndexContainer.GetIndex(child.REFPKEYColumn).Rows(PKEY)
                    Dim result As ANTFAK2BERTable.ANTFAK2BERRow

                    If rows.Count Then
                        result = DirectCast(rows(0), ANTFAK2BERTable.ANTFAK2BERRow)
                    Else
                        result = DirectCast(child.NewRow(), ANTFAK2BERTable.ANTFAK2BERRow)
                        result.PKEY = System.Guid.NewGuid().ToString("N")
                        result.REFPKEY = PKEY
                        ' Adds the new ANTFAK2BER row to its table; before this call, the row
                        ' created by NewRow is not part of the table.
                        child.AddRow(result)

                    End If

                    Return result
                End Get
            End Property
            #End Region

           ''' <summary>
           ''' Shortcut onto the ANTFAK2BER child's VALUEDB, with VALUE written alongside whenever
           ''' the comparer reports a change.
           ''' </summary>
           Public Property ANTFAK2() As String
                Get
                    Return ANTFAK2BER_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    With ANTFAK2BER_Row
                        If Not CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property

            ''' <summary>
            ''' Description of the ANTFAK2BER child, taken from VALUE.
            ''' </summary>
            Public ReadOnly Property ANTFAK2_DESC() As String
                Get
                   Return  ANTFAK2BER_Row.VALUE
                End Get
            End Property

            #Region "Child Row Property ANTFAK3BER_Row"
            ''' <summary>
            ''' Lookup-or-create accessor for the ANTFAK3BER child. The relation
            ''' BV_ERFBER_ANTFAK3BER created in the table constructor links the same PKEY and
            ''' REFPKEY pair.
            ''' </summary>
            Public ReadOnly Property ANTFAK3BER_Row As ANTFAK3BERTable.ANTFAK3BERRow
                Get
                    Dim child As ANTFAK3BERTable = DirectCast(GetSafeChildTableProperties("ANTFAK3BER"), ANTFAK3BERTable)
                    Dim rows As Data.Collections.ModelRowCollection = child.IndexContainer.GetIndex(child.REFPKEYColumn).Rows(PKEY)
                    Dim result As ANTFAK3BERTable.ANTFAK3BERRow

                    If rows.Count Then
                        result = DirectCast(rows(0), ANTFAK3BERTable.ANTFAK3BERRow)
                    Else
                        result = DirectCast(child.NewRow(), ANTFAK3BERTable.ANTFAK3BERRow)
                        result.PKEY = System.Guid.NewGuid().ToString("N")
                        ' The back-reference from the new ANTFAK3BER row to this row's current
                        ' PKEY.
                        result.REFPKEY = PKEY
                        child.AddRow(result)

                    End If

                    Return result
                End Get
            End Property
            #End Region

           ''' <summary>
           ''' Shortcut onto ANTFAK3BER.VALUEDB, following the same read and guarded two-column
           ''' write as ERF.
           ''' </summary>
           Public Property ANTFAK3() As String
                Get
                    Return ANTFAK3BER_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    With ANTFAK3BER_Row
                        If Not CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property

            ''' <summary>
            ''' Description of the ANTFAK3BER child, taken from its VALUE column.
            ''' </summary>
            Public ReadOnly Property ANTFAK3_DESC() As String
                Get
                   Return  ANTFAK3BER_Row.VALUE
                End Get
            End Property

            #Region "Child Row Property ERFBETEILBER_Row"
            ''' <summary>
            ''' Lookup-or-create accessor for the ERFBETEILBER child, the last of the seven, with
            ''' the same first-match and create-if-empty behaviour.
            ''' </summary>
            Public ReadOnly Property ERFBETEILBER_Row As ERFBETEILBERTable.ERFBETEILBERRow
                Get
                    Dim child As ERFBETEILBERTable = DirectCast(GetSafeChildTableProperties("ERFBETEILBER"), ERFBETEILBERTable)
                    Dim rows As Data.Collections.ModelRowCollection = child.IndexContainer.GetIndex(child.REFPKEYColumn).Rows(PKEY)
                    Dim result As ERFBETEILBERTable.ERFBETEILBERRow

                    If rows.Count Then
                        result = DirectCast(rows(0), ERFBETEILBERTable.ERFBETEILBERRow)
                    Else
                        result = DirectCast(child.NewRow(), ERFBETEILBERTable.ERFBETEILBERRow)
                        ' The key of the new ERFBETEILBER row becomes a fresh GUID in "N" format,
                        ' 32 characters long.
                        result.PKEY = System.Guid.NewGuid().ToString("N")
                        result.REFPKEY = PKEY
                        child.AddRow(result)

                    End If

                    Return result
                End Get
            End Property
            #End Region

           ''' <summary>
           ''' Shortcut onto ERFBETEILBER.VALUEDB. An assignment that the comparer considers equal
           ''' to the stored value writes nothing.
           ''' </summary>
           Public Property ERFBETEIL() As String
                Get
                    Return ERFBETEILBER_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    With ERFBETEILBER_Row
                        If Not CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property

            ''' <summary>
            ''' Description of the ERFBETEILBER child, taken from VALUE.
            ''' </summary>
            Public ReadOnly Property ERFBETEIL_DESC() As String
                Get
                   Return  ERFBETEILBER_Row.VALUE
                End Get
            End Property

			#End Region

        End Class
        #End Region

     End Class
#End Region

#Region "Nested ERFBERTable"
     ''' <summary>
     ''' Child table with eight columns, holding the rows that BV_ERFBERRow.ERFBER_Row finds or
     ''' creates for each BV_ERFBER row. Its five string columns, VALUE through VALUEDB, are the
     ''' ones the view flattens; PKEY, REFPKEY and IDX are not carried into the view.
     ''' </summary>
     Public Class ERFBERTable
         Inherits Data.Specialized.ModelTable

        #Region "Columns"
         ''' <summary>
         ''' The child's own key, flagged IsPKey. ERFBER_Row puts a 32-digit GUID here after InitRow
         ''' has stored the RowIdentifier.
         ''' </summary>
         Public ReadOnly PKEYColumn As Data.Generic.ModelColumn(Of String) = new Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = true}
         ''' <summary>
         ''' Holds the owning BV_ERFBER row's PKEY. It is the child side of relation
         ''' BV_ERFBER_ERFBER and the column whose index ERFBER_Row searches.
         ''' </summary>
         Public ReadOnly REFPKEYColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
         ''' <summary>
         ''' IDX comes third here, whereas BV_ERFBERTable lists it first, so column positions differ
         ''' between the parent and the child tables.
         ''' </summary>
         Public ReadOnly IDXColumn As Data.Generic.ModelColumn(Of Integer) = New Data.Generic.ModelColumn(Of Integer)("IDX", 0)
         ''' <summary>
         ''' VALUE and VALUEDB are the two columns the ERF property reads and writes. VALUEFIC,
         ''' VALUEQMODE and VALUEINFOCONDPARAM are reachable only through this row class and the
         ''' view columns.
         ''' </summary>
         Public ReadOnly VALUEColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
         Public ReadOnly VALUEFICColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
         Public ReadOnly VALUEQMODEColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
         Public ReadOnly VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
         Public ReadOnly VALUEDBColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

        #End Region


	    #Region "Constructor"

         ''' <summary>
         ''' Protected parameterless constructor, reached through Clone. It creates a table named
         ''' ERFBER with all eight columns but no parent.
         ''' </summary>
         Protected Sub New()
	    	  MyBase.new("ERFBER")
	          AddColumns()
	          InitClass()
         End Sub
        ''' <summary>
        ''' Parent-linked constructor, called from BV_ERFBERTable.CreateChildTables. Unlike the
        ''' parent's constructor it creates no child tables or relations, only its columns.
        ''' </summary>
        Public Sub New (ByVal parentTable as BV_ERFBERTable)
            MyBase.New("ERFBER",parentTable)

            AddColumns()
            InitClass()
        End Sub
        #End Region


		#Region "Clone"
         ''' <summary>
         ''' Same shallow copy as the parent's Clone: a parentless ERFBER table with the eight
         ''' columns and the copied Expressions and ExtendedProperties, but without rows.
         ''' </summary>
         Public Overrides Function Clone() As Data.ModelTable
            Dim t As ERFBERTable = New ERFBERTable()
            Expressions.CopyTo(t.Expressions)
            ExtendedProperties.CopyTo(t.ExtendedProperties)
	        Return t
         End Function
		#End Region


        #Region "Protected Methods"
	    ''' <summary>
	    ''' Column order is PKEY, REFPKEY, IDX and then the five string columns, in the same order
	    ''' CreateColumns uses for them.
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
         ''' Seeds the key with RowIdentifier. When the row comes from ERFBER_Row, that key is
         ''' replaced right afterwards; a child row made by calling NewRow directly keeps the
         ''' RowIdentifier value.
         ''' </summary>
         Protected Overrides Function InitRow(ByVal result As Data.ModelRow) As Data.ModelRow
	         result.Item(PrimaryKeyColumn) = result.RowIdentifier
	         Return result
         End Function

        #End Region

		#Region "NewRow"

            ''' <summary>
            ''' Returns a key-initialised ERFBERRow that is not yet in the table; ERFBER_Row adds it
            ''' with AddRow once both keys are set.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New ERFBERTable.ERFBERRow(Me))
            End Function

		#End Region

	 #Region "RowType"
         Public Overrides ReadOnly Property RowType() As Type 
		  Get
			Return GetType(ERFBERRow)
		 End Get
         End Property

         ''' <summary>
         ''' Reports Persist, unlike the Base kind of the owning BV_ERFBER table.
         ''' </summary>
         Public Overrides ReadOnly Property TableKind As enumTableKind
             Get
                Return enumTableKind.Persist
             End Get
         End Property	 
	 #End Region

	 #Region "ERFBERRow"
        ''' <summary>
        ''' Typed row with one property per column. Each property casts _container to ERFBERTable,
        ''' so a row attached to a table of another class fails with InvalidCastException on first
        ''' access.
        ''' </summary>
        Public Class ERFBERRow
		  Inherits Data.ModelRow 

            Public Sub New(ByVal table As ERFBERTable)
                MyBase.new(table)
            End Sub


			#Region "Properties"

			Public Property PKEY() As String
		   			Get
		       			Return Me.Get(DirectCast(_container, ERFBERTable).PKEYColumn)
		   			End Get
		   			Set(ByVal value As String)
                		Me.Set(DirectCast(_container, ERFBERTable).PKEYColumn, value)
			       End Set
			End Property


			Public Property REFPKEY() As String
		   			Get
		       			Return Me.Get(DirectCast(_container, ERFBERTable).REFPKEYColumn)
		   			End Get
		   			Set(ByVal value As String)
                		Me.Set(DirectCast(_container, ERFBERTable).REFPKEYColumn, value)
			       End Set
			End Property


			Public Property IDX() As Integer
		   			Get
		       			Return Me.Get(DirectCast(_container, ERFBERTable).IDXColumn)
		   			End Get
		   			Set(ByVal value As Integer)
                		Me.Set(DirectCast(_container, ERFBERTable).IDXColumn, value)
			       End Set
			End Property


			''' <summary>
			''' The column that ERF_DESC returns and that the ERF setter overwrites together with
			''' VALUEDB.
			''' </summary>
			Public Property VALUE() As String
		   			Get
		       			Return Me.Get(DirectCast(_container, ERFBERTable).VALUEColumn)
		   			End Get
		   			Set(ByVal value As String)
                		Me.Set(DirectCast(_container, ERFBERTable).VALUEColumn, value)
			       End Set
			End Property


			Public Property VALUEFIC() As String
		   			Get
		       			Return Me.Get(DirectCast(_container, ERFBERTable).VALUEFICColumn)
		   			End Get
		   			Set(ByVal value As String)
                		Me.Set(DirectCast(_container, ERFBERTable).VALUEFICColumn, value)
			       End Set
			End Property


			Public Property VALUEQMODE() As String
		   			Get
		       			Return Me.Get(DirectCast(_container, ERFBERTable).VALUEQMODEColumn)
		   			End Get
		   			Set(ByVal value As String)
                		Me.Set(DirectCast(_container, ERFBERTable).VALUEQMODEColumn, value)
			       End Set
			End Property


			Public Property VALUEINFOCONDPARAM() As String
		   			Get
		       			Return Me.Get(DirectCast(_container, ERFBERTable).VALUEINFOCONDPARAMColumn)
		   			End Get
		   			Set(ByVal value As String)
                		Me.Set(DirectCast(_container, ERFBERTable).VALUEINFOCONDPARAMColumn, value)
			       End Set
			End Property


			''' <summary>
			''' The column ERF reads; the ERF setter compares against it before writing anything.
			''' </summary>
			Public Property VALUEDB() As String
		   			Get
		       			Return Me.Get(DirectCast(_container, ERFBERTable).VALUEDBColumn)
		   			End Get
		   			Set(ByVal value As String)
                		Me.Set(DirectCast(_container, ERFBERTable).VALUEDBColumn, value)
			       End Set
			End Property


			#End Region

        End Class
        #End Region

     End Class
#End Region

#Region "Nested ERFVIELZW1BERTable"
     ''' <summary>
     ''' Child table for ERFVIELZW1BER rows, with the same eight-column layout, constructors, key
     ''' seeding and Persist kind as ERFBERTable. Rows are created on demand by
     ''' BV_ERFBERRow.ERFVIELZW1BER_Row.
     ''' </summary>
     Public Class ERFVIELZW1BERTable
         Inherits Data.Specialized.ModelTable

        #Region "Columns"
         Public ReadOnly PKEYColumn As Data.Generic.ModelColumn(Of String) = new Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = true}
         Public ReadOnly REFPKEYColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
         Public ReadOnly IDXColumn As Data.Generic.ModelColumn(Of Integer) = New Data.Generic.ModelColumn(Of Integer)("IDX", 0)
         Public ReadOnly VALUEColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
         Public ReadOnly VALUEFICColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
         Public ReadOnly VALUEQMODEColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
         Public ReadOnly VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
         Public ReadOnly VALUEDBColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

        #End Region


	    #Region "Constructor"

         Protected Sub New()
	    	  MyBase.new("ERFVIELZW1BER")
	          AddColumns()
	          InitClass()
         End Sub
        ''' <summary>
        ''' Called from CreateChildTables with the BV_ERFBER table as parent; the name ERFVIELZW1BER
        ''' it passes is the name the relation and the child lookups search for.
        ''' </summary>
        Public Sub New (ByVal parentTable as BV_ERFBERTable)
            MyBase.New("ERFVIELZW1BER",parentTable)

            AddColumns()
            InitClass()
        End Sub
        #End Region


		#Region "Clone"
         ''' <summary>
         ''' Copies only Expressions and ExtendedProperties into a parentless ERFVIELZW1BER table;
         ''' it copies no rows.
         ''' </summary>
         Public Overrides Function Clone() As Data.ModelTable
            Dim t As ERFVIELZW1BERTable = New ERFVIELZW1BERTable()
            Expressions.CopyTo(t.Expressions)
            ExtendedProperties.CopyTo(t.ExtendedProperties)
	        Return t
         End Function
		#End Region


        #Region "Protected Methods"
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
         ''' Puts RowIdentifier into the primary key column; ERFVIELZW1BER_Row then overwrites PKEY
         ''' with a GUID for the rows it creates.
         ''' </summary>
         Protected Overrides Function InitRow(ByVal result As Data.ModelRow) As Data.ModelRow
	         result.Item(PrimaryKeyColumn) = result.RowIdentifier
	         Return result
         End Function

        #End Region

		#Region "NewRow"

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New ERFVIELZW1BERTable.ERFVIELZW1BERRow(Me))
            End Function

		#End Region

	 #Region "RowType"
         Public Overrides ReadOnly Property RowType() As Type 
		  Get
			Return GetType(ERFVIELZW1BERRow)
		 End Get
         End Property

         ''' <summary>
         ''' Persist, like every child table here.
         ''' </summary>
         Public Overrides ReadOnly Property TableKind As enumTableKind
             Get
                Return enumTableKind.Persist
             End Get
         End Property	 
	 #End Region

	 #Region "ERFVIELZW1BERRow"
        ''' <summary>
        ''' Typed row for ERFVIELZW1BER. ERFVIELZW1 and ERFVIELZW1_DESC on the parent row reach its
        ''' VALUEDB and VALUE.
        ''' </summary>
        Public Class ERFVIELZW1BERRow
		  Inherits Data.ModelRow 

            Public Sub New(ByVal table As ERFVIELZW1BERTable)
                MyBase.new(table)
            End Sub


			#Region "Properties"

			Public Property PKEY() As String
		   			Get
		       			Return Me.Get(DirectCast(_container, ERFVIELZW1BERTable).PKEYColumn)
		   			End Get
		   			Set(ByVal value As String)
                		Me.Set(DirectCast(_container, ERFVIELZW1BERTable).PKEYColumn, value)
			       End Set
			End Property


			Public Property REFPKEY() As String
		   			Get
		       			Return Me.Get(DirectCast(_container, ERFVIELZW1BERTable).REFPKEYColumn)
		   			End Get
		   			Set(ByVal value As String)
                		Me.Set(DirectCast(_container, ERFVIELZW1BERTable).REFPKEYColumn, value)
			       End Set
			End Property


			Public Property IDX() As Integer
		   			Get
		       			Return Me.Get(DirectCast(_container, ERFVIELZW1BERTable).IDXColumn)
		   			End Get
		   			Set(ByVal value As Integer)
                		Me.Set(DirectCast(_container, ERFVIELZW1BERTable).IDXColumn, value)
			       End Set
			End Property


			Public Property VALUE() As String
		   			Get
		       			Return Me.Get(DirectCast(_container, ERFVIELZW1BERTable).VALUEColumn)
		   			End Get
		   			Set(ByVal value As String)
                		Me.Set(DirectCast(_container, ERFVIELZW1BERTable).VALUEColumn, value)
			       End Set
			End Property


			Public Property VALUEFIC() As String
		   			Get
		       			Return Me.Get(DirectCast(_container, ERFVIELZW1BERTable).VALUEFICColumn)
		   			End Get
		   			Set(ByVal value As String)
                		Me.Set(DirectCast(_container, ERFVIELZW1BERTable).VALUEFICColumn, value)
			       End Set
			End Property


			Public Property VALUEQMODE() As String
		   			Get
		       			Return Me.Get(DirectCast(_container, ERFVIELZW1BERTable).VALUEQMODEColumn)
		   			End Get
		   			Set(ByVal value As String)
                		Me.Set(DirectCast(_container, ERFVIELZW1BERTable).VALUEQMODEColumn, value)
			       End Set
			End Property


			Public Property VALUEINFOCONDPARAM() As String
		   			Get
		       			Return Me.Get(DirectCast(_container, ERFVIELZW1BERTable).VALUEINFOCONDPARAMColumn)
		   			End Get
		   			Set(ByVal value As String)
                		Me.Set(DirectCast(_container, ERFVIELZW1BERTable).VALUEINFOCONDPARAMColumn, value)
			       End Set
			End Property


			''' <summary>
			''' Read by BV_ERFBERRow.ERFVIELZW1, and written together with VALUE when that property
			''' changes.
			''' </summary>
			Public Property VALUEDB() As String
		   			Get
		       			Return Me.Get(DirectCast(_container, ERFVIELZW1BERTable).VALUEDBColumn)
		   			End Get
		   			Set(ByVal value As String)
                		Me.Set(DirectCast(_container, ERFVIELZW1BERTable).VALUEDBColumn, value)
			       End Set
			End Property


			#End Region

        End Class
        #End Region

     End Class
#End Region

#Region "Nested ERFVIELZW2BERTable"
     ''' <summary>
     ''' Child table for ERFVIELZW2BER rows. It mirrors ERFBERTable column for column, so a schema
     ''' change to one child table usually has to be repeated in all seven.
     ''' </summary>
     Public Class ERFVIELZW2BERTable
         Inherits Data.Specialized.ModelTable

        #Region "Columns"
         Public ReadOnly PKEYColumn As Data.Generic.ModelColumn(Of String) = new Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = true}
         Public ReadOnly REFPKEYColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
         Public ReadOnly IDXColumn As Data.Generic.ModelColumn(Of Integer) = New Data.Generic.ModelColumn(Of Integer)("IDX", 0)
         Public ReadOnly VALUEColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
         Public ReadOnly VALUEFICColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
         Public ReadOnly VALUEQMODEColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
         Public ReadOnly VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
         Public ReadOnly VALUEDBColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

        #End Region


	    #Region "Constructor"

         Protected Sub New()
	    	  MyBase.new("ERFVIELZW2BER")
	          AddColumns()
	          InitClass()
         End Sub
        ''' <summary>
        ''' Parent-linked constructor used by CreateChildTables; it only adds columns and calls
        ''' InitClass.
        ''' </summary>
        Public Sub New (ByVal parentTable as BV_ERFBERTable)
            MyBase.New("ERFVIELZW2BER",parentTable)

            AddColumns()
            InitClass()
        End Sub
        #End Region


		#Region "Clone"
         ''' <summary>
         ''' Parentless copy of the ERFVIELZW2BER schema and metadata, without rows or parent.
         ''' </summary>
         Public Overrides Function Clone() As Data.ModelTable
            Dim t As ERFVIELZW2BERTable = New ERFVIELZW2BERTable()
            Expressions.CopyTo(t.Expressions)
            ExtendedProperties.CopyTo(t.ExtendedProperties)
	        Return t
         End Function
		#End Region


        #Region "Protected Methods"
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
         ''' Seeds the key from RowIdentifier; the key is later replaced by a GUID when the row
         ''' comes from ERFVIELZW2BER_Row.
         ''' </summary>
         Protected Overrides Function InitRow(ByVal result As Data.ModelRow) As Data.ModelRow
	         result.Item(PrimaryKeyColumn) = result.RowIdentifier
	         Return result
         End Function

        #End Region

		#Region "NewRow"

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New ERFVIELZW2BERTable.ERFVIELZW2BERRow(Me))
            End Function

		#End Region

	 #Region "RowType"
         Public Overrides ReadOnly Property RowType() As Type 
		  Get
			Return GetType(ERFVIELZW2BERRow)
		 End Get
         End Property

         Public Overrides ReadOnly Property TableKind As enumTableKind
             Get
                Return enumTableKind.Persist
             End Get
         End Property	 
	 #End Region

	 #Region "ERFVIELZW2BERRow"
        ''' <summary>
        ''' Typed row for ERFVIELZW2BER; each accessor reaches its column through the containing
        ''' ERFVIELZW2BERTable.
        ''' </summary>
        Public Class ERFVIELZW2BERRow
		  Inherits Data.ModelRow 

            Public Sub New(ByVal table As ERFVIELZW2BERTable)
                MyBase.new(table)
            End Sub


			#Region "Properties"

			Public Property PKEY() As String
		   			Get
		       			Return Me.Get(DirectCast(_container, ERFVIELZW2BERTable).PKEYColumn)
		   			End Get
		   			Set(ByVal value As String)
                		Me.Set(DirectCast(_container, ERFVIELZW2BERTable).PKEYColumn, value)
			       End Set
			End Property


			Public Property REFPKEY() As String
		   			Get
		       			Return Me.Get(DirectCast(_container, ERFVIELZW2BERTable).REFPKEYColumn)
		   			End Get
		   			Set(ByVal value As String)
                		Me.Set(DirectCast(_container, ERFVIELZW2BERTable).REFPKEYColumn, value)
			       End Set
			End Property


			Public Property IDX() As Integer
		   			Get
		       			Return Me.Get(DirectCast(_container, ERFVIELZW2BERTable).IDXColumn)
		   			End Get
		   			Set(ByVal value As Integer)
                		Me.Set(DirectCast(_container, ERFVIELZW2BERTable).IDXColumn, value)
			       End Set
			End Property


			Public Property VALUE() As String
		   			Get
		       			Return Me.Get(DirectCast(_container, ERFVIELZW2BERTable).VALUEColumn)
		   			End Get
		   			Set(ByVal value As String)
                		Me.Set(DirectCast(_container, ERFVIELZW2BERTable).VALUEColumn, value)
			       End Set
			End Property


			Public Property VALUEFIC() As String
		   			Get
		       			Return Me.Get(DirectCast(_container, ERFVIELZW2BERTable).VALUEFICColumn)
		   			End Get
		   			Set(ByVal value As String)
                		Me.Set(DirectCast(_container, ERFVIELZW2BERTable).VALUEFICColumn, value)
			       End Set
			End Property


			Public Property VALUEQMODE() As String
		   			Get
		       			Return Me.Get(DirectCast(_container, ERFVIELZW2BERTable).VALUEQMODEColumn)
		   			End Get
		   			Set(ByVal value As String)
                		Me.Set(DirectCast(_container, ERFVIELZW2BERTable).VALUEQMODEColumn, value)
			       End Set
			End Property


			Public Property VALUEINFOCONDPARAM() As String
		   			Get
		       			Return Me.Get(DirectCast(_container, ERFVIELZW2BERTable).VALUEINFOCONDPARAMColumn)
		   			End Get
		   			Set(ByVal value As String)
                		Me.Set(DirectCast(_container, ERFVIELZW2BERTable).VALUEINFOCONDPARAMColumn, value)
			       End Set
			End Property


			''' <summary>
			''' The value behind BV_ERFBERRow.ERFVIELZW2 and the view column ERFVIELZW2BER_VALUEDB.
			''' </summary>
			Public Property VALUEDB() As String
		   			Get
		       			Return Me.Get(DirectCast(_container, ERFVIELZW2BERTable).VALUEDBColumn)
		   			End Get
		   			Set(ByVal value As String)
                		Me.Set(DirectCast(_container, ERFVIELZW2BERTable).VALUEDBColumn, value)
			       End Set
			End Property


			#End Region

        End Class
        #End Region

     End Class
#End Region

#Region "Nested ANTFAK1BERTable"
     ''' <summary>
     ''' Child table for ANTFAK1BER rows, with the same eight columns as its siblings, created under
     ''' the BV_ERFBER table and marked Persist.
     ''' </summary>
     Public Class ANTFAK1BERTable
         Inherits Data.Specialized.ModelTable

        #Region "Columns"
         Public ReadOnly PKEYColumn As Data.Generic.ModelColumn(Of String) = new Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = true}
         Public ReadOnly REFPKEYColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
         Public ReadOnly IDXColumn As Data.Generic.ModelColumn(Of Integer) = New Data.Generic.ModelColumn(Of Integer)("IDX", 0)
         Public ReadOnly VALUEColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
         Public ReadOnly VALUEFICColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
         Public ReadOnly VALUEQMODEColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
         Public ReadOnly VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
         Public ReadOnly VALUEDBColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

        #End Region


	    #Region "Constructor"

         Protected Sub New()
	    	  MyBase.new("ANTFAK1BER")
	          AddColumns()
	          InitClass()
         End Sub
        ''' <summary>
        ''' Constructed only with a BV_ERFBERTable parent; the protected parameterless constructor
        ''' serves Clone.
        ''' </summary>
        Public Sub New (ByVal parentTable as BV_ERFBERTable)
            MyBase.New("ANTFAK1BER",parentTable)

            AddColumns()
            InitClass()
        End Sub
        #End Region


		#Region "Clone"
         Public Overrides Function Clone() As Data.ModelTable
            Dim t As ANTFAK1BERTable = New ANTFAK1BERTable()
            Expressions.CopyTo(t.Expressions)
            ExtendedProperties.CopyTo(t.ExtendedProperties)
	        Return t
         End Function
		#End Region


        #Region "Protected Methods"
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
         ''' Same key seeding as the other child tables; a GUID replaces the RowIdentifier for rows
         ''' created through ANTFAK1BER_Row.
         ''' </summary>
         Protected Overrides Function InitRow(ByVal result As Data.ModelRow) As Data.ModelRow
	         result.Item(PrimaryKeyColumn) = result.RowIdentifier
	         Return result
         End Function

        #End Region

		#Region "NewRow"

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New ANTFAK1BERTable.ANTFAK1BERRow(Me))
            End Function

		#End Region

	 #Region "RowType"
         Public Overrides ReadOnly Property RowType() As Type 
		  Get
			Return GetType(ANTFAK1BERRow)
		 End Get
         End Property

         Public Overrides ReadOnly Property TableKind As enumTableKind
             Get
                Return enumTableKind.Persist
             End Get
         End Property	 
	 #End Region

	 #Region "ANTFAK1BERRow"
        ''' <summary>
        ''' Typed row for ANTFAK1BER; the parent row's ANTFAK1 and ANTFAK1_DESC properties read its
        ''' VALUEDB and VALUE.
        ''' </summary>
        Public Class ANTFAK1BERRow
		  Inherits Data.ModelRow 

            Public Sub New(ByVal table As ANTFAK1BERTable)
                MyBase.new(table)
            End Sub


			#Region "Properties"

			Public Property PKEY() As String
		   			Get
		       			Return Me.Get(DirectCast(_container, ANTFAK1BERTable).PKEYColumn)
		   			End Get
		   			Set(ByVal value As String)
                		Me.Set(DirectCast(_container, ANTFAK1BERTable).PKEYColumn, value)
			       End Set
			End Property


			Public Property REFPKEY() As String
		   			Get
		       			Return Me.Get(DirectCast(_container, ANTFAK1BERTable).REFPKEYColumn)
		   			End Get
		   			Set(ByVal value As String)
                		Me.Set(DirectCast(_container, ANTFAK1BERTable).REFPKEYColumn, value)
			       End Set
			End Property


			Public Property IDX() As Integer
		   			Get
		       			Return Me.Get(DirectCast(_container, ANTFAK1BERTable).IDXColumn)
		   			End Get
		   			Set(ByVal value As Integer)
                		Me.Set(DirectCast(_container, ANTFAK1BERTable).IDXColumn, value)
			       End Set
			End Property


			Public Property VALUE() As String
		   			Get
		       			Return Me.Get(DirectCast(_container, ANTFAK1BERTable).VALUEColumn)
		   			End Get
		   			Set(ByVal value As String)
                		Me.Set(DirectCast(_container, ANTFAK1BERTable).VALUEColumn, value)
			       End Set
			End Property


			Public Property VALUEFIC() As String
		   			Get
		       			Return Me.Get(DirectCast(_container, ANTFAK1BERTable).VALUEFICColumn)
		   			End Get
		   			Set(ByVal value As String)
                		Me.Set(DirectCast(_container, ANTFAK1BERTable).VALUEFICColumn, value)
			       End Set
			End Property


			Public Property VALUEQMODE() As String
		   			Get
		       			Return Me.Get(DirectCast(_container, ANTFAK1BERTable).VALUEQMODEColumn)
		   			End Get
		   			Set(ByVal value As String)
                		Me.Set(DirectCast(_container, ANTFAK1BERTable).VALUEQMODEColumn, value)
			       End Set
			End Property


			Public Property VALUEINFOCONDPARAM() As String
		   			Get
		       			Return Me.Get(DirectCast(_container, ANTFAK1BERTable).VALUEINFOCONDPARAMColumn)
		   			End Get
		   			Set(ByVal value As String)
                		Me.Set(DirectCast(_container, ANTFAK1BERTable).VALUEINFOCONDPARAMColumn, value)
			       End Set
			End Property


			''' <summary>
			''' Column behind BV_ERFBERRow.ANTFAK1; that property writes VALUE alongside it.
			''' </summary>
			Public Property VALUEDB() As String
		   			Get
		       			Return Me.Get(DirectCast(_container, ANTFAK1BERTable).VALUEDBColumn)
		   			End Get
		   			Set(ByVal value As String)
                		Me.Set(DirectCast(_container, ANTFAK1BERTable).VALUEDBColumn, value)
			       End Set
			End Property


			#End Region

        End Class
        #End Region

     End Class
#End Region

#Region "Nested ANTFAK2BERTable"
     ''' <summary>
     ''' Child table for ANTFAK2BER rows, structured identically to ANTFAK1BERTable apart from its
     ''' name and its row type.
     ''' </summary>
     Public Class ANTFAK2BERTable
         Inherits Data.Specialized.ModelTable

        #Region "Columns"
         Public ReadOnly PKEYColumn As Data.Generic.ModelColumn(Of String) = new Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = true}
         Public ReadOnly REFPKEYColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
         Public ReadOnly IDXColumn As Data.Generic.ModelColumn(Of Integer) = New Data.Generic.ModelColumn(Of Integer)("IDX", 0)
         Public ReadOnly VALUEColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
         Public ReadOnly VALUEFICColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
         Public ReadOnly VALUEQMODEColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
         Public ReadOnly VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
         Public ReadOnly VALUEDBColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

        #End Region


	    #Region "Constructor"

         Protected Sub New()
	    	  MyBase.new("ANTFAK2BER")
	          AddColumns()
	          InitClass()
         End Sub
        ''' <summary>
        ''' Parent-linked constructor invoked from CreateChildTables under the name ANTFAK2BER.
        ''' </summary>
        Public Sub New (ByVal parentTable as BV_ERFBERTable)
            MyBase.New("ANTFAK2BER",parentTable)

            AddColumns()
            InitClass()
        End Sub
        #End Region


		#Region "Clone"
         Public Overrides Function Clone() As Data.ModelTable
            Dim t As ANTFAK2BERTable = New ANTFAK2BERTable()
            Expressions.CopyTo(t.Expressions)
            ExtendedProperties.CopyTo(t.ExtendedProperties)
	        Return t
         End Function
		#End Region


        #Region "Protected Methods"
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
         ''' Writes RowIdentifier into the primary key; ANTFAK2BER_Row later replaces it with a
         ''' GUID.
         ''' </summary>
         Protected Overrides Function InitRow(ByVal result As Data.ModelRow) As Data.ModelRow
	         result.Item(PrimaryKeyColumn) = result.RowIdentifier
	         Return result
         End Function

        #End Region

		#Region "NewRow"

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New ANTFAK2BERTable.ANTFAK2BERRow(Me))
            End Function

		#End Region

	 #Region "RowType"
         Public Overrides ReadOnly Property RowType() As Type 
		  Get
			Return GetType(ANTFAK2BERRow)
		 End Get
         End Property

         Public Overrides ReadOnly Property TableKind As enumTableKind
             Get
                Return enumTableKind.Persist
             End Get
         End Property	 
	 #End Region

	 #Region "ANTFAK2BERRow"
        ''' <summary>
        ''' Typed row for ANTFAK2BER, reached from the parent row through ANTFAK2BER_Row.
        ''' </summary>
        Public Class ANTFAK2BERRow
		  Inherits Data.ModelRow 

            Public Sub New(ByVal table As ANTFAK2BERTable)
                MyBase.new(table)
            End Sub


			#Region "Properties"

			Public Property PKEY() As String
		   			Get
		       			Return Me.Get(DirectCast(_container, ANTFAK2BERTable).PKEYColumn)
		   			End Get
		   			Set(ByVal value As String)
                		Me.Set(DirectCast(_container, ANTFAK2BERTable).PKEYColumn, value)
			       End Set
			End Property


			Public Property REFPKEY() As String
		   			Get
		       			Return Me.Get(DirectCast(_container, ANTFAK2BERTable).REFPKEYColumn)
		   			End Get
		   			Set(ByVal value As String)
                		Me.Set(DirectCast(_container, ANTFAK2BERTable).REFPKEYColumn, value)
			       End Set
			End Property


			Public Property IDX() As Integer
		   			Get
		       			Return Me.Get(DirectCast(_container, ANTFAK2BERTable).IDXColumn)
		   			End Get
		   			Set(ByVal value As Integer)
                		Me.Set(DirectCast(_container, ANTFAK2BERTable).IDXColumn, value)
			       End Set
			End Property


			Public Property VALUE() As String
		   			Get
		       			Return Me.Get(DirectCast(_container, ANTFAK2BERTable).VALUEColumn)
		   			End Get
		   			Set(ByVal value As String)
                		Me.Set(DirectCast(_container, ANTFAK2BERTable).VALUEColumn, value)
			       End Set
			End Property


			Public Property VALUEFIC() As String
		   			Get
		       			Return Me.Get(DirectCast(_container, ANTFAK2BERTable).VALUEFICColumn)
		   			End Get
		   			Set(ByVal value As String)
                		Me.Set(DirectCast(_container, ANTFAK2BERTable).VALUEFICColumn, value)
			       End Set
			End Property


			Public Property VALUEQMODE() As String
		   			Get
		       			Return Me.Get(DirectCast(_container, ANTFAK2BERTable).VALUEQMODEColumn)
		   			End Get
		   			Set(ByVal value As String)
                		Me.Set(DirectCast(_container, ANTFAK2BERTable).VALUEQMODEColumn, value)
			       End Set
			End Property


			Public Property VALUEINFOCONDPARAM() As String
		   			Get
		       			Return Me.Get(DirectCast(_container, ANTFAK2BERTable).VALUEINFOCONDPARAMColumn)
		   			End Get
		   			Set(ByVal value As String)
                		Me.Set(DirectCast(_container, ANTFAK2BERTable).VALUEINFOCONDPARAMColumn, value)
			       End Set
			End Property


			''' <summary>
			''' Column behind BV_ERFBERRow.ANTFAK2 and the view column ANTFAK2BER_VALUEDB.
			''' </summary>
			Public Property VALUEDB() As String
		   			Get
		       			Return Me.Get(DirectCast(_container, ANTFAK2BERTable).VALUEDBColumn)
		   			End Get
		   			Set(ByVal value As String)
                		Me.Set(DirectCast(_container, ANTFAK2BERTable).VALUEDBColumn, value)
			       End Set
			End Property


			#End Region

        End Class
        #End Region

     End Class
#End Region

#Region "Nested ANTFAK3BERTable"
     ''' <summary>
     ''' Child table for ANTFAK3BER rows, with the same layout, constructors and Persist kind as the
     ''' other child tables.
     ''' </summary>
     Public Class ANTFAK3BERTable
         Inherits Data.Specialized.ModelTable

        #Region "Columns"
         Public ReadOnly PKEYColumn As Data.Generic.ModelColumn(Of String) = new Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = true}
         Public ReadOnly REFPKEYColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
         Public ReadOnly IDXColumn As Data.Generic.ModelColumn(Of Integer) = New Data.Generic.ModelColumn(Of Integer)("IDX", 0)
         Public ReadOnly VALUEColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
         Public ReadOnly VALUEFICColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
         Public ReadOnly VALUEQMODEColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
         Public ReadOnly VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
         Public ReadOnly VALUEDBColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

        #End Region


	    #Region "Constructor"

         Protected Sub New()
	    	  MyBase.new("ANTFAK3BER")
	          AddColumns()
	          InitClass()
         End Sub
        ''' <summary>
        ''' Parent-linked constructor invoked from CreateChildTables under the name ANTFAK3BER.
        ''' </summary>
        Public Sub New (ByVal parentTable as BV_ERFBERTable)
            MyBase.New("ANTFAK3BER",parentTable)

            AddColumns()
            InitClass()
        End Sub
        #End Region


		#Region "Clone"
         Public Overrides Function Clone() As Data.ModelTable
            Dim t As ANTFAK3BERTable = New ANTFAK3BERTable()
            Expressions.CopyTo(t.Expressions)
            ExtendedProperties.CopyTo(t.ExtendedProperties)
	        Return t
         End Function
		#End Region


        #Region "Protected Methods"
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
         ''' Stores RowIdentifier as the initial key; for rows from ANTFAK3BER_Row that key is
         ''' overwritten with a GUID.
         ''' </summary>
         Protected Overrides Function InitRow(ByVal result As Data.ModelRow) As Data.ModelRow
	         result.Item(PrimaryKeyColumn) = result.RowIdentifier
	         Return result
         End Function

        #End Region

		#Region "NewRow"

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New ANTFAK3BERTable.ANTFAK3BERRow(Me))
            End Function

		#End Region

	 #Region "RowType"
         Public Overrides ReadOnly Property RowType() As Type 
		  Get
			Return GetType(ANTFAK3BERRow)
		 End Get
         End Property

         Public Overrides ReadOnly Property TableKind As enumTableKind
             Get
                Return enumTableKind.Persist
             End Get
         End Property	 
	 #End Region

	 #Region "ANTFAK3BERRow"
        ''' <summary>
        ''' Typed row for ANTFAK3BER; ANTFAK3 and ANTFAK3_DESC on the parent row map to its VALUEDB
        ''' and VALUE.
        ''' </summary>
        Public Class ANTFAK3BERRow
		  Inherits Data.ModelRow 

            Public Sub New(ByVal table As ANTFAK3BERTable)
                MyBase.new(table)
            End Sub


			#Region "Properties"

			Public Property PKEY() As String
		   			Get
		       			Return Me.Get(DirectCast(_container, ANTFAK3BERTable).PKEYColumn)
		   			End Get
		   			Set(ByVal value As String)
                		Me.Set(DirectCast(_container, ANTFAK3BERTable).PKEYColumn, value)
			       End Set
			End Property


			Public Property REFPKEY() As String
		   			Get
		       			Return Me.Get(DirectCast(_container, ANTFAK3BERTable).REFPKEYColumn)
		   			End Get
		   			Set(ByVal value As String)
                		Me.Set(DirectCast(_container, ANTFAK3BERTable).REFPKEYColumn, value)
			       End Set
			End Property


			Public Property IDX() As Integer
		   			Get
		       			Return Me.Get(DirectCast(_container, ANTFAK3BERTable).IDXColumn)
		   			End Get
		   			Set(ByVal value As Integer)
                		Me.Set(DirectCast(_container, ANTFAK3BERTable).IDXColumn, value)
			       End Set
			End Property


			Public Property VALUE() As String
		   			Get
		       			Return Me.Get(DirectCast(_container, ANTFAK3BERTable).VALUEColumn)
		   			End Get
		   			Set(ByVal value As String)
                		Me.Set(DirectCast(_container, ANTFAK3BERTable).VALUEColumn, value)
			       End Set
			End Property


			Public Property VALUEFIC() As String
		   			Get
		       			Return Me.Get(DirectCast(_container, ANTFAK3BERTable).VALUEFICColumn)
		   			End Get
		   			Set(ByVal value As String)
                		Me.Set(DirectCast(_container, ANTFAK3BERTable).VALUEFICColumn, value)
			       End Set
			End Property


			Public Property VALUEQMODE() As String
		   			Get
		       			Return Me.Get(DirectCast(_container, ANTFAK3BERTable).VALUEQMODEColumn)
		   			End Get
		   			Set(ByVal value As String)
                		Me.Set(DirectCast(_container, ANTFAK3BERTable).VALUEQMODEColumn, value)
			       End Set
			End Property


			Public Property VALUEINFOCONDPARAM() As String
		   			Get
		       			Return Me.Get(DirectCast(_container, ANTFAK3BERTable).VALUEINFOCONDPARAMColumn)
		   			End Get
		   			Set(ByVal value As String)
                		Me.Set(DirectCast(_container, ANTFAK3BERTable).VALUEINFOCONDPARAMColumn, value)
			       End Set
			End Property


			''' <summary>
			''' Column behind BV_ERFBERRow.ANTFAK3.
			''' </summary>
			Public Property VALUEDB() As String
		   			Get
		       			Return Me.Get(DirectCast(_container, ANTFAK3BERTable).VALUEDBColumn)
		   			End Get
		   			Set(ByVal value As String)
                		Me.Set(DirectCast(_container, ANTFAK3BERTable).VALUEDBColumn, value)
			       End Set
			End Property


			#End Region

        End Class
        #End Region

     End Class
#End Region

#Region "Nested ERFBETEILBERTable"
     ''' <summary>
     ''' Child table for ERFBETEILBER rows, the last of the seven created by CreateChildTables and
     ''' related through BV_ERFBER_ERFBETEILBER.
     ''' </summary>
     Public Class ERFBETEILBERTable
         Inherits Data.Specialized.ModelTable

        #Region "Columns"
         Public ReadOnly PKEYColumn As Data.Generic.ModelColumn(Of String) = new Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = true}
         Public ReadOnly REFPKEYColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
         Public ReadOnly IDXColumn As Data.Generic.ModelColumn(Of Integer) = New Data.Generic.ModelColumn(Of Integer)("IDX", 0)
         Public ReadOnly VALUEColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
         Public ReadOnly VALUEFICColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
         Public ReadOnly VALUEQMODEColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
         Public ReadOnly VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
         Public ReadOnly VALUEDBColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

        #End Region


	    #Region "Constructor"

         Protected Sub New()
	    	  MyBase.new("ERFBETEILBER")
	          AddColumns()
	          InitClass()
         End Sub
        ''' <summary>
        ''' Parent-linked constructor; it adds the eight columns and calls InitClass, with no child
        ''' tables of its own.
        ''' </summary>
        Public Sub New (ByVal parentTable as BV_ERFBERTable)
            MyBase.New("ERFBETEILBER",parentTable)

            AddColumns()
            InitClass()
        End Sub
        #End Region


		#Region "Clone"
         Public Overrides Function Clone() As Data.ModelTable
            Dim t As ERFBETEILBERTable = New ERFBETEILBERTable()
            Expressions.CopyTo(t.Expressions)
            ExtendedProperties.CopyTo(t.ExtendedProperties)
	        Return t
         End Function
		#End Region


        #Region "Protected Methods"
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
         ''' Seeds the key from RowIdentifier; ERFBETEILBER_Row replaces it with a GUID for the rows
         ''' it creates.
         ''' </summary>
         Protected Overrides Function InitRow(ByVal result As Data.ModelRow) As Data.ModelRow
	         result.Item(PrimaryKeyColumn) = result.RowIdentifier
	         Return result
         End Function

        #End Region

		#Region "NewRow"

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New ERFBETEILBERTable.ERFBETEILBERRow(Me))
            End Function

		#End Region

	 #Region "RowType"
         Public Overrides ReadOnly Property RowType() As Type 
		  Get
			Return GetType(ERFBETEILBERRow)
		 End Get
         End Property

         Public Overrides ReadOnly Property TableKind As enumTableKind
             Get
                Return enumTableKind.Persist
             End Get
         End Property	 
	 #End Region

	 #Region "ERFBETEILBERRow"
        ''' <summary>
        ''' Typed row for ERFBETEILBER; ERFBETEILBER_Row on the parent row returns an instance of
        ''' this class.
        ''' </summary>
        Public Class ERFBETEILBERRow
		  Inherits Data.ModelRow 

            Public Sub New(ByVal table As ERFBETEILBERTable)
                MyBase.new(table)
            End Sub


			#Region "Properties"

			Public Property PKEY() As String
		   			Get
		       			Return Me.Get(DirectCast(_container, ERFBETEILBERTable).PKEYColumn)
		   			End Get
		   			Set(ByVal value As String)
                		Me.Set(DirectCast(_container, ERFBETEILBERTable).PKEYColumn, value)
			       End Set
			End Property


			Public Property REFPKEY() As String
		   			Get
		       			Return Me.Get(DirectCast(_container, ERFBETEILBERTable).REFPKEYColumn)
		   			End Get
		   			Set(ByVal value As String)
                		Me.Set(DirectCast(_container, ERFBETEILBERTable).REFPKEYColumn, value)
			       End Set
			End Property


			Public Property IDX() As Integer
		   			Get
		       			Return Me.Get(DirectCast(_container, ERFBETEILBERTable).IDXColumn)
		   			End Get
		   			Set(ByVal value As Integer)
                		Me.Set(DirectCast(_container, ERFBETEILBERTable).IDXColumn, value)
			       End Set
			End Property


			Public Property VALUE() As String
		   			Get
		       			Return Me.Get(DirectCast(_container, ERFBETEILBERTable).VALUEColumn)
		   			End Get
		   			Set(ByVal value As String)
                		Me.Set(DirectCast(_container, ERFBETEILBERTable).VALUEColumn, value)
			       End Set
			End Property


			Public Property VALUEFIC() As String
		   			Get
		       			Return Me.Get(DirectCast(_container, ERFBETEILBERTable).VALUEFICColumn)
		   			End Get
		   			Set(ByVal value As String)
                		Me.Set(DirectCast(_container, ERFBETEILBERTable).VALUEFICColumn, value)
			       End Set
			End Property


			Public Property VALUEQMODE() As String
		   			Get
		       			Return Me.Get(DirectCast(_container, ERFBETEILBERTable).VALUEQMODEColumn)
		   			End Get
		   			Set(ByVal value As String)
                		Me.Set(DirectCast(_container, ERFBETEILBERTable).VALUEQMODEColumn, value)
			       End Set
			End Property


			Public Property VALUEINFOCONDPARAM() As String
		   			Get
		       			Return Me.Get(DirectCast(_container, ERFBETEILBERTable).VALUEINFOCONDPARAMColumn)
		   			End Get
		   			Set(ByVal value As String)
                		Me.Set(DirectCast(_container, ERFBETEILBERTable).VALUEINFOCONDPARAMColumn, value)
			       End Set
			End Property


			''' <summary>
			''' Column behind BV_ERFBERRow.ERFBETEILBER and the view column ERFBETEILBER_VALUEDB.
			''' </summary>
			Public Property VALUEDB() As String
		   			Get
		       			Return Me.Get(DirectCast(_container, ERFBETEILBERTable).VALUEDBColumn)
		   			End Get
		   			Set(ByVal value As String)
                		Me.Set(DirectCast(_container, ERFBETEILBERTable).VALUEDBColumn, value)
			       End Set
			End Property


			#End Region

        End Class
        #End Region

     End Class
#End Region

#Region "BV_ERFBERRowView"

     Partial Public Class BV_ERFBERRowView
         Inherits ModelRowView

		#Region "Properties"

         ''' <summary>
         ''' Row-view properties over the view's 35 flattened columns. Each casts _container to
         ''' BV_ERFBERView and hands the matching column to Get or Set. DisplayName, from
         ''' System.ComponentModel, sets the label that attribute-aware UI components show. The
         ''' VALUE column is labelled with a _DESC suffix, while the VALUEDB column is labelled with
         ''' the bare table name.
         ''' </summary>
         <DisplayName("ERFBER_DESC")>
		 Public Property ERFBER_VALUE() As String
		   Get
                 Return Me.Get(DirectCast(_container, BV_ERFBERView).ERFBER_VALUEColumn)
             End Get
             Set(ByVal value As String)
                 Me.Set(DirectCast(_container, BV_ERFBERView).ERFBER_VALUEColumn, value)
             End Set
        End Property


         ''' <summary>
         ''' Read and written through ERFBER_VALUEFICColumn; its display name is simply the property
         ''' name.
         ''' </summary>
         <DisplayName("ERFBER_VALUEFIC")>
		 Public Property ERFBER_VALUEFIC() As String
		   Get
                 Return Me.Get(DirectCast(_container, BV_ERFBERView).ERFBER_VALUEFICColumn)
             End Get
             Set(ByVal value As String)
                 Me.Set(DirectCast(_container, BV_ERFBERView).ERFBER_VALUEFICColumn, value)
             End Set
        End Property


         <DisplayName("ERFBER_VALUEQMODE")>
		 Public Property ERFBER_VALUEQMODE() As String
		   Get
                 Return Me.Get(DirectCast(_container, BV_ERFBERView).ERFBER_VALUEQMODEColumn)
             End Get
             Set(ByVal value As String)
                 Me.Set(DirectCast(_container, BV_ERFBERView).ERFBER_VALUEQMODEColumn, value)
             End Set
        End Property


         <DisplayName("ERFBER_VALUEINFOCONDPARAM")>
		 Public Property ERFBER_VALUEINFOCONDPARAM() As String
		   Get
                 Return Me.Get(DirectCast(_container, BV_ERFBERView).ERFBER_VALUEINFOCONDPARAMColumn)
             End Get
             Set(ByVal value As String)
                 Me.Set(DirectCast(_container, BV_ERFBERView).ERFBER_VALUEINFOCONDPARAMColumn, value)
             End Set
        End Property


         ''' <summary>
         ''' Property for ERFBER.VALUEDB, labelled ERFBER. Together with ERFBER_DESC above it
         ''' mirrors the value/description pair that ERF and ERF_DESC expose on the table row.
         ''' </summary>
         <DisplayName("ERFBER")>
		 Public Property ERFBER_VALUEDB() As String
		   Get
                 Return Me.Get(DirectCast(_container, BV_ERFBERView).ERFBER_VALUEDBColumn)
             End Get
             Set(ByVal value As String)
                 Me.Set(DirectCast(_container, BV_ERFBERView).ERFBER_VALUEDBColumn, value)
             End Set
        End Property


         ''' <summary>
         ''' VALUE column of ERFVIELZW1BER, labelled ERFVIELZW1BER_DESC.
         ''' </summary>
         <DisplayName("ERFVIELZW1BER_DESC")>
		 Public Property ERFVIELZW1BER_VALUE() As String
		   Get
                 Return Me.Get(DirectCast(_container, BV_ERFBERView).ERFVIELZW1BER_VALUEColumn)
             End Get
             Set(ByVal value As String)
                 Me.Set(DirectCast(_container, BV_ERFBERView).ERFVIELZW1BER_VALUEColumn, value)
             End Set
        End Property


         <DisplayName("ERFVIELZW1BER_VALUEFIC")>
		 Public Property ERFVIELZW1BER_VALUEFIC() As String
		   Get
                 Return Me.Get(DirectCast(_container, BV_ERFBERView).ERFVIELZW1BER_VALUEFICColumn)
             End Get
             Set(ByVal value As String)
                 Me.Set(DirectCast(_container, BV_ERFBERView).ERFVIELZW1BER_VALUEFICColumn, value)
             End Set
        End Property


         <DisplayName("ERFVIELZW1BER_VALUEQMODE")>
		 Public Property ERFVIELZW1BER_VALUEQMODE() As String
		   Get
                 Return Me.Get(DirectCast(_container, BV_ERFBERView).ERFVIELZW1BER_VALUEQMODEColumn)
             End Get
             Set(ByVal value As String)
                 Me.Set(DirectCast(_container, BV_ERFBERView).ERFVIELZW1BER_VALUEQMODEColumn, value)
             End Set
        End Property


         <DisplayName("ERFVIELZW1BER_VALUEINFOCONDPARAM")>
		 Public Property ERFVIELZW1BER_VALUEINFOCONDPARAM() As String
		   Get
                 Return Me.Get(DirectCast(_container, BV_ERFBERView).ERFVIELZW1BER_VALUEINFOCONDPARAMColumn)
             End Get
             Set(ByVal value As String)
                 Me.Set(DirectCast(_container, BV_ERFBERView).ERFVIELZW1BER_VALUEINFOCONDPARAMColumn, value)
             End Set
        End Property


         ''' <summary>
         ''' VALUEDB column of ERFVIELZW1BER, labelled with the bare table name. Writing it here
         ''' goes through the view column only, without the VALUE copy that the row's ERFVIELZW1
         ''' setter makes.
         ''' </summary>
         <DisplayName("ERFVIELZW1BER")>
		 Public Property ERFVIELZW1BER_VALUEDB() As String
		   Get
                 Return Me.Get(DirectCast(_container, BV_ERFBERView).ERFVIELZW1BER_VALUEDBColumn)
             End Get
             Set(ByVal value As String)
                 Me.Set(DirectCast(_container, BV_ERFBERView).ERFVIELZW1BER_VALUEDBColumn, value)
             End Set
        End Property


         ''' <summary>
         ''' VALUE column of ERFVIELZW2BER, labelled ERFVIELZW2BER_DESC.
         ''' </summary>
         <DisplayName("ERFVIELZW2BER_DESC")>
		 Public Property ERFVIELZW2BER_VALUE() As String
		   Get
                 Return Me.Get(DirectCast(_container, BV_ERFBERView).ERFVIELZW2BER_VALUEColumn)
             End Get
             Set(ByVal value As String)
                 Me.Set(DirectCast(_container, BV_ERFBERView).ERFVIELZW2BER_VALUEColumn, value)
             End Set
        End Property


         <DisplayName("ERFVIELZW2BER_VALUEFIC")>
		 Public Property ERFVIELZW2BER_VALUEFIC() As String
		   Get
                 Return Me.Get(DirectCast(_container, BV_ERFBERView).ERFVIELZW2BER_VALUEFICColumn)
             End Get
             Set(ByVal value As String)
                 Me.Set(DirectCast(_container, BV_ERFBERView).ERFVIELZW2BER_VALUEFICColumn, value)
             End Set
        End Property


         <DisplayName("ERFVIELZW2BER_VALUEQMODE")>
		 Public Property ERFVIELZW2BER_VALUEQMODE() As String
		   Get
                 Return Me.Get(DirectCast(_container, BV_ERFBERView).ERFVIELZW2BER_VALUEQMODEColumn)
             End Get
             Set(ByVal value As String)
                 Me.Set(DirectCast(_container, BV_ERFBERView).ERFVIELZW2BER_VALUEQMODEColumn, value)
             End Set
        End Property


         <DisplayName("ERFVIELZW2BER_VALUEINFOCONDPARAM")>
		 Public Property ERFVIELZW2BER_VALUEINFOCONDPARAM() As String
		   Get
                 Return Me.Get(DirectCast(_container, BV_ERFBERView).ERFVIELZW2BER_VALUEINFOCONDPARAMColumn)
             End Get
             Set(ByVal value As String)
                 Me.Set(DirectCast(_container, BV_ERFBERView).ERFVIELZW2BER_VALUEINFOCONDPARAMColumn, value)
             End Set
        End Property


         ''' <summary>
         ''' VALUEDB column of ERFVIELZW2BER, labelled ERFVIELZW2BER.
         ''' </summary>
         <DisplayName("ERFVIELZW2BER")>
		 Public Property ERFVIELZW2BER_VALUEDB() As String
		   Get
                 Return Me.Get(DirectCast(_container, BV_ERFBERView).ERFVIELZW2BER_VALUEDBColumn)
             End Get
             Set(ByVal value As String)
                 Me.Set(DirectCast(_container, BV_ERFBERView).ERFVIELZW2BER_VALUEDBColumn, value)
             End Set
        End Property


         ''' <summary>
         ''' VALUE column of ANTFAK1BER, labelled ANTFAK1BER_DESC.
         ''' </summary>
         <DisplayName("ANTFAK1BER_DESC")>
		 Public Property ANTFAK1BER_VALUE() As String
		   Get
                 Return Me.Get(DirectCast(_container, BV_ERFBERView).ANTFAK1BER_VALUEColumn)
             End Get
             Set(ByVal value As String)
                 Me.Set(DirectCast(_container, BV_ERFBERView).ANTFAK1BER_VALUEColumn, value)
             End Set
        End Property


         <DisplayName("ANTFAK1BER_VALUEFIC")>
		 Public Property ANTFAK1BER_VALUEFIC() As String
		   Get
                 Return Me.Get(DirectCast(_container, BV_ERFBERView).ANTFAK1BER_VALUEFICColumn)
             End Get
             Set(ByVal value As String)
                 Me.Set(DirectCast(_container, BV_ERFBERView).ANTFAK1BER_VALUEFICColumn, value)
             End Set
        End Property


         <DisplayName("ANTFAK1BER_VALUEQMODE")>
		 Public Property ANTFAK1BER_VALUEQMODE() As String
		   Get
                 Return Me.Get(DirectCast(_container, BV_ERFBERView).ANTFAK1BER_VALUEQMODEColumn)
             End Get
             Set(ByVal value As String)
                 Me.Set(DirectCast(_container, BV_ERFBERView).ANTFAK1BER_VALUEQMODEColumn, value)
             End Set
        End Property


         <DisplayName("ANTFAK1BER_VALUEINFOCONDPARAM")>
		 Public Property ANTFAK1BER_VALUEINFOCONDPARAM() As String
		   Get
                 Return Me.Get(DirectCast(_container, BV_ERFBERView).ANTFAK1BER_VALUEINFOCONDPARAMColumn)
             End Get
             Set(ByVal value As String)
                 Me.Set(DirectCast(_container, BV_ERFBERView).ANTFAK1BER_VALUEINFOCONDPARAMColumn, value)
             End Set
        End Property


         ''' <summary>
         ''' VALUEDB column of ANTFAK1BER, labelled ANTFAK1BER; the cast to BV_ERFBERView throws if
         ''' this row view belongs to a view of another class.
         ''' </summary>
         <DisplayName("ANTFAK1BER")>
		 Public Property ANTFAK1BER_VALUEDB() As String
		   Get
                 Return Me.Get(DirectCast(_container, BV_ERFBERView).ANTFAK1BER_VALUEDBColumn)
             End Get
             Set(ByVal value As String)
                 Me.Set(DirectCast(_container, BV_ERFBERView).ANTFAK1BER_VALUEDBColumn, value)
             End Set
        End Property


         ''' <summary>
         ''' VALUE column of ANTFAK2BER, labelled ANTFAK2BER_DESC.
         ''' </summary>
         <DisplayName("ANTFAK2BER_DESC")>
		 Public Property ANTFAK2BER_VALUE() As String
		   Get
                 Return Me.Get(DirectCast(_container, BV_ERFBERView).ANTFAK2BER_VALUEColumn)
             End Get
             Set(ByVal value As String)
                 Me.Set(DirectCast(_container, BV_ERFBERView).ANTFAK2BER_VALUEColumn, value)
             End Set
        End Property


         <DisplayName("ANTFAK2BER_VALUEFIC")>
		 Public Property ANTFAK2BER_VALUEFIC() As String
		   Get
                 Return Me.Get(DirectCast(_container, BV_ERFBERView).ANTFAK2BER_VALUEFICColumn)
             End Get
             Set(ByVal value As String)
                 Me.Set(DirectCast(_container, BV_ERFBERView).ANTFAK2BER_VALUEFICColumn, value)
             End Set
        End Property


         <DisplayName("ANTFAK2BER_VALUEQMODE")>
		 Public Property ANTFAK2BER_VALUEQMODE() As String
		   Get
                 Return Me.Get(DirectCast(_container, BV_ERFBERView).ANTFAK2BER_VALUEQMODEColumn)
             End Get
             Set(ByVal value As String)
                 Me.Set(DirectCast(_container, BV_ERFBERView).ANTFAK2BER_VALUEQMODEColumn, value)
             End Set
        End Property


         <DisplayName("ANTFAK2BER_VALUEINFOCONDPARAM")>
		 Public Property ANTFAK2BER_VALUEINFOCONDPARAM() As String
		   Get
                 Return Me.Get(DirectCast(_container, BV_ERFBERView).ANTFAK2BER_VALUEINFOCONDPARAMColumn)
             End Get
             Set(ByVal value As String)
                 Me.Set(DirectCast(_container, BV_ERFBERView).ANTFAK2BER_VALUEINFOCONDPARAMColumn, value)
             End Set
        End Property


         ''' <summary>
         ''' VALUEDB column of ANTFAK2BER, labelled ANTFAK2BER.
         ''' </summary>
         <DisplayName("ANTFAK2BER")>
		 Public Property ANTFAK2BER_VALUEDB() As String
		   Get
                 Return Me.Get(DirectCast(_container, BV_ERFBERView).ANTFAK2BER_VALUEDBColumn)
             End Get
             Set(ByVal value As String)
                 Me.Set(DirectCast(_container, BV_ERFBERView).ANTFAK2BER_VALUEDBColumn, value)
             End Set
        End Property


         ''' <summary>
         ''' VALUE column of ANTFAK3BER, labelled ANTFAK3BER_DESC.
         ''' </summary>
         <DisplayName("ANTFAK3BER_DESC")>
		 Public Property ANTFAK3BER_VALUE() As String
		   Get
                 Return Me.Get(DirectCast(_container, BV_ERFBERView).ANTFAK3BER_VALUEColumn)
             End Get
             Set(ByVal value As String)
                 Me.Set(DirectCast(_container, BV_ERFBERView).ANTFAK3BER_VALUEColumn, value)
             End Set
        End Property


         <DisplayName("ANTFAK3BER_VALUEFIC")>
		 Public Property ANTFAK3BER_VALUEFIC() As String
		   Get
                 Return Me.Get(DirectCast(_container, BV_ERFBERView).ANTFAK3BER_VALUEFICColumn)
             End Get
             Set(ByVal value As String)
                 Me.Set(DirectCast(_container, BV_ERFBERView).ANTFAK3BER_VALUEFICColumn, value)
             End Set
        End Property


         <DisplayName("ANTFAK3BER_VALUEQMODE")>
		 Public Property ANTFAK3BER_VALUEQMODE() As String
		   Get
                 Return Me.Get(DirectCast(_container, BV_ERFBERView).ANTFAK3BER_VALUEQMODEColumn)
             End Get
             Set(ByVal value As String)
                 Me.Set(DirectCast(_container, BV_ERFBERView).ANTFAK3BER_VALUEQMODEColumn, value)
             End Set
        End Property


         <DisplayName("ANTFAK3BER_VALUEINFOCONDPARAM")>
		 Public Property ANTFAK3BER_VALUEINFOCONDPARAM() As String
		   Get
                 Return Me.Get(DirectCast(_container, BV_ERFBERView).ANTFAK3BER_VALUEINFOCONDPARAMColumn)
             End Get
             Set(ByVal value As String)
                 Me.Set(DirectCast(_container, BV_ERFBERView).ANTFAK3BER_VALUEINFOCONDPARAMColumn, value)
             End Set
        End Property


         ''' <summary>
         ''' VALUEDB column of ANTFAK3BER, labelled ANTFAK3BER.
         ''' </summary>
         <DisplayName("ANTFAK3BER")>
		 Public Property ANTFAK3BER_VALUEDB() As String
		   Get
                 Return Me.Get(DirectCast(_container, BV_ERFBERView).ANTFAK3BER_VALUEDBColumn)
             End Get
             Set(ByVal value As String)
                 Me.Set(DirectCast(_container, BV_ERFBERView).ANTFAK3BER_VALUEDBColumn, value)
             End Set
        End Property


         ''' <summary>
         ''' VALUE column of ERFBETEILBER, labelled ERFBETEILBER_DESC.
         ''' </summary>
         <DisplayName("ERFBETEILBER_DESC")>
		 Public Property ERFBETEILBER_VALUE() As String
		   Get
                 Return Me.Get(DirectCast(_container, BV_ERFBERView).ERFBETEILBER_VALUEColumn)
             End Get
             Set(ByVal value As String)
                 Me.Set(DirectCast(_container, BV_ERFBERView).ERFBETEILBER_VALUEColumn, value)
             End Set
        End Property


         <DisplayName("ERFBETEILBER_VALUEFIC")>
		 Public Property ERFBETEILBER_VALUEFIC() As String
		   Get
                 Return Me.Get(DirectCast(_container, BV_ERFBERView).ERFBETEILBER_VALUEFICColumn)
             End Get
             Set(ByVal value As String)
                 Me.Set(DirectCast(_container, BV_ERFBERView).ERFBETEILBER_VALUEFICColumn, value)
             End Set
        End Property


         <DisplayName("ERFBETEILBER_VALUEQMODE")>
		 Public Property ERFBETEILBER_VALUEQMODE() As String
		   Get
                 Return Me.Get(DirectCast(_container, BV_ERFBERView).ERFBETEILBER_VALUEQMODEColumn)
             End Get
             Set(ByVal value As String)
                 Me.Set(DirectCast(_container, BV_ERFBERView).ERFBETEILBER_VALUEQMODEColumn, value)
             End Set
        End Property


         <DisplayName("ERFBETEILBER_VALUEINFOCONDPARAM")>
		 Public Property ERFBETEILBER_VALUEINFOCONDPARAM() As String
		   Get
                 Return Me.Get(DirectCast(_container, BV_ERFBERView).ERFBETEILBER_VALUEINFOCONDPARAMColumn)
             End Get
             Set(ByVal value As String)
                 Me.Set(DirectCast(_container, BV_ERFBERView).ERFBETEILBER_VALUEINFOCONDPARAMColumn, value)
             End Set
        End Property


         ''' <summary>
         ''' VALUEDB column of ERFBETEILBER, labelled ERFBETEILBER: the last of the 35 properties,
         ''' one for each column built in CreateColumns.
         ''' </summary>
         <DisplayName("ERFBETEILBER")>
		 Public Property ERFBETEILBER_VALUEDB() As String
		   Get
                 Return Me.Get(DirectCast(_container, BV_ERFBERView).ERFBETEILBER_VALUEDBColumn)
             End Get
             Set(ByVal value As String)
                 Me.Set(DirectCast(_container, BV_ERFBERView).ERFBETEILBER_VALUEDBColumn, value)
             End Set
        End Property


        #End Region

     End Class

#End Region


 End Class

End Namespace
