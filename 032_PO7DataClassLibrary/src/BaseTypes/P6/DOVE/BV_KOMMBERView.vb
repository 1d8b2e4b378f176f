' Builds a business view that joins one parent table with six child value tables and shows their
' values side by side in one view. BV_KOMMBERTable holds only PKEY, REFPKEY and IDX, creates the
' six child tables under itself, and links each child's REFPKEY to its own PKEY through a
' relation. Each child table has the same three key columns plus five string columns.
' BV_KOMMBERRow reaches each child through an index lookup on REFPKEY, creating the child row on
' first access, and exposes its VALUEDB and VALUE as a code and description pair. BV_KOMMBERView
' maps all thirty child string columns into prefixed view columns in CreateColumns, and
' BV_KOMMBERRowView reads and writes them through those columns.
Imports ObroFen
Imports ObroFen.Data
Imports PatConstants

Namespace BaseTypes.P6.DOVE

    Partial Public Class BV_KOMMBERView
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' Builds the view over a whole BV_KOMMBERTable with no parent row; CreateView picks this
        ''' constructor when it receives Nothing as the parent row. Every constructor here passes
        ''' the same view name to the base, so the view has one name however it was built.
        ''' </summary>
        Sub New(ByVal mt As BV_KOMMBERTable)
            MyBase.New("DOVE_BV_KOMMBER", mt)

          
        End Sub
        ''' <summary>
        ''' Builds a view limited to one DOVE parent row, given in its row-view form, through the
        ''' given relation. CreateView uses this overload when the parent row is a
        ''' DOVEView.DOVERowView.
        ''' </summary>
        Sub New(ByVal parentRow As DOVEView.DOVERowView, ByVal relation As ModelRelation)
            MyBase.New("DOVE_BV_KOMMBER", parentRow, relation)

        End Sub
        ''' <summary>
        ''' Same as the row-view overload, but for a DOVERow taken straight from the DOVE table;
        ''' CreateView uses it when the parent is that table row rather than its view wrapper.
        ''' </summary>
        Sub New(ByVal parentRow As DOVEView.DOVETable.DOVERow, ByVal relation As ModelRelation)
            MyBase.New("DOVE_BV_KOMMBER", parentRow, relation)

        End Sub
        ''' <summary>
        ''' Accepts a BV_KOMMBERRowView as parent, so a view of this type can hang under a row of
        ''' its own view; CreateView sends BV_KOMMBERRowView parents here.
        ''' </summary>
        Sub New(ByVal parentRow As BV_KOMMBERRowView, ByVal relation As ModelRelation)
            MyBase.New("DOVE_BV_KOMMBER", parentRow, relation)
        End Sub
        ''' <summary>
        ''' Table-row counterpart of the overload above, taking a BV_KOMMBERRow directly. The four
        ''' parent overloads differ only in the static type they hand to the base constructor.
        ''' </summary>
        Sub New(ByVal parentRow As BV_KOMMBERTable.BV_KOMMBERRow, ByVal relation As ModelRelation)
            MyBase.New("DOVE_BV_KOMMBER", parentRow, relation)

        End Sub
        ''' <summary>
        ''' Do the bidning in this sub
        ''' </summary>
        Protected Overrides Sub CreateColumns()

            ' Fetches the six child tables using the same names their constructors pass to their
            ' base. If a key and a constructor name drift apart, this lookup fails. The assignment
            ' narrows each entry to its concrete child type, so an entry of another type fails
            ' here at run time.
            Dim KOMMBERViewTable As KOMMBERTable = _tables("KOMMBER")
            Dim KOMMBEAFUEBERViewTable As KOMMBEAFUEBERTable = _tables("KOMMBEAFUEBER")
            Dim KOMMBEAVONBERViewTable As KOMMBEAVONBERTable = _tables("KOMMBEAVONBER")
            Dim KOMMBEAERLBERViewTable As KOMMBEAERLBERTable = _tables("KOMMBEAERLBER")
            Dim KOMMDATERLBERViewTable As KOMMDATERLBERTable = _tables("KOMMDATERLBER")
            Dim KOMMDATTERBERViewTable As KOMMDATTERBERTable = _tables("KOMMDATTERBER")


            ' Each view column is built from its key and a source column on a child table, and is
            ' added to Columns straight away. The field keeps a reference so the typed property
            ' and BV_KOMMBERRowView can reach the column without a name lookup. Each key starts
            ' with the child table name because all six children share the column names VALUE,
            ' VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB, so unprefixed keys would
            ' collide.
            _KOMMBER_VALUEColumn = New Data.Generic.ModelColumn(Of String, String)("KOMMBER_VALUE", KOMMBERViewTable.VALUEColumn)
            Columns.Add(_KOMMBER_VALUEColumn)
            ' VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM are reached only through these view
            ' columns and the child rows' own properties; the parent row's code and description
            ' properties never touch them.
            _KOMMBER_VALUEFICColumn = New Data.Generic.ModelColumn(Of String, String)("KOMMBER_VALUEFIC", KOMMBERViewTable.VALUEFICColumn)
            Columns.Add(_KOMMBER_VALUEFICColumn)
            _KOMMBER_VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String, String)("KOMMBER_VALUEQMODE", KOMMBERViewTable.VALUEQMODEColumn)
            Columns.Add(_KOMMBER_VALUEQMODEColumn)
            _KOMMBER_VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String, String)("KOMMBER_VALUEINFOCONDPARAM", KOMMBERViewTable.VALUEINFOCONDPARAMColumn)
            Columns.Add(_KOMMBER_VALUEINFOCONDPARAMColumn)
            ' VALUEDB is the column the parent row's code setter compares and writes first, and
            ' the one BV_KOMMBERRowView labels with the bare child table name.
            _KOMMBER_VALUEDBColumn = New Data.Generic.ModelColumn(Of String, String)("KOMMBER_VALUEDB", KOMMBERViewTable.VALUEDBColumn)
            Columns.Add(_KOMMBER_VALUEDBColumn)

            ' Second block with the same five-column pattern, for KOMMBEAFUEBER. Columns are added
            ' table by table and then column by column, so code that reads Columns by position
            ' sees KOMMBER's five columns first and KOMMDATTERBER's last.
            _KOMMBEAFUEBER_VALUEColumn = New Data.Generic.ModelColumn(Of String, String)("KOMMBEAFUEBER_VALUE", KOMMBEAFUEBERViewTable.VALUEColumn)
            Columns.Add(_KOMMBEAFUEBER_VALUEColumn)
            _KOMMBEAFUEBER_VALUEFICColumn = New Data.Generic.ModelColumn(Of String, String)("KOMMBEAFUEBER_VALUEFIC", KOMMBEAFUEBERViewTable.VALUEFICColumn)
            Columns.Add(_KOMMBEAFUEBER_VALUEFICColumn)
            _KOMMBEAFUEBER_VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String, String)("KOMMBEAFUEBER_VALUEQMODE", KOMMBEAFUEBERViewTable.VALUEQMODEColumn)
            Columns.Add(_KOMMBEAFUEBER_VALUEQMODEColumn)
            _KOMMBEAFUEBER_VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String, String)("KOMMBEAFUEBER_VALUEINFOCONDPARAM", KOMMBEAFUEBERViewTable.VALUEINFOCONDPARAMColumn)
            Columns.Add(_KOMMBEAFUEBER_VALUEINFOCONDPARAMColumn)
            _KOMMBEAFUEBER_VALUEDBColumn = New Data.Generic.ModelColumn(Of String, String)("KOMMBEAFUEBER_VALUEDB", KOMMBEAFUEBERViewTable.VALUEDBColumn)
            Columns.Add(_KOMMBEAFUEBER_VALUEDBColumn)

            ' KOMMBEAVONBER block; it follows the KOMMBEAFUEBER block in the order the child
            ' tables were fetched above.
            _KOMMBEAVONBER_VALUEColumn = New Data.Generic.ModelColumn(Of String, String)("KOMMBEAVONBER_VALUE", KOMMBEAVONBERViewTable.VALUEColumn)
            Columns.Add(_KOMMBEAVONBER_VALUEColumn)
            _KOMMBEAVONBER_VALUEFICColumn = New Data.Generic.ModelColumn(Of String, String)("KOMMBEAVONBER_VALUEFIC", KOMMBEAVONBERViewTable.VALUEFICColumn)
            Columns.Add(_KOMMBEAVONBER_VALUEFICColumn)
            _KOMMBEAVONBER_VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String, String)("KOMMBEAVONBER_VALUEQMODE", KOMMBEAVONBERViewTable.VALUEQMODEColumn)
            Columns.Add(_KOMMBEAVONBER_VALUEQMODEColumn)
            _KOMMBEAVONBER_VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String, String)("KOMMBEAVONBER_VALUEINFOCONDPARAM", KOMMBEAVONBERViewTable.VALUEINFOCONDPARAMColumn)
            Columns.Add(_KOMMBEAVONBER_VALUEINFOCONDPARAMColumn)
            _KOMMBEAVONBER_VALUEDBColumn = New Data.Generic.ModelColumn(Of String, String)("KOMMBEAVONBER_VALUEDB", KOMMBEAVONBERViewTable.VALUEDBColumn)
            Columns.Add(_KOMMBEAVONBER_VALUEDBColumn)

            ' KOMMBEAERLBER block. Its source columns come from the table fetched as
            ' KOMMBEAERLBERViewTable, so a renamed child table must be changed both in the fetch
            ' above and here.
            _KOMMBEAERLBER_VALUEColumn = New Data.Generic.ModelColumn(Of String, String)("KOMMBEAERLBER_VALUE", KOMMBEAERLBERViewTable.VALUEColumn)
            Columns.Add(_KOMMBEAERLBER_VALUEColumn)
            _KOMMBEAERLBER_VALUEFICColumn = New Data.Generic.ModelColumn(Of String, String)("KOMMBEAERLBER_VALUEFIC", KOMMBEAERLBERViewTable.VALUEFICColumn)
            Columns.Add(_KOMMBEAERLBER_VALUEFICColumn)
            _KOMMBEAERLBER_VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String, String)("KOMMBEAERLBER_VALUEQMODE", KOMMBEAERLBERViewTable.VALUEQMODEColumn)
            Columns.Add(_KOMMBEAERLBER_VALUEQMODEColumn)
            _KOMMBEAERLBER_VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String, String)("KOMMBEAERLBER_VALUEINFOCONDPARAM", KOMMBEAERLBERViewTable.VALUEINFOCONDPARAMColumn)
            Columns.Add(_KOMMBEAERLBER_VALUEINFOCONDPARAMColumn)
            _KOMMBEAERLBER_VALUEDBColumn = New Data.Generic.ModelColumn(Of String, String)("KOMMBEAERLBER_VALUEDB", KOMMBEAERLBERViewTable.VALUEDBColumn)
            Columns.Add(_KOMMBEAERLBER_VALUEDBColumn)

            ' KOMMDATERLBER block; same five source columns, prefixed with this child's name.
            _KOMMDATERLBER_VALUEColumn = New Data.Generic.ModelColumn(Of String, String)("KOMMDATERLBER_VALUE", KOMMDATERLBERViewTable.VALUEColumn)
            Columns.Add(_KOMMDATERLBER_VALUEColumn)
            _KOMMDATERLBER_VALUEFICColumn = New Data.Generic.ModelColumn(Of String, String)("KOMMDATERLBER_VALUEFIC", KOMMDATERLBERViewTable.VALUEFICColumn)
            Columns.Add(_KOMMDATERLBER_VALUEFICColumn)
            _KOMMDATERLBER_VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String, String)("KOMMDATERLBER_VALUEQMODE", KOMMDATERLBERViewTable.VALUEQMODEColumn)
            Columns.Add(_KOMMDATERLBER_VALUEQMODEColumn)
            _KOMMDATERLBER_VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String, String)("KOMMDATERLBER_VALUEINFOCONDPARAM", KOMMDATERLBERViewTable.VALUEINFOCONDPARAMColumn)
            Columns.Add(_KOMMDATERLBER_VALUEINFOCONDPARAMColumn)
            _KOMMDATERLBER_VALUEDBColumn = New Data.Generic.ModelColumn(Of String, String)("KOMMDATERLBER_VALUEDB", KOMMDATERLBERViewTable.VALUEDBColumn)
            Columns.Add(_KOMMDATERLBER_VALUEDBColumn)

            ' Last block, for KOMMDATTERBER. After it Columns holds thirty view columns, five for
            ' each of the six children.
            _KOMMDATTERBER_VALUEColumn = New Data.Generic.ModelColumn(Of String, String)("KOMMDATTERBER_VALUE", KOMMDATTERBERViewTable.VALUEColumn)
            Columns.Add(_KOMMDATTERBER_VALUEColumn)
            _KOMMDATTERBER_VALUEFICColumn = New Data.Generic.ModelColumn(Of String, String)("KOMMDATTERBER_VALUEFIC", KOMMDATTERBERViewTable.VALUEFICColumn)
            Columns.Add(_KOMMDATTERBER_VALUEFICColumn)
            _KOMMDATTERBER_VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String, String)("KOMMDATTERBER_VALUEQMODE", KOMMDATTERBERViewTable.VALUEQMODEColumn)
            Columns.Add(_KOMMDATTERBER_VALUEQMODEColumn)
            _KOMMDATTERBER_VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String, String)("KOMMDATTERBER_VALUEINFOCONDPARAM", KOMMDATTERBERViewTable.VALUEINFOCONDPARAMColumn)
            Columns.Add(_KOMMDATTERBER_VALUEINFOCONDPARAMColumn)
            _KOMMDATTERBER_VALUEDBColumn = New Data.Generic.ModelColumn(Of String, String)("KOMMDATTERBER_VALUEDB", KOMMDATTERBERViewTable.VALUEDBColumn)
            Columns.Add(_KOMMDATTERBER_VALUEDBColumn)

        End Sub


        ' The declarations for the columns
        
        Protected _KOMMBER_VALUEColumn As Data.Generic.ModelColumn(Of String, String)
        ''' <summary>
        ''' Read-only accessor for the view column built in CreateColumns. It returns Nothing until
        ''' CreateColumns has run, and BV_KOMMBERRowView relies on it for every read and write of
        ''' KOMMBER_VALUE.
        ''' </summary>
        Public ReadOnly Property KOMMBER_VALUEColumn() As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _KOMMBER_VALUEColumn
            End Get
        End Property
        ''' <summary>
        ''' Same pattern as above: a protected field filled once in CreateColumns and a public
        ''' getter with no setter.
        ''' </summary>
        Protected _KOMMBER_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String)
        Public ReadOnly Property KOMMBER_VALUEFICColumn() As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _KOMMBER_VALUEFICColumn
            End Get
        End Property
        Protected _KOMMBER_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String)
        Public ReadOnly Property KOMMBER_VALUEQMODEColumn() As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _KOMMBER_VALUEQMODEColumn
            End Get
        End Property
        Protected _KOMMBER_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
        Public ReadOnly Property KOMMBER_VALUEINFOCONDPARAMColumn() As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _KOMMBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        ''' <summary>
        ''' Backing column for KOMMBER_VALUEDB in BV_KOMMBERRowView, which shows it under the label
        ''' KOMMBER.
        ''' </summary>
        Protected _KOMMBER_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String)
        Public ReadOnly Property KOMMBER_VALUEDBColumn() As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _KOMMBER_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' The KOMMBEAFUEBER fields are protected, so a subclass of this partial view can reassign
        ''' them, while outside code only gets the read-only properties.
        ''' </summary>
        Protected _KOMMBEAFUEBER_VALUEColumn As Data.Generic.ModelColumn(Of String, String)
        Public ReadOnly Property KOMMBEAFUEBER_VALUEColumn() As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _KOMMBEAFUEBER_VALUEColumn
            End Get
        End Property
        Protected _KOMMBEAFUEBER_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String)
        Public ReadOnly Property KOMMBEAFUEBER_VALUEFICColumn() As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _KOMMBEAFUEBER_VALUEFICColumn
            End Get
        End Property
        Protected _KOMMBEAFUEBER_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String)
        Public ReadOnly Property KOMMBEAFUEBER_VALUEQMODEColumn() As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _KOMMBEAFUEBER_VALUEQMODEColumn
            End Get
        End Property
        Protected _KOMMBEAFUEBER_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
        Public ReadOnly Property KOMMBEAFUEBER_VALUEINFOCONDPARAMColumn() As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _KOMMBEAFUEBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        ''' <summary>
        ''' Code column of KOMMBEAFUEBER as seen by the view; it is bound to
        ''' KOMMBEAFUEBERTable.VALUEDBColumn.
        ''' </summary>
        Protected _KOMMBEAFUEBER_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String)
        Public ReadOnly Property KOMMBEAFUEBER_VALUEDBColumn() As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _KOMMBEAFUEBER_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' KOMMBEAVONBER accessors, each returning the field set by the matching Columns.Add step
        ''' in CreateColumns.
        ''' </summary>
        Protected _KOMMBEAVONBER_VALUEColumn As Data.Generic.ModelColumn(Of String, String)
        Public ReadOnly Property KOMMBEAVONBER_VALUEColumn() As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _KOMMBEAVONBER_VALUEColumn
            End Get
        End Property
        Protected _KOMMBEAVONBER_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String)
        Public ReadOnly Property KOMMBEAVONBER_VALUEFICColumn() As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _KOMMBEAVONBER_VALUEFICColumn
            End Get
        End Property
        Protected _KOMMBEAVONBER_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String)
        Public ReadOnly Property KOMMBEAVONBER_VALUEQMODEColumn() As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _KOMMBEAVONBER_VALUEQMODEColumn
            End Get
        End Property
        Protected _KOMMBEAVONBER_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
        Public ReadOnly Property KOMMBEAVONBER_VALUEINFOCONDPARAMColumn() As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _KOMMBEAVONBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        ''' <summary>
        ''' Code column of KOMMBEAVONBER, bound to its VALUEDB source column.
        ''' </summary>
        Protected _KOMMBEAVONBER_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String)
        Public ReadOnly Property KOMMBEAVONBER_VALUEDBColumn() As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _KOMMBEAVONBER_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' KOMMBEAERLBER accessors; like the others, they return Nothing if read before
        ''' CreateColumns.
        ''' </summary>
        Protected _KOMMBEAERLBER_VALUEColumn As Data.Generic.ModelColumn(Of String, String)
        Public ReadOnly Property KOMMBEAERLBER_VALUEColumn() As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _KOMMBEAERLBER_VALUEColumn
            End Get
        End Property
        Protected _KOMMBEAERLBER_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String)
        Public ReadOnly Property KOMMBEAERLBER_VALUEFICColumn() As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _KOMMBEAERLBER_VALUEFICColumn
            End Get
        End Property
        Protected _KOMMBEAERLBER_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String)
        Public ReadOnly Property KOMMBEAERLBER_VALUEQMODEColumn() As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _KOMMBEAERLBER_VALUEQMODEColumn
            End Get
        End Property
        Protected _KOMMBEAERLBER_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
        Public ReadOnly Property KOMMBEAERLBER_VALUEINFOCONDPARAMColumn() As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _KOMMBEAERLBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        ''' <summary>
        ''' Code column of KOMMBEAERLBER, bound to its VALUEDB source column.
        ''' </summary>
        Protected _KOMMBEAERLBER_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String)
        Public ReadOnly Property KOMMBEAERLBER_VALUEDBColumn() As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _KOMMBEAERLBER_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' KOMMDATERLBER accessors, read by the KOMMDATERLBER properties of BV_KOMMBERRowView.
        ''' </summary>
        Protected _KOMMDATERLBER_VALUEColumn As Data.Generic.ModelColumn(Of String, String)
        Public ReadOnly Property KOMMDATERLBER_VALUEColumn() As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _KOMMDATERLBER_VALUEColumn
            End Get
        End Property
    Protected _KOMMDATERLBER_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String)
        Public ReadOnly Property KOMMDATERLBER_VALUEFICColumn() As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _KOMMDATERLBER_VALUEFICColumn
            End Get
        End Property
    Protected _KOMMDATERLBER_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String)
        Public ReadOnly Property KOMMDATERLBER_VALUEQMODEColumn() As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _KOMMDATERLBER_VALUEQMODEColumn
            End Get
        End Property
    Protected _KOMMDATERLBER_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
        Public ReadOnly Property KOMMDATERLBER_VALUEINFOCONDPARAMColumn() As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _KOMMDATERLBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
    ''' <summary>
    ''' Code column of KOMMDATERLBER, bound to its VALUEDB source column.
    ''' </summary>
    Protected _KOMMDATERLBER_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String)
        Public ReadOnly Property KOMMDATERLBER_VALUEDBColumn() As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _KOMMDATERLBER_VALUEDBColumn
            End Get
        End Property


        ''' <summary>
        ''' KOMMDATTERBER accessors, the last of the thirty column properties.
        ''' </summary>
        Protected _KOMMDATTERBER_VALUEColumn As Data.Generic.ModelColumn(Of String, String)
        Public ReadOnly Property KOMMDATTERBER_VALUEColumn() As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _KOMMDATTERBER_VALUEColumn
            End Get
        End Property
    Protected _KOMMDATTERBER_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String)
        Public ReadOnly Property KOMMDATTERBER_VALUEFICColumn() As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _KOMMDATTERBER_VALUEFICColumn
            End Get
        End Property
    Protected _KOMMDATTERBER_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String)
        Public ReadOnly Property KOMMDATTERBER_VALUEQMODEColumn() As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _KOMMDATTERBER_VALUEQMODEColumn
            End Get
        End Property
    Protected _KOMMDATTERBER_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
        Public ReadOnly Property KOMMDATTERBER_VALUEINFOCONDPARAMColumn() As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _KOMMDATTERBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
    ''' <summary>
    ''' Code column of KOMMDATTERBER, bound to its VALUEDB source column.
    ''' </summary>
    Protected _KOMMDATTERBER_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String)
        Public ReadOnly Property KOMMDATTERBER_VALUEDBColumn() As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _KOMMDATTERBER_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' Wraps each inner table row in a BV_KOMMBERRowView bound to this view. DirectCast throws
        ''' InvalidCastException if the inner row is not a BV_KOMMBERRow, so this view must only
        ''' receive rows from BV_KOMMBERTable.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase

            Return New BV_KOMMBERRowView(Me, DirectCast(innerRow, BV_KOMMBERTable.BV_KOMMBERRow))
        End Function
        ''' <summary>
        ''' Returned Type of BV_KOMMBER Row
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                ' Reports the wrapper type that NewRow builds, so the two must be changed
                ' together.
                Return GetType(BV_KOMMBERRowView)
            End Get
        End Property

        ''' <summary>
        ''' Parent table of the view. It holds only key and order columns and owns six child tables,
        ''' each linked by a relation from its PKEY to the child's REFPKEY. Its rows get their child
        ''' values through the accessor properties of BV_KOMMBERRow, not through columns of their
        ''' own.
        ''' </summary>
        Public Class BV_KOMMBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' PKEY is the only column in this table flagged IsPKey and starts as Nothing; InitRow
            ''' fills it for every row that NewRow creates.
            ''' </summary>
            Public ReadOnly PKEYColumn As New Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            ''' <summary>
            ''' REFPKEY starts as Nothing, and no code in this table assigns it for its own rows; it
            ''' is only set through the row property.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As New Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            ''' <summary>
            ''' IDX defaults to 0 and nothing in this table changes it, so every new row starts at
            ''' 0.
            ''' </summary>
            Public ReadOnly IDXColumn As New Data.Generic.ModelColumn(Of Integer)("IDX", 0)

            ''' <summary>
            ''' Used by Clone. It adds the three columns and calls InitClass, but it builds no child
            ''' tables and no relations, so a table built this way has only the parent columns
            ''' unless InitClone adds more.
            ''' </summary>
            Protected Sub New()
                MyBase.New("BV_KOMMBER")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Normal constructor under a DOVE table. The steps run in a fixed order: columns, then
            ''' the six child tables, then the relations, then InitClass. The relations name columns
            ''' on the child tables, so the children have to exist before CreateRelation is called.
            ''' </summary>
            Public Sub New(ByVal parentTable As DOVEView.DOVETable)
                MyBase.New("BV_KOMMBER", parentTable)
                AddColumns()
                CreateChildTables()
                ' Each relation pairs this table's PKEY with one child's REFPKEY. The child
                ' accessors in BV_KOMMBERRow follow the same link by hand when they give a new
                ' child row REFPKEY = PKEY.
                CreateRelation("BV_KOMMBER_KOMMBER", Columns.Column("PKEY"), Column("KOMMBER", "REFPKEY"), True)
                CreateRelation("BV_KOMMBER_KOMMBEAFUEBER", Columns.Column("PKEY"), Column("KOMMBEAFUEBER", "REFPKEY"), True)
                CreateRelation("BV_KOMMBER_KOMMBEAVONBER", Columns.Column("PKEY"), Column("KOMMBEAVONBER", "REFPKEY"), True)
                CreateRelation("BV_KOMMBER_KOMMBEAERLBER", Columns.Column("PKEY"), Column("KOMMBEAERLBER", "REFPKEY"), True)
                CreateRelation("BV_KOMMBER_KOMMDATERLBER", Columns.Column("PKEY"), Column("KOMMDATERLBER", "REFPKEY"), True)
                CreateRelation("BV_KOMMBER_KOMMDATTERBER", Columns.Column("PKEY"), Column("KOMMDATTERBER", "REFPKEY"), True)
                ' InitClass runs only after all columns, child tables and relations are in place.
                InitClass()
            End Sub

            ''' <summary>
            ''' Builds a fresh table through the protected constructor and lets InitClone fill it;
            ''' construction alone gives the copy no child tables.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New BV_KOMMBERTable())
            End Function

            ''' <summary>
            ''' Registers the three columns in the order PKEY, REFPKEY, IDX. Both constructors call
            ''' it first, so code that reads columns by position sees this order.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
            End Sub

            ''' <summary>
            ''' Builds one of each child table with Me as parent. The local variables are not read
            ''' again, so each child can only be attached through the parent argument of its
            ''' constructor. The method is Overridable, but the relations built right after it still
            ''' look up all six child names.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                Dim kommberChild As New KOMMBERTable(Me)
                Dim kommbeafueberChild As New KOMMBEAFUEBERTable(Me)
                Dim kommbeavonberChild As New KOMMBEAVONBERTable(Me)
                Dim kommbeaerlberChild As New KOMMBEAERLBERTable(Me)
                Dim kommdaterlberChild As New KOMMDATERLBERTable(Me)
                Dim kommdatterberChild As New KOMMDATTERBERTable(Me)
            End Sub

            ''' <summary>
            ''' Picks the BV_KOMMBERView constructor that matches the runtime type of the parent
            ''' row. A parent row type that matches none of the four tests is left to the base
            ''' implementation.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                Dim view As ObroFen.Data.ModelView
                ' No parent row means a view over the whole table; parentRelation is ignored in
                ' that case.
                If parentRow Is Nothing Then
                    view = New BV_KOMMBERView(Me)
                ElseIf TypeOf parentRow Is DOVEView.DOVERowView Then
                    ' The TypeOf tests run in order and the first match wins. Each branch casts to
                    ' the type it tested, so the compiler binds the constructor overload written
                    ' for that type.
                    view = New BV_KOMMBERView(DirectCast(parentRow, DOVEView.DOVERowView), parentRelation)
                ElseIf TypeOf parentRow Is DOVEView.DOVETable.DOVERow Then
                    view = New BV_KOMMBERView(DirectCast(parentRow, DOVEView.DOVETable.DOVERow), parentRelation)
                ElseIf TypeOf parentRow Is BV_KOMMBERRowView Then
                    view = New BV_KOMMBERView(DirectCast(parentRow, BV_KOMMBERRowView), parentRelation)
                ElseIf TypeOf parentRow Is BV_KOMMBERRow Then
                    view = New BV_KOMMBERView(DirectCast(parentRow, BV_KOMMBERRow), parentRelation)
                Else
                    ' Fallback for any other parent row type.
                    view = MyBase.CreateView(parentRelation, parentRow)
                End If
                Return view
            End Function

            ''' <summary>
            ''' Sets the primary key of each new row to its RowIdentifier from ModelRowBase, so a
            ''' row has a key before it is added. NewRow is its only caller in this table.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = DirectCast(result, ModelRowBase).RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Creates a typed row and keys it through InitRow. Nothing here adds it to the table,
            ''' so the caller has to do that, as the child accessors do for child rows.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New BV_KOMMBERRow(Me))
            End Function

            ''' <summary>
            ''' Must stay in step with NewRow, which builds this same type.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(BV_KOMMBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Marks this table as a business view; the six child tables report ValueTable instead.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.BusinessView
                End Get
            End Property

            ''' <summary>
            ''' Typed row of the parent table. Besides its three own columns it offers, for each
            ''' child table, an accessor that finds or creates the one child row for this PKEY, a
            ''' code property over the child's VALUEDB and a _DESC property over its VALUE.
            ''' </summary>
            Public Class BV_KOMMBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As BV_KOMMBERTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Reads and writes go through the owning table's PKEYColumn, reached by casting
                ''' _container; a row whose container is not a BV_KOMMBERTable throws
                ''' InvalidCastException.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, BV_KOMMBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        ' Changing PKEY after child rows exist leaves them holding the old value,
                        ' because a child's REFPKEY is only copied when the child is created. The
                        ' next accessor call then finds no match and creates a new child row.
                        Me.[Set](Of String)(DirectCast(_container, BV_KOMMBERTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' REFPKEY of the parent row itself; the child accessors below use PKEY, never this
                ''' value.
                ''' </summary>
                Public Property REFPKEY() As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, BV_KOMMBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(DirectCast(_container, BV_KOMMBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX() As Integer
                    Get
                        ' Integer column read through the same cast of _container as the string
                        ' properties.
                        Return Me.[Get](Of Integer)(DirectCast(_container, BV_KOMMBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.[Set](Of Integer)(DirectCast(_container, BV_KOMMBERTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Finds the KOMMBER child row for this row, creating one if none exists. The
                ''' result is never Nothing, and merely reading this property can add a row to the
                ''' child table.
                ''' </summary>
                Public ReadOnly Property KOMMBER_Row() As KOMMBERTable.KOMMBERRow
                    Get
                        Dim row As KOMMBERTable.KOMMBERRow
                        ' GetSafeChildTableProperties finds the child table by the name its
                        ' constructor passed to its base; the cast fails if that name maps to a
                        ' table of another type.
                        Dim childTable As KOMMBERTable = DirectCast(GetSafeChildTableProperties("KOMMBER"), KOMMBERTable)
                        ' Looks up child rows through an index on REFPKEY, using this row's PKEY
                        ' as the single key value. The index is requested again on every call;
                        ' nothing here caches it.
                        Dim rows As ObroFen.Data.Collections.ModelRowCollection = DirectCast(childTable, ModelRowContainer).IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                        ' If several child rows share this REFPKEY, only the first one in the
                        ' index result is used; the others cannot be reached through this
                        ' property.
                        If rows.Count <> 0 Then
                            row = DirectCast(rows(0), KOMMBERTable.KOMMBERRow)
                        Else
                            ' On a miss, the row comes from the child table's NewRow, so InitRow
                            ' first keys it with its RowIdentifier; the next line then replaces
                            ' that key.
                            row = DirectCast(childTable.NewRow(), KOMMBERTable.KOMMBERRow)
                            ' The new key is a GUID in format "N": 32 hexadecimal digits with no
                            ' hyphens or braces.
                            row.PKEY = Guid.NewGuid().ToString("N")
                            ' Setting REFPKEY to this row's PKEY is what lets the next lookup find
                            ' the new child, and it matches the BV_KOMMBER_KOMMBER relation.
                            row.REFPKEY = PKEY
                            ' AddRow puts the new row into the child table so later lookups can
                            ' find it. Without it, each read would build another row that is not
                            ' in the table.
                            DirectCast(childTable, ObroFen.Data.ModelTable).AddRow(row)
                        End If
                        Return row
                    End Get
                End Property

                ''' <summary>
                ''' Code value of the KOMMBER child, read from VALUEDB. The getter goes through
                ''' KOMMBER_Row, so reading it creates the child row if it is missing.
                ''' </summary>
                Public Property KOMM() As String
                    Get
                        Return KOMMBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        ' KOMMBER_Row is evaluated once for the With block, so the compare and
                        ' both assignments all work on the same child row.
                        With KOMMBER_Row
                            ' Writes only when the compare helper reports a difference, so
                            ' assigning the current code leaves the description alone. For
                            ' example, with VALUEDB "A" and VALUE "Alpha", setting KOMM = "A"
                            ' changes nothing, while KOMM = "B" sets both columns to "B".
                            If Not ObroFen.Common.CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
                                ' VALUEDB is set before VALUE, and both get the same text, so any
                                ' description stored in VALUE is replaced by the raw code.
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Returns the child's VALUE, which the KOMM setter fills with the same text as
                ''' VALUEDB; reading it also creates the child row on first access.
                ''' </summary>
                Public ReadOnly Property KOMM_DESC() As String
                    Get
                        Return KOMMBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Same find-or-create lookup as KOMMBER_Row, run against the KOMMBEAFUEBER table;
                ''' the BV_KOMMBER_KOMMBEAFUEBER relation pairs the same two columns.
                ''' </summary>
                Public ReadOnly Property KOMMBEAFUEBER_Row() As KOMMBEAFUEBERTable.KOMMBEAFUEBERRow
                    Get
                        Dim row As KOMMBEAFUEBERTable.KOMMBEAFUEBERRow
                        Dim childTable As KOMMBEAFUEBERTable = DirectCast(GetSafeChildTableProperties("KOMMBEAFUEBER"), KOMMBEAFUEBERTable)
                        ' The index is keyed on KOMMBEAFUEBERTable's own REFPKEYColumn, so the
                        ' lookup finds only rows of this child table.
                        Dim rows As ObroFen.Data.Collections.ModelRowCollection = DirectCast(childTable, ModelRowContainer).IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                        If rows.Count <> 0 Then
                            row = DirectCast(rows(0), KOMMBEAFUEBERTable.KOMMBEAFUEBERRow)
                        Else
                            row = DirectCast(childTable.NewRow(), KOMMBEAFUEBERTable.KOMMBEAFUEBERRow)
                            ' A created child gets a fresh GUID key and this row's PKEY before
                            ' AddRow, in the same order as for KOMMBER.
                            row.PKEY = Guid.NewGuid().ToString("N")
                            row.REFPKEY = PKEY
                            DirectCast(childTable, ObroFen.Data.ModelTable).AddRow(row)
                        End If
                        Return row
                    End Get
                End Property

                ''' <summary>
                ''' Code accessor for KOMMBEAFUEBER with the same rules as KOMM: a read creates the
                ''' child row if needed, and a write changes VALUEDB and VALUE only when the text
                ''' differs.
                ''' </summary>
                Public Property KOMMBEAFUE() As String
                    Get
                        Return KOMMBEAFUEBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With KOMMBEAFUEBER_Row
                            ' Unchanged input is skipped, so repeated writes of the same code do
                            ' not touch the child row.
                            If Not ObroFen.Common.CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Description counterpart of KOMMBEAFUE; it shows VALUE, which equals the code
                ''' after any write through KOMMBEAFUE.
                ''' </summary>
                Public ReadOnly Property KOMMBEAFUE_DESC() As String
                    Get
                        Return KOMMBEAFUEBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Find-or-create accessor for the KOMMBEAVONBER child, keyed by this row's PKEY on
                ''' the child's REFPKEY index.
                ''' </summary>
                Public ReadOnly Property KOMMBEAVONBER_Row() As KOMMBEAVONBERTable.KOMMBEAVONBERRow
                    Get
                        Dim row As KOMMBEAVONBERTable.KOMMBEAVONBERRow
                        Dim childTable As KOMMBEAVONBERTable = DirectCast(GetSafeChildTableProperties("KOMMBEAVONBER"), KOMMBEAVONBERTable)
                        Dim rows As ObroFen.Data.Collections.ModelRowCollection = DirectCast(childTable, ModelRowContainer).IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                        ' When a match exists it is returned as is, so its GUID key stays stable
                        ' across calls.
                        If rows.Count <> 0 Then
                            row = DirectCast(rows(0), KOMMBEAVONBERTable.KOMMBEAVONBERRow)
                        Else
                            ' The new row is built, keyed and linked before AddRow, so it enters
                            ' the child table already carrying its final PKEY and REFPKEY.
                            row = DirectCast(childTable.NewRow(), KOMMBEAVONBERTable.KOMMBEAVONBERRow)
                            row.PKEY = Guid.NewGuid().ToString("N")
                            row.REFPKEY = PKEY
                            DirectCast(childTable, ObroFen.Data.ModelTable).AddRow(row)
                        End If
                        Return row
                    End Get
                End Property

                ''' <summary>
                ''' Code accessor for KOMMBEAVONBER over VALUEDB; because it goes through
                ''' KOMMBEAVONBER_Row, the child row is created on first read or write.
                ''' </summary>
                Public Property KOMMBEAVON() As String
                    Get
                        Return KOMMBEAVONBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With KOMMBEAVONBER_Row
                            ' With VALUEDB "X", setting "X" again is a no-op, while setting "Y"
                            ' writes "Y" to both VALUEDB and VALUE.
                            If Not ObroFen.Common.CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Description of KOMMBEAVONBER read from VALUE; on first read it also creates the
                ''' child row.
                ''' </summary>
                Public ReadOnly Property KOMMBEAVON_DESC() As String
                    Get
                        Return KOMMBEAVONBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Find-or-create accessor for the KOMMBEAERLBER child; the child table name used
                ''' here must match the one the KOMMBEAERLBERTable constructor passes to its base.
                ''' </summary>
                Public ReadOnly Property KOMMBEAERLBER_Row() As KOMMBEAERLBERTable.KOMMBEAERLBERRow
                    Get
                        Dim row As KOMMBEAERLBERTable.KOMMBEAERLBERRow
                        Dim childTable As KOMMBEAERLBERTable = DirectCast(GetSafeChildTableProperties("KOMMBEAERLBER"), KOMMBEAERLBERTable)
                        Dim rows As ObroFen.Data.Collections.ModelRowCollection = DirectCast(childTable, ModelRowContainer).IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                        ' A nonzero count means at least one child row already points at this
                        ' PKEY; the first one is taken.
                        If rows.Count <> 0 Then
                            row = DirectCast(rows(0), KOMMBEAERLBERTable.KOMMBEAERLBERRow)
                        Else
                            ' The miss path adds exactly one row per call. Once that row is added,
                            ' later calls take the match branch.
                            row = DirectCast(childTable.NewRow(), KOMMBEAERLBERTable.KOMMBEAERLBERRow)
                            row.PKEY = Guid.NewGuid().ToString("N")
                            row.REFPKEY = PKEY
                            DirectCast(childTable, ObroFen.Data.ModelTable).AddRow(row)
                        End If
                        Return row
                    End Get
                End Property

                ''' <summary>
                ''' Code accessor for KOMMBEAERLBER; it reads and writes VALUEDB, and a write also
                ''' copies the text into VALUE.
                ''' </summary>
                Public Property KOMMBEAERL() As String
                    Get
                        Return KOMMBEAERLBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With KOMMBEAERLBER_Row
                            ' The compare runs against the stored VALUEDB, not VALUE, so a VALUE
                            ' edited elsewhere does not affect whether the write happens.
                            If Not ObroFen.Common.CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Description of KOMMBEAERLBER read from VALUE.
                ''' </summary>
                Public ReadOnly Property KOMMBEAERL_DESC() As String
                    Get
                        Return KOMMBEAERLBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Find-or-create accessor for the KOMMDATERLBER child, following the same lookup,
                ''' create and add steps as the accessors above.
                ''' </summary>
                Public ReadOnly Property KOMMDATERLBER_Row() As KOMMDATERLBERTable.KOMMDATERLBERRow
                    Get
                        Dim row As KOMMDATERLBERTable.KOMMDATERLBERRow
                        Dim childTable As KOMMDATERLBERTable = DirectCast(GetSafeChildTableProperties("KOMMDATERLBER"), KOMMDATERLBERTable)
                        ' The lookup key is the current PKEY, so a parent row whose PKEY has
                        ' changed no longer finds the children created under the old value.
                        Dim rows As ObroFen.Data.Collections.ModelRowCollection = DirectCast(childTable, ModelRowContainer).IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                        If rows.Count <> 0 Then
                            row = DirectCast(rows(0), KOMMDATERLBERTable.KOMMDATERLBERRow)
                        Else
                            row = DirectCast(childTable.NewRow(), KOMMDATERLBERTable.KOMMDATERLBERRow)
                            ' A fresh GUID replaces the RowIdentifier key that the child's InitRow
                            ' set.
                            row.PKEY = Guid.NewGuid().ToString("N")
                            row.REFPKEY = PKEY
                            DirectCast(childTable, ObroFen.Data.ModelTable).AddRow(row)
                        End If
                        Return row
                    End Get
                End Property

                ''' <summary>
                ''' Code accessor for KOMMDATERLBER over VALUEDB, with the usual
                ''' compare-before-write rule.
                ''' </summary>
                Public Property KOMMDATERL() As String
                    Get
                        Return KOMMDATERLBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With KOMMDATERLBER_Row
                            ' Only a differing value reaches the two assignments below; equal text
                            ' leaves the row as it is.
                            If Not ObroFen.Common.CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Description of KOMMDATERLBER read from VALUE.
                ''' </summary>
                Public ReadOnly Property KOMMDATERL_DESC() As String
                    Get
                        Return KOMMDATERLBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Find-or-create accessor for the KOMMDATTERBER child, the last of the six.
                ''' </summary>
                Public ReadOnly Property KOMMDATTERBER_Row() As KOMMDATTERBERTable.KOMMDATTERBERRow
                    Get
                        Dim row As KOMMDATTERBERTable.KOMMDATTERBERRow
                        Dim childTable As KOMMDATTERBERTable = DirectCast(GetSafeChildTableProperties("KOMMDATTERBER"), KOMMDATTERBERTable)
                        Dim rows As ObroFen.Data.Collections.ModelRowCollection = DirectCast(childTable, ModelRowContainer).IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                        ' Each child accessor is independent, so reading all six code properties
                        ' on a new parent row creates six child rows, one in each child table.
                        If rows.Count <> 0 Then
                            row = DirectCast(rows(0), KOMMDATTERBERTable.KOMMDATTERBERRow)
                        Else
                            row = DirectCast(childTable.NewRow(), KOMMDATTERBERTable.KOMMDATTERBERRow)
                            ' The new child key is a 32-digit hexadecimal GUID string, like the
                            ' keys of the other five children.
                            row.PKEY = Guid.NewGuid().ToString("N")
                            row.REFPKEY = PKEY
                            DirectCast(childTable, ObroFen.Data.ModelTable).AddRow(row)
                        End If
                        Return row
                    End Get
                End Property

                ''' <summary>
                ''' Code accessor for KOMMDATTERBER over VALUEDB; a write of new text also
                ''' overwrites VALUE.
                ''' </summary>
                Public Property KOMMDATTER() As String
                    Get
                        Return KOMMDATTERBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With KOMMDATTERBER_Row
                            ' Compare before write, as for the other five code properties.
                            If Not ObroFen.Common.CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Description of KOMMDATTERBER read from VALUE; the child row is created on first
                ''' access.
                ''' </summary>
                Public ReadOnly Property KOMMDATTER_DESC() As String
                    Get
                        Return KOMMDATTERBER_Row.VALUE
                    End Get
                End Property
            End Class
        End Class

        ''' <summary>
        ''' Value table holding KOMMBER entries for BV_KOMMBERTable rows: three key columns plus
        ''' five strings, with one row per parent PKEY as long as only KOMMBER_Row creates them. The
        ''' five child tables below repeat this layout column for column and differ only in name.
        ''' </summary>
        Public Class KOMMBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' The child's own key, first filled by InitRow and then replaced with a GUID when
            ''' KOMMBER_Row creates the row.
            ''' </summary>
            Public ReadOnly PKEYColumn As New Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            ''' <summary>
            ''' Holds the parent's PKEY; the parent's index lookup and the BV_KOMMBER_KOMMBER
            ''' relation both use this column.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As New Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            ''' <summary>
            ''' IDX defaults to 0, and the parent's accessor never sets it on the rows it creates.
            ''' </summary>
            Public ReadOnly IDXColumn As New Data.Generic.ModelColumn(Of Integer)("IDX", 0)
            ''' <summary>
            ''' VALUE and VALUEDB are the two columns that the parent row's KOMM and KOMM_DESC use;
            ''' VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM are reached only through the view
            ''' columns and the properties of KOMMBERRow.
            ''' </summary>
            Public ReadOnly VALUEColumn As New Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

            ''' <summary>
            ''' Parameterless constructor used by Clone. It differs from the public one only in
            ''' having no parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("KOMMBER")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Called once from BV_KOMMBERTable.CreateChildTables. The name KOMMBER passed to the
            ''' base is the key that both the view and the parent row use to find this table.
            ''' </summary>
            Public Sub New(ByVal parentTable As BV_KOMMBERTable)
                MyBase.New("KOMMBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The copy starts from the parameterless constructor, so construction gives it no
            ''' parent table.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New KOMMBERTable())
            End Function

            ''' <summary>
            ''' Eight columns in a fixed order: the two keys, IDX, then the five value strings in
            ''' the same order the view maps them.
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
            ''' Same keying step as the parent table: the new row's RowIdentifier becomes its PKEY.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = DirectCast(result, ModelRowBase).RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Returns a keyed row that is not yet in the table; KOMMBER_Row adds it after setting
            ''' its keys.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New KOMMBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(KOMMBERRow)
                End Get
            End Property

            ''' <summary>
            ''' ValueTable marks this as a value child of the business view table.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.ValueTable
                End Get
            End Property

            ''' <summary>
            ''' Typed row whose properties all read and write through the column fields of the
            ''' owning KOMMBERTable, reached by casting _container.
            ''' </summary>
            Public Class KOMMBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As KOMMBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, KOMMBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(DirectCast(_container, KOMMBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, KOMMBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(DirectCast(_container, KOMMBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX() As Integer
                    Get
                        Return Me.[Get](Of Integer)(DirectCast(_container, KOMMBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.[Set](Of Integer)(DirectCast(_container, KOMMBERTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Description side of the pair, shown in the view under the label KOMMBER_DESC.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, KOMMBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(DirectCast(_container, KOMMBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, KOMMBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(DirectCast(_container, KOMMBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, KOMMBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(DirectCast(_container, KOMMBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, KOMMBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(DirectCast(_container, KOMMBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Code side of the pair. The parent's KOMM setter compares against it before
                ''' writing, and the view shows it under the label KOMMBER.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, KOMMBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(DirectCast(_container, KOMMBERTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class
        End Class

        ''' <summary>
        ''' Child value table for KOMMBEAFUEBER, with the same eight columns and behaviour as
        ''' KOMMBERTable; its rows are created by KOMMBEAFUEBER_Row.
        ''' </summary>
        Public Class KOMMBEAFUEBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' PKEY of a KOMMBEAFUEBER row; the GUID set by the parent accessor replaces the key
            ''' that InitRow gave it.
            ''' </summary>
            Public ReadOnly PKEYColumn As New Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            ''' <summary>
            ''' Points back to the parent's PKEY and is matched by the BV_KOMMBER_KOMMBEAFUEBER
            ''' relation.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As New Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As New Data.Generic.ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As New Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

            Protected Sub New()
                MyBase.New("KOMMBEAFUEBER")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Built with the parent table so the parent can later look it up under the name
            ''' KOMMBEAFUEBER.
            ''' </summary>
            Public Sub New(ByVal parentTable As BV_KOMMBERTable)
                MyBase.New("KOMMBEAFUEBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New KOMMBEAFUEBERTable())
            End Function

            ''' <summary>
            ''' Column order matches KOMMBERTable, so the two tables line up when read by position.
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

            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = DirectCast(result, ModelRowBase).RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Keyed but not yet in the table; KOMMBEAFUEBER_Row adds it.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New KOMMBEAFUEBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(KOMMBEAFUEBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Also a ValueTable, like the other five children.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.ValueTable
                End Get
            End Property

            Public Class KOMMBEAFUEBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As KOMMBEAFUEBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, KOMMBEAFUEBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(DirectCast(_container, KOMMBEAFUEBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, KOMMBEAFUEBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(DirectCast(_container, KOMMBEAFUEBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX() As Integer
                    Get
                        Return Me.[Get](Of Integer)(DirectCast(_container, KOMMBEAFUEBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.[Set](Of Integer)(DirectCast(_container, KOMMBEAFUEBERTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Fed by KOMMBEAFUE writes and shown in the view under KOMMBEAFUEBER_DESC.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, KOMMBEAFUEBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(DirectCast(_container, KOMMBEAFUEBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, KOMMBEAFUEBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(DirectCast(_container, KOMMBEAFUEBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, KOMMBEAFUEBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(DirectCast(_container, KOMMBEAFUEBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, KOMMBEAFUEBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(DirectCast(_container, KOMMBEAFUEBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Compared by the KOMMBEAFUE setter and shown in the view under the label
                ''' KOMMBEAFUEBER.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, KOMMBEAFUEBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(DirectCast(_container, KOMMBEAFUEBERTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class
        End Class

        ''' <summary>
        ''' Child value table for KOMMBEAVONBER; its rows are created on demand by KOMMBEAVONBER_Row
        ''' and keyed to the parent through REFPKEY.
        ''' </summary>
        Public Class KOMMBEAVONBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly PKEYColumn As New Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            ''' <summary>
            ''' Holds the parent's PKEY and is matched by the BV_KOMMBER_KOMMBEAVONBER relation.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As New Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As New Data.Generic.ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As New Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

            Protected Sub New()
                MyBase.New("KOMMBEAVONBER")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The name KOMMBEAVONBER given here is the key the view and the parent row use for
            ''' this table.
            ''' </summary>
            Public Sub New(ByVal parentTable As BV_KOMMBERTable)
                MyBase.New("KOMMBEAVONBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The clone starts from the parameterless constructor and so has no parent table from
            ''' construction.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New KOMMBEAVONBERTable())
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

            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = DirectCast(result, ModelRowBase).RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Keys the row through InitRow; the parent accessor then replaces the key with a GUID.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New KOMMBEAVONBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(KOMMBEAVONBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.ValueTable
                End Get
            End Property

            Public Class KOMMBEAVONBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As KOMMBEAVONBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, KOMMBEAVONBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(DirectCast(_container, KOMMBEAVONBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, KOMMBEAVONBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(DirectCast(_container, KOMMBEAVONBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX() As Integer
                    Get
                        Return Me.[Get](Of Integer)(DirectCast(_container, KOMMBEAVONBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.[Set](Of Integer)(DirectCast(_container, KOMMBEAVONBERTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Description side of KOMMBEAVONBER, written with the same text as VALUEDB by the
                ''' KOMMBEAVON setter.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, KOMMBEAVONBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(DirectCast(_container, KOMMBEAVONBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, KOMMBEAVONBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(DirectCast(_container, KOMMBEAVONBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, KOMMBEAVONBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(DirectCast(_container, KOMMBEAVONBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, KOMMBEAVONBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(DirectCast(_container, KOMMBEAVONBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Code side of KOMMBEAVONBER; the view shows it under the label KOMMBEAVONBER.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, KOMMBEAVONBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(DirectCast(_container, KOMMBEAVONBERTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class
        End Class

        ''' <summary>
        ''' Child value table for KOMMBEAERLBER, built and linked by BV_KOMMBERTable like its five
        ''' siblings.
        ''' </summary>
        Public Class KOMMBEAERLBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly PKEYColumn As New Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            ''' <summary>
            ''' Holds the parent's PKEY; the index that KOMMBEAERLBER_Row uses is built over this
            ''' column.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As New Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As New Data.Generic.ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As New Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

            Protected Sub New()
                MyBase.New("KOMMBEAERLBER")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The name passed to the base must stay KOMMBEAERLBER, because the view's _tables
            ''' lookup and the parent's child-table lookup both use it.
            ''' </summary>
            Public Sub New(ByVal parentTable As BV_KOMMBERTable)
                MyBase.New("KOMMBEAERLBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New KOMMBEAERLBERTable())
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
            ''' Gives a new row a PKEY from its RowIdentifier; rows created through the parent
            ''' accessor then get a GUID instead.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = DirectCast(result, ModelRowBase).RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New KOMMBEAERLBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(KOMMBEAERLBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.ValueTable
                End Get
            End Property

            Public Class KOMMBEAERLBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As KOMMBEAERLBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, KOMMBEAERLBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(DirectCast(_container, KOMMBEAERLBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, KOMMBEAERLBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(DirectCast(_container, KOMMBEAERLBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX() As Integer
                    Get
                        Return Me.[Get](Of Integer)(DirectCast(_container, KOMMBEAERLBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.[Set](Of Integer)(DirectCast(_container, KOMMBEAERLBERTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Description side of KOMMBEAERLBER, shown in the view under KOMMBEAERLBER_DESC.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, KOMMBEAERLBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(DirectCast(_container, KOMMBEAERLBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, KOMMBEAERLBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(DirectCast(_container, KOMMBEAERLBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, KOMMBEAERLBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(DirectCast(_container, KOMMBEAERLBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, KOMMBEAERLBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(DirectCast(_container, KOMMBEAERLBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Code side of KOMMBEAERLBER, compared by the KOMMBEAERL setter before any write.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, KOMMBEAERLBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(DirectCast(_container, KOMMBEAERLBERTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class
        End Class

        ''' <summary>
        ''' Child value table for KOMMDATERLBER, with the same eight-column layout as the other
        ''' five.
        ''' </summary>
        Public Class KOMMDATERLBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly PKEYColumn As New Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            ''' <summary>
            ''' Holds the parent's PKEY and is matched by the BV_KOMMBER_KOMMDATERLBER relation.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As New Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As New Data.Generic.ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As New Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

            Protected Sub New()
                MyBase.New("KOMMDATERLBER")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Built once by the parent under the name KOMMDATERLBER, the key used to fetch it in
            ''' CreateColumns.
            ''' </summary>
            Public Sub New(ByVal parentTable As BV_KOMMBERTable)
                MyBase.New("KOMMDATERLBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New KOMMDATERLBERTable())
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

            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = DirectCast(result, ModelRowBase).RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Keyed row not yet in the table; KOMMDATERLBER_Row adds it.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New KOMMDATERLBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(KOMMDATERLBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.ValueTable
                End Get
            End Property

            Public Class KOMMDATERLBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As KOMMDATERLBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, KOMMDATERLBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(DirectCast(_container, KOMMDATERLBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, KOMMDATERLBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(DirectCast(_container, KOMMDATERLBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX() As Integer
                    Get
                        Return Me.[Get](Of Integer)(DirectCast(_container, KOMMDATERLBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.[Set](Of Integer)(DirectCast(_container, KOMMDATERLBERTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Description side of KOMMDATERLBER, written together with VALUEDB by the
                ''' KOMMDATERL setter.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, KOMMDATERLBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(DirectCast(_container, KOMMDATERLBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, KOMMDATERLBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(DirectCast(_container, KOMMDATERLBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, KOMMDATERLBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(DirectCast(_container, KOMMDATERLBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, KOMMDATERLBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(DirectCast(_container, KOMMDATERLBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Code side of KOMMDATERLBER; the view shows it under the label KOMMDATERLBER.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, KOMMDATERLBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(DirectCast(_container, KOMMDATERLBERTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class
        End Class

        ''' <summary>
        ''' Child value table for KOMMDATTERBER, the last child the parent creates and links.
        ''' </summary>
        Public Class KOMMDATTERBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly PKEYColumn As New Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            ''' <summary>
            ''' Holds the parent's PKEY and is matched by the BV_KOMMBER_KOMMDATTERBER relation.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As New Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As New Data.Generic.ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As New Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

            Protected Sub New()
                MyBase.New("KOMMDATTERBER")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The name passed here, KOMMDATTERBER, is the key the view uses to fetch this table in
            ''' CreateColumns.
            ''' </summary>
            Public Sub New(ByVal parentTable As BV_KOMMBERTable)
                MyBase.New("KOMMDATTERBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New KOMMDATTERBERTable())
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

            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = DirectCast(result, ModelRowBase).RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Keyed row not yet in the table; KOMMDATTERBER_Row adds it after setting PKEY and
            ''' REFPKEY.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New KOMMDATTERBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(KOMMDATTERBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.ValueTable
                End Get
            End Property

            Public Class KOMMDATTERBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As KOMMDATTERBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, KOMMDATTERBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(DirectCast(_container, KOMMDATTERBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, KOMMDATTERBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(DirectCast(_container, KOMMDATTERBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX() As Integer
                    Get
                        Return Me.[Get](Of Integer)(DirectCast(_container, KOMMDATTERBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.[Set](Of Integer)(DirectCast(_container, KOMMDATTERBERTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Description side of KOMMDATTERBER, shown in the view under KOMMDATTERBER_DESC.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, KOMMDATTERBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(DirectCast(_container, KOMMDATTERBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, KOMMDATTERBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(DirectCast(_container, KOMMDATTERBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, KOMMDATTERBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(DirectCast(_container, KOMMDATTERBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, KOMMDATTERBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(DirectCast(_container, KOMMDATTERBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Code side of KOMMDATTERBER, compared by the KOMMDATTER setter before any write.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, KOMMDATTERBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(DirectCast(_container, KOMMDATTERBERTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class
        End Class

        Partial Public Class BV_KOMMBERRowView
            Inherits ObroFen.Data.ModelRowView

            ''' <summary>
            ''' Row view properties read and write the view columns from CreateColumns through the
            ''' BV_KOMMBERView that holds the row; the cast throws if the container is another view
            ''' type. The DisplayName labels put VALUE under the child name plus _DESC and VALUEDB
            ''' under the bare child name, matching the code and description split on the table
            ''' rows.
            ''' </summary>
            <System.ComponentModel.DisplayName("KOMMBER_DESC")>
            Public Property KOMMBER_VALUE() As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, BV_KOMMBERView).KOMMBER_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    ' A write here goes through the view column bound to KOMMBERTable.VALUEColumn.
                    ' Unlike the table row's KOMM setter, it does no compare and leaves VALUEDB
                    ' unchanged.
                    Me.[Set](Of String)(DirectCast(_container, BV_KOMMBERView).KOMMBER_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The three middle columns keep their own column names as labels.
            ''' </summary>
            <System.ComponentModel.DisplayName("KOMMBER_VALUEFIC")>
            Public Property KOMMBER_VALUEFIC() As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, BV_KOMMBERView).KOMMBER_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(_container, BV_KOMMBERView).KOMMBER_VALUEFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("KOMMBER_VALUEQMODE")>
            Public Property KOMMBER_VALUEQMODE() As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, BV_KOMMBERView).KOMMBER_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(_container, BV_KOMMBERView).KOMMBER_VALUEQMODEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("KOMMBER_VALUEINFOCONDPARAM")>
            Public Property KOMMBER_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, BV_KOMMBERView).KOMMBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(_container, BV_KOMMBERView).KOMMBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Labelled with the plain name KOMMBER, so a display keyed on labels shows the code
            ''' column under the child table's name.
            ''' </summary>
            <System.ComponentModel.DisplayName("KOMMBER")>
            Public Property KOMMBER_VALUEDB() As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, BV_KOMMBERView).KOMMBER_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    ' Writes VALUEDB only; VALUE keeps its old text, whereas a write through
                    ' BV_KOMMBERRow.KOMM sets both.
                    Me.[Set](Of String)(DirectCast(_container, BV_KOMMBERView).KOMMBER_VALUEDBColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("KOMMBEAFUEBER_DESC")>
            Public Property KOMMBEAFUEBER_VALUE() As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, BV_KOMMBERView).KOMMBEAFUEBER_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    ' Changes only the description of KOMMBEAFUEBER; the code in VALUEDB stays as
                    ' it was.
                    Me.[Set](Of String)(DirectCast(_container, BV_KOMMBERView).KOMMBEAFUEBER_VALUEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("KOMMBEAFUEBER_VALUEFIC")>
            Public Property KOMMBEAFUEBER_VALUEFIC() As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, BV_KOMMBERView).KOMMBEAFUEBER_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(_container, BV_KOMMBERView).KOMMBEAFUEBER_VALUEFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("KOMMBEAFUEBER_VALUEQMODE")>
            Public Property KOMMBEAFUEBER_VALUEQMODE() As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, BV_KOMMBERView).KOMMBEAFUEBER_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(_container, BV_KOMMBERView).KOMMBEAFUEBER_VALUEQMODEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("KOMMBEAFUEBER_VALUEINFOCONDPARAM")>
            Public Property KOMMBEAFUEBER_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, BV_KOMMBERView).KOMMBEAFUEBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(_container, BV_KOMMBERView).KOMMBEAFUEBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("KOMMBEAFUEBER")>
            Public Property KOMMBEAFUEBER_VALUEDB() As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, BV_KOMMBERView).KOMMBEAFUEBER_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    ' Writes the KOMMBEAFUEBER code alone, with no compare and no copy into VALUE.
                    Me.[Set](Of String)(DirectCast(_container, BV_KOMMBERView).KOMMBEAFUEBER_VALUEDBColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("KOMMBEAVONBER_DESC")>
            Public Property KOMMBEAVONBER_VALUE() As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, BV_KOMMBERView).KOMMBEAVONBER_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    ' Changes only the description of KOMMBEAVONBER.
                    Me.[Set](Of String)(DirectCast(_container, BV_KOMMBERView).KOMMBEAVONBER_VALUEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("KOMMBEAVONBER_VALUEFIC")>
            Public Property KOMMBEAVONBER_VALUEFIC() As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, BV_KOMMBERView).KOMMBEAVONBER_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(_container, BV_KOMMBERView).KOMMBEAVONBER_VALUEFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("KOMMBEAVONBER_VALUEQMODE")>
            Public Property KOMMBEAVONBER_VALUEQMODE() As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, BV_KOMMBERView).KOMMBEAVONBER_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(_container, BV_KOMMBERView).KOMMBEAVONBER_VALUEQMODEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("KOMMBEAVONBER_VALUEINFOCONDPARAM")>
            Public Property KOMMBEAVONBER_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, BV_KOMMBERView).KOMMBEAVONBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(_container, BV_KOMMBERView).KOMMBEAVONBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("KOMMBEAVONBER")>
            Public Property KOMMBEAVONBER_VALUEDB() As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, BV_KOMMBERView).KOMMBEAVONBER_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    ' Writes the KOMMBEAVONBER code alone; VALUE is not updated here.
                    Me.[Set](Of String)(DirectCast(_container, BV_KOMMBERView).KOMMBEAVONBER_VALUEDBColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("KOMMBEAERLBER_DESC")>
            Public Property KOMMBEAERLBER_VALUE() As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, BV_KOMMBERView).KOMMBEAERLBER_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    ' Changes only the description of KOMMBEAERLBER.
                    Me.[Set](Of String)(DirectCast(_container, BV_KOMMBERView).KOMMBEAERLBER_VALUEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("KOMMBEAERLBER_VALUEFIC")>
            Public Property KOMMBEAERLBER_VALUEFIC() As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, BV_KOMMBERView).KOMMBEAERLBER_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(_container, BV_KOMMBERView).KOMMBEAERLBER_VALUEFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("KOMMBEAERLBER_VALUEQMODE")>
            Public Property KOMMBEAERLBER_VALUEQMODE() As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, BV_KOMMBERView).KOMMBEAERLBER_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(_container, BV_KOMMBERView).KOMMBEAERLBER_VALUEQMODEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("KOMMBEAERLBER_VALUEINFOCONDPARAM")>
            Public Property KOMMBEAERLBER_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, BV_KOMMBERView).KOMMBEAERLBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(_container, BV_KOMMBERView).KOMMBEAERLBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("KOMMBEAERLBER")>
            Public Property KOMMBEAERLBER_VALUEDB() As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, BV_KOMMBERView).KOMMBEAERLBER_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    ' Writes the KOMMBEAERLBER code alone; VALUE is not updated here.
                    Me.[Set](Of String)(DirectCast(_container, BV_KOMMBERView).KOMMBEAERLBER_VALUEDBColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("KOMMDATERLBER_DESC")>
            Public Property KOMMDATERLBER_VALUE() As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, BV_KOMMBERView).KOMMDATERLBER_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    ' Changes only the description of KOMMDATERLBER.
                    Me.[Set](Of String)(DirectCast(_container, BV_KOMMBERView).KOMMDATERLBER_VALUEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("KOMMDATERLBER_VALUEFIC")>
            Public Property KOMMDATERLBER_VALUEFIC() As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, BV_KOMMBERView).KOMMDATERLBER_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(_container, BV_KOMMBERView).KOMMDATERLBER_VALUEFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("KOMMDATERLBER_VALUEQMODE")>
            Public Property KOMMDATERLBER_VALUEQMODE() As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, BV_KOMMBERView).KOMMDATERLBER_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(_container, BV_KOMMBERView).KOMMDATERLBER_VALUEQMODEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("KOMMDATERLBER_VALUEINFOCONDPARAM")>
            Public Property KOMMDATERLBER_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, BV_KOMMBERView).KOMMDATERLBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(_container, BV_KOMMBERView).KOMMDATERLBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("KOMMDATERLBER")>
            Public Property KOMMDATERLBER_VALUEDB() As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, BV_KOMMBERView).KOMMDATERLBER_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    ' Writes the KOMMDATERLBER code alone; VALUE is not updated here.
                    Me.[Set](Of String)(DirectCast(_container, BV_KOMMBERView).KOMMDATERLBER_VALUEDBColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("KOMMDATTERBER_DESC")>
            Public Property KOMMDATTERBER_VALUE() As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, BV_KOMMBERView).KOMMDATTERBER_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    ' Changes only the description of KOMMDATTERBER.
                    Me.[Set](Of String)(DirectCast(_container, BV_KOMMBERView).KOMMDATTERBER_VALUEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("KOMMDATTERBER_VALUEFIC")>
            Public Property KOMMDATTERBER_VALUEFIC() As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, BV_KOMMBERView).KOMMDATTERBER_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(_container, BV_KOMMBERView).KOMMDATTERBER_VALUEFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("KOMMDATTERBER_VALUEQMODE")>
            Public Property KOMMDATTERBER_VALUEQMODE() As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, BV_KOMMBERView).KOMMDATTERBER_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(_container, BV_KOMMBERView).KOMMDATTERBER_VALUEQMODEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("KOMMDATTERBER_VALUEINFOCONDPARAM")>
            Public Property KOMMDATTERBER_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, BV_KOMMBERView).KOMMDATTERBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(_container, BV_KOMMBERView).KOMMDATTERBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("KOMMDATTERBER")>
            Public Property KOMMDATTERBER_VALUEDB() As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, BV_KOMMBERView).KOMMDATTERBER_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    ' Writes the KOMMDATTERBER code alone, through the last of the thirty view
                    ' columns; VALUE is not updated here.
                    Me.[Set](Of String)(DirectCast(_container, BV_KOMMBERView).KOMMDATTERBER_VALUEDBColumn, value)
                End Set
            End Property
        End Class

    End Class

End Namespace
