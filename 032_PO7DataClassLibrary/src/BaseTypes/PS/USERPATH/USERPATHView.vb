' Joins a USERPATH record with its LANCLIENT, LANDOCUMENT and STORAGEID child records into one
' view row of prefixed columns, and defines the typed tables and rows beneath it. USERPATHTable
' builds six child tables and links each one with a relation from its PKEY to the child's REFPKEY.
' Its row class reaches child rows through indexes on REFPKEY that are queried with its own PKEY.
' The single-child accessors create a missing child with a fresh GUID key, and the PATHBER
' accessors do so only when ensureRow is True. CreateColumns in the view looks the four joined
' tables up by name and wraps their columns. USERPATHRowView then reads and writes through those
' wrapped columns, so CreateColumns must have run before any row view property is used.
Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic

Namespace BaseTypes.PS.USERPATH


    ''' <summary>
    ''' The USERPATH View
    ''' with basic implementation
    ''' </summary>
    ''' <remarks></remarks>
    Partial Public Class USERPATHView
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' Creates a new View over the given Document
        ''' </summary>
        ''' <param name="document">The Document which may return all required other tables</param>
        ''' <remarks></remarks>
        Public Sub New(ByVal document As USERPATHDocument)
            ' Builds a new USERPATHTable bound to the document and chains to the table overload. A
            ' view made this way therefore never shares its table with another view. The table
            ' constructor also creates the six child tables and their relations before the view is
            ' based on it.
            Me.New(New USERPATHTable(document))
        End Sub

        ''' <summary>
        ''' Wraps an existing table under the fixed view name "USERPATH". CreateView on
        ''' USERPATHTable uses this overload. CreateColumns later looks up the USERPATH, LANCLIENT,
        ''' LANDOCUMENT and STORAGEID tables by those exact names in _tables, so whatever the base
        ''' constructor stores there must hold all four.
        ''' </summary>
        Public Sub New(ByVal mt As USERPATHTable)
            MyBase.New("USERPATH", mt)
        End Sub

        ''' <summary>
        ''' Overload for a view under a parent row view and a relation. Both are handed unchanged to
        ''' the base constructor together with the fixed view name. The column set built by
        ''' CreateColumns is the same as for the table overloads.
        ''' </summary>
        Public Sub New(ByVal parentRow As USERPATHRowView, ByVal relation As ModelRelation)
            MyBase.New("USERPATH", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Same as the previous overload, except that the parent is a plain USERPATHRow of the
        ''' table rather than a row of a view. It passes the same fixed name "USERPATH" to the base
        ''' class.
        ''' </summary>
        Public Sub New(ByVal parentRow As USERPATHTable.USERPATHRow, ByVal relation As ModelRelation)
            MyBase.New("USERPATH", parentRow, relation)
        End Sub


        ''' <summary>
        ''' Builds the view's columns in a fixed order: four from USERPATH, then five each from
        ''' LANCLIENT and LANDOCUMENT and six from STORAGEID, twenty in all. Each view column is
        ''' named table_column and wraps the matching typed column of the looked-up table. Each is
        ''' also kept in a protected field, so the typed properties and USERPATHRowView reach it
        ''' without a lookup by name. The PKEY, REFPKEY and IDX columns of the child tables are not
        ''' wrapped.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' _tables is cast to the peer-to-peer dictionary and the table is fetched by name.
            ' DirectCast throws InvalidCastException if _tables holds another type. Assigning the
            ' result to the typed local needs the stored entry to be a USERPATHTable.
            Dim theUSERPATHTable As USERPATHTable = DirectCast(_tables, ObroFen.Collections.Generic.PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("USERPATH")
            ' LANCLIENT, LANDOCUMENT and STORAGEID are fetched the same way. PATHBER and the two
            ' USERDAT tables, which USERPATHTable also creates, are not looked up here, so the
            ' view carries no columns from them.
            Dim theLANCLIENTTable As LANCLIENTTable = DirectCast(_tables, ObroFen.Collections.Generic.PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("LANCLIENT")
            Dim theLANDOCUMENTTable As LANDOCUMENTTable = DirectCast(_tables, ObroFen.Collections.Generic.PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("LANDOCUMENT")
            Dim theSTORAGEIDTable As STORAGEIDTable = DirectCast(_tables, ObroFen.Collections.Generic.PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("STORAGEID")


            ' The key column comes first. Each view name starts with the table name, so same-named
            ' columns stay apart in one view; for example, VALUE exists in all three child tables
            ' and appears as LANCLIENT_VALUE, LANDOCUMENT_VALUE and STORAGEID_VALUE.
            _USERPATH_PKEYColumn = New ModelColumn(Of String, String)("USERPATH_PKEY", theUSERPATHTable.PKEYColumn, Nothing, Nothing)
            Columns.Add(_USERPATH_PKEYColumn)
            ' PO5DOCDIRECT is the only Integer column in the view, so its wrapper is
            ' ModelColumn(Of Integer, Integer). Every other wrapper built in this method is of
            ' String.
            _USERPATH_PO5DOCDIRECTColumn = New ModelColumn(Of Integer, Integer)("USERPATH_PO5DOCDIRECT", theUSERPATHTable.PO5DOCDIRECTColumn, Nothing, Nothing)
            Columns.Add(_USERPATH_PO5DOCDIRECTColumn)
            ' USERID and WORKSTATION are plain string columns of USERPATH with no default value;
            ' USERPATHRowView shows them under their bare column names.
            _USERPATH_USERIDColumn = New ModelColumn(Of String, String)("USERPATH_USERID", theUSERPATHTable.USERIDColumn, Nothing, Nothing)
            Columns.Add(_USERPATH_USERIDColumn)
            _USERPATH_WORKSTATIONColumn = New ModelColumn(Of String, String)("USERPATH_WORKSTATION", theUSERPATHTable.WORKSTATIONColumn, Nothing, Nothing)
            Columns.Add(_USERPATH_WORKSTATIONColumn)
            ' From here on the wrapped columns belong to LANCLIENTTable. USERPATHRowView labels
            ' LANCLIENT_VALUE as LANCLIENT_DESC and LANCLIENT_VALUEDB as LANCLIENT. That matches
            ' the LANCLIENT_DESC and LANCLIENT properties of USERPATHRow, which read VALUE and
            ' VALUEDB of the child row.
            _LANCLIENT_VALUEColumn = New ModelColumn(Of String, String)("LANCLIENT_VALUE", theLANCLIENTTable.VALUEColumn, Nothing, Nothing)
            Columns.Add(_LANCLIENT_VALUEColumn)
            _LANCLIENT_VALUEDBColumn = New ModelColumn(Of String, String)("LANCLIENT_VALUEDB", theLANCLIENTTable.VALUEDBColumn, Nothing, Nothing)
            Columns.Add(_LANCLIENT_VALUEDBColumn)
            _LANCLIENT_VALUEFICColumn = New ModelColumn(Of String, String)("LANCLIENT_VALUEFIC", theLANCLIENTTable.VALUEFICColumn, Nothing, Nothing)
            Columns.Add(_LANCLIENT_VALUEFICColumn)
            ' The remaining LANCLIENT columns VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE are
            ' wrapped as well. USERPATHRow offers no accessor for them, so they are reached only
            ' through the view or the child row itself.
            _LANCLIENT_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("LANCLIENT_VALUEINFOCONDPARAM", theLANCLIENTTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_LANCLIENT_VALUEINFOCONDPARAMColumn)
            _LANCLIENT_VALUEQMODEColumn = New ModelColumn(Of String, String)("LANCLIENT_VALUEQMODE", theLANCLIENTTable.VALUEQMODEColumn, Nothing, Nothing)
            Columns.Add(_LANCLIENT_VALUEQMODEColumn)
            ' The LANDOCUMENT block repeats the same five columns in the same order as LANCLIENT.
            ' Its VALUE and VALUEDB wrappers are likewise shown as LANDOCUMENT_DESC and
            ' LANDOCUMENT in the row view.
            _LANDOCUMENT_VALUEColumn = New ModelColumn(Of String, String)("LANDOCUMENT_VALUE", theLANDOCUMENTTable.VALUEColumn, Nothing, Nothing)
            Columns.Add(_LANDOCUMENT_VALUEColumn)
            _LANDOCUMENT_VALUEDBColumn = New ModelColumn(Of String, String)("LANDOCUMENT_VALUEDB", theLANDOCUMENTTable.VALUEDBColumn, Nothing, Nothing)
            Columns.Add(_LANDOCUMENT_VALUEDBColumn)
            _LANDOCUMENT_VALUEFICColumn = New ModelColumn(Of String, String)("LANDOCUMENT_VALUEFIC", theLANDOCUMENTTable.VALUEFICColumn, Nothing, Nothing)
            Columns.Add(_LANDOCUMENT_VALUEFICColumn)
            _LANDOCUMENT_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("LANDOCUMENT_VALUEINFOCONDPARAM", theLANDOCUMENTTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_LANDOCUMENT_VALUEINFOCONDPARAMColumn)
            _LANDOCUMENT_VALUEQMODEColumn = New ModelColumn(Of String, String)("LANDOCUMENT_VALUEQMODE", theLANDOCUMENTTable.VALUEQMODEColumn, Nothing, Nothing)
            Columns.Add(_LANDOCUMENT_VALUEQMODEColumn)
            ' The STORAGEID block has six columns, because VALUE1 exists only in STORAGEIDTable
            ' among the joined child tables. The STORAGEID setter of USERPATHRow clears VALUE1
            ' whenever it changes the value.
            _STORAGEID_VALUEColumn = New ModelColumn(Of String, String)("STORAGEID_VALUE", theSTORAGEIDTable.VALUEColumn, Nothing, Nothing)
            Columns.Add(_STORAGEID_VALUEColumn)
            _STORAGEID_VALUE1Column = New ModelColumn(Of String, String)("STORAGEID_VALUE1", theSTORAGEIDTable.VALUE1Column, Nothing, Nothing)
            Columns.Add(_STORAGEID_VALUE1Column)
            _STORAGEID_VALUEDBColumn = New ModelColumn(Of String, String)("STORAGEID_VALUEDB", theSTORAGEIDTable.VALUEDBColumn, Nothing, Nothing)
            Columns.Add(_STORAGEID_VALUEDBColumn)
            _STORAGEID_VALUEFICColumn = New ModelColumn(Of String, String)("STORAGEID_VALUEFIC", theSTORAGEIDTable.VALUEFICColumn, Nothing, Nothing)
            Columns.Add(_STORAGEID_VALUEFICColumn)
            _STORAGEID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("STORAGEID_VALUEINFOCONDPARAM", theSTORAGEIDTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_STORAGEID_VALUEINFOCONDPARAMColumn)
            _STORAGEID_VALUEQMODEColumn = New ModelColumn(Of String, String)("STORAGEID_VALUEQMODE", theSTORAGEIDTable.VALUEQMODEColumn, Nothing, Nothing)
            Columns.Add(_STORAGEID_VALUEQMODEColumn)

        End Sub
#Region "Table Columns"
        ' Table='USERPATH', Column='PKEY'
        ''' <summary>
        ''' Gets the USERPATH_PKEY column.
        ''' </summary>
        ''' <value>The USERPATH_PKEY column.</value>
        Public ReadOnly Property USERPATH_PKEYColumn() As ModelColumn(Of String, String)
            Get
                ' Returns the field filled by CreateColumns. Like every column property in this
                ' region, it gives Nothing until CreateColumns has run.
                Return _USERPATH_PKEYColumn
            End Get
        End Property
        ''' <summary>
        ''' Wraps the PKEY column of USERPATHTable. It is protected so that a subclass overriding
        ''' CreateColumns can assign it. USERPATHRowView.USERPATH_PKEY reads and writes through it.
        ''' </summary>
        Protected _USERPATH_PKEYColumn As ModelColumn(Of String, String)
        ' Table='USERPATH', Column='PO5DOCDIRECT'
        ''' <summary>
        ''' Gets the USERPATH_PO5DOCDIRECT column.
        ''' </summary>
        ''' <value>The USERPATH_PO5DOCDIRECT column.</value>
        Public ReadOnly Property USERPATH_PO5DOCDIRECTColumn() As ModelColumn(Of Integer, Integer)
            Get
                Return _USERPATH_PO5DOCDIRECTColumn
            End Get
        End Property
        ''' <summary>
        ''' Wraps PO5DOCDIRECT. The underlying table column defaults to 0, so a fresh USERPATH row
        ''' reads 0 here rather than Nothing.
        ''' </summary>
        Protected _USERPATH_PO5DOCDIRECTColumn As ModelColumn(Of Integer, Integer)
        ' Table='USERPATH', Column='USERID'
        ''' <summary>
        ''' Gets the USERPATH_USERID column.
        ''' </summary>
        ''' <value>The USERPATH_USERID column.</value>
        Public ReadOnly Property USERPATH_USERIDColumn() As ModelColumn(Of String, String)
            Get
                Return _USERPATH_USERIDColumn
            End Get
        End Property
        ''' <summary>
        ''' Wraps the USERID column of USERPATHTable. It is used by USERPATHRowView.USERPATH_USERID,
        ''' which is labelled "USERID".
        ''' </summary>
        Protected _USERPATH_USERIDColumn As ModelColumn(Of String, String)
        ' Table='USERPATH', Column='WORKSTATION'
        ''' <summary>
        ''' Gets the USERPATH_WORKSTATION column.
        ''' </summary>
        ''' <value>The USERPATH_WORKSTATION column.</value>
        Public ReadOnly Property USERPATH_WORKSTATIONColumn() As ModelColumn(Of String, String)
            Get
                Return _USERPATH_WORKSTATIONColumn
            End Get
        End Property
        ''' <summary>
        ''' Wraps the WORKSTATION column of USERPATHTable. It is used by
        ''' USERPATHRowView.USERPATH_WORKSTATION, which is labelled "WORKSTATION".
        ''' </summary>
        Protected _USERPATH_WORKSTATIONColumn As ModelColumn(Of String, String)
        ' Table='LANCLIENT', Column='VALUE'
        ''' <summary>
        ''' Gets the LANCLIENT_VALUE column.
        ''' </summary>
        ''' <value>The LANCLIENT_VALUE column.</value>
        Public ReadOnly Property LANCLIENT_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _LANCLIENT_VALUEColumn
            End Get
        End Property
        ''' <summary>
        ''' Wraps VALUE of LANCLIENTTable. The LANCLIENT setter of USERPATHRow writes this column
        ''' together with VALUEDB.
        ''' </summary>
        Protected _LANCLIENT_VALUEColumn As ModelColumn(Of String, String)
        ' Table='LANCLIENT', Column='VALUEDB'
        ''' <summary>
        ''' Gets the LANCLIENT_VALUEDB column.
        ''' </summary>
        ''' <value>The LANCLIENT_VALUEDB column.</value>
        Public ReadOnly Property LANCLIENT_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _LANCLIENT_VALUEDBColumn
            End Get
        End Property
        ''' <summary>
        ''' Wraps VALUEDB of LANCLIENTTable. The LANCLIENT getter of USERPATHRow reads this column,
        ''' and the row view shows it under the label "LANCLIENT".
        ''' </summary>
        Protected _LANCLIENT_VALUEDBColumn As ModelColumn(Of String, String)
        ' Table='LANCLIENT', Column='VALUEFIC'
        ''' <summary>
        ''' Gets the LANCLIENT_VALUEFIC column.
        ''' </summary>
        ''' <value>The LANCLIENT_VALUEFIC column.</value>
        Public ReadOnly Property LANCLIENT_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _LANCLIENT_VALUEFICColumn
            End Get
        End Property
        ''' <summary>
        ''' Wraps VALUEFIC of LANCLIENTTable. No accessor in USERPATHRow touches it, so the view is
        ''' the typed route to it from the parent side.
        ''' </summary>
        Protected _LANCLIENT_VALUEFICColumn As ModelColumn(Of String, String)
        ' Table='LANCLIENT', Column='VALUEINFOCONDPARAM'
        ''' <summary>
        ''' Gets the LANCLIENT_VALUEINFOCONDPARAM column.
        ''' </summary>
        ''' <value>The LANCLIENT_VALUEINFOCONDPARAM column.</value>
        Public ReadOnly Property LANCLIENT_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _LANCLIENT_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        ''' <summary>
        ''' Wraps VALUEINFOCONDPARAM of LANCLIENTTable. The row view keeps the prefixed name as its
        ''' display label.
        ''' </summary>
        Protected _LANCLIENT_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        ' Table='LANCLIENT', Column='VALUEQMODE'
        ''' <summary>
        ''' Gets the LANCLIENT_VALUEQMODE column.
        ''' </summary>
        ''' <value>The LANCLIENT_VALUEQMODE column.</value>
        Public ReadOnly Property LANCLIENT_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _LANCLIENT_VALUEQMODEColumn
            End Get
        End Property
        ''' <summary>
        ''' Wraps VALUEQMODE of LANCLIENTTable. The row view keeps the prefixed name as its display
        ''' label.
        ''' </summary>
        Protected _LANCLIENT_VALUEQMODEColumn As ModelColumn(Of String, String)
        ' Table='LANDOCUMENT', Column='VALUE'
        ''' <summary>
        ''' Gets the LANDOCUMENT_VALUE column.
        ''' </summary>
        ''' <value>The LANDOCUMENT_VALUE column.</value>
        Public ReadOnly Property LANDOCUMENT_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _LANDOCUMENT_VALUEColumn
            End Get
        End Property
        ''' <summary>
        ''' Wraps VALUE of LANDOCUMENTTable. The row view shows it as LANDOCUMENT_DESC, matching
        ''' LANDOCUMENT_DESC on USERPATHRow.
        ''' </summary>
        Protected _LANDOCUMENT_VALUEColumn As ModelColumn(Of String, String)
        ' Table='LANDOCUMENT', Column='VALUEDB'
        ''' <summary>
        ''' Gets the LANDOCUMENT_VALUEDB column.
        ''' </summary>
        ''' <value>The LANDOCUMENT_VALUEDB column.</value>
        Public ReadOnly Property LANDOCUMENT_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _LANDOCUMENT_VALUEDBColumn
            End Get
        End Property
        ''' <summary>
        ''' Wraps VALUEDB of LANDOCUMENTTable. It is the column that the LANDOCUMENT property of
        ''' USERPATHRow reads and writes.
        ''' </summary>
        Protected _LANDOCUMENT_VALUEDBColumn As ModelColumn(Of String, String)
        ' Table='LANDOCUMENT', Column='VALUEFIC'
        ''' <summary>
        ''' Gets the LANDOCUMENT_VALUEFIC column.
        ''' </summary>
        ''' <value>The LANDOCUMENT_VALUEFIC column.</value>
        Public ReadOnly Property LANDOCUMENT_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _LANDOCUMENT_VALUEFICColumn
            End Get
        End Property
        ''' <summary>
        ''' Wraps VALUEFIC of LANDOCUMENTTable. The row view keeps the prefixed name as its display
        ''' label.
        ''' </summary>
        Protected _LANDOCUMENT_VALUEFICColumn As ModelColumn(Of String, String)
        ' Table='LANDOCUMENT', Column='VALUEINFOCONDPARAM'
        ''' <summary>
        ''' Gets the LANDOCUMENT_VALUEINFOCONDPARAM column.
        ''' </summary>
        ''' <value>The LANDOCUMENT_VALUEINFOCONDPARAM column.</value>
        Public ReadOnly Property LANDOCUMENT_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _LANDOCUMENT_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        ''' <summary>
        ''' Wraps VALUEINFOCONDPARAM of LANDOCUMENTTable. The row view keeps the prefixed name as
        ''' its display label.
        ''' </summary>
        Protected _LANDOCUMENT_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        ' Table='LANDOCUMENT', Column='VALUEQMODE'
        ''' <summary>
        ''' Gets the LANDOCUMENT_VALUEQMODE column.
        ''' </summary>
        ''' <value>The LANDOCUMENT_VALUEQMODE column.</value>
        Public ReadOnly Property LANDOCUMENT_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _LANDOCUMENT_VALUEQMODEColumn
            End Get
        End Property
        ''' <summary>
        ''' Wraps VALUEQMODE of LANDOCUMENTTable. The row view keeps the prefixed name as its
        ''' display label.
        ''' </summary>
        Protected _LANDOCUMENT_VALUEQMODEColumn As ModelColumn(Of String, String)
        ' Table='STORAGEID', Column='VALUE'
        ''' <summary>
        ''' Gets the STORAGEID_VALUE column.
        ''' </summary>
        ''' <value>The STORAGEID_VALUE column.</value>
        Public ReadOnly Property STORAGEID_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _STORAGEID_VALUEColumn
            End Get
        End Property
        ''' <summary>
        ''' Wraps VALUE of STORAGEIDTable. The row view shows it as STORAGEID_DESC, the same column
        ''' that STORAGEID_DESC on USERPATHRow reads.
        ''' </summary>
        Protected _STORAGEID_VALUEColumn As ModelColumn(Of String, String)
        ' Table='STORAGEID', Column='VALUE1'
        ''' <summary>
        ''' Gets the STORAGEID_VALUE1 column.
        ''' </summary>
        ''' <value>The STORAGEID_VALUE1 column.</value>
        Public ReadOnly Property STORAGEID_VALUE1Column() As ModelColumn(Of String, String)
            Get
                Return _STORAGEID_VALUE1Column
            End Get
        End Property
        ''' <summary>
        ''' Wraps VALUE1 of STORAGEIDTable. Changing the value through the STORAGEID property of
        ''' USERPATHRow resets this column to Nothing; writes through the view do not.
        ''' </summary>
        Protected _STORAGEID_VALUE1Column As ModelColumn(Of String, String)
        ' Table='STORAGEID', Column='VALUEDB'
        ''' <summary>
        ''' Gets the STORAGEID_VALUEDB column.
        ''' </summary>
        ''' <value>The STORAGEID_VALUEDB column.</value>
        Public ReadOnly Property STORAGEID_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _STORAGEID_VALUEDBColumn
            End Get
        End Property
        ''' <summary>
        ''' Wraps VALUEDB of STORAGEIDTable. It is shown as "STORAGEID" in the row view and is the
        ''' column that the STORAGEID property of USERPATHRow compares against.
        ''' </summary>
        Protected _STORAGEID_VALUEDBColumn As ModelColumn(Of String, String)
        ' Table='STORAGEID', Column='VALUEFIC'
        ''' <summary>
        ''' Gets the STORAGEID_VALUEFIC column.
        ''' </summary>
        ''' <value>The STORAGEID_VALUEFIC column.</value>
        Public ReadOnly Property STORAGEID_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _STORAGEID_VALUEFICColumn
            End Get
        End Property
        ''' <summary>
        ''' Wraps VALUEFIC of STORAGEIDTable. The row view keeps the prefixed name as its display
        ''' label.
        ''' </summary>
        Protected _STORAGEID_VALUEFICColumn As ModelColumn(Of String, String)
        ' Table='STORAGEID', Column='VALUEINFOCONDPARAM'
        ''' <summary>
        ''' Gets the STORAGEID_VALUEINFOCONDPARAM column.
        ''' </summary>
        ''' <value>The STORAGEID_VALUEINFOCONDPARAM column.</value>
        Public ReadOnly Property STORAGEID_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _STORAGEID_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        ''' <summary>
        ''' Wraps VALUEINFOCONDPARAM of STORAGEIDTable. The row view keeps the prefixed name as its
        ''' display label.
        ''' </summary>
        Protected _STORAGEID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        ' Table='STORAGEID', Column='VALUEQMODE'
        ''' <summary>
        ''' Gets the STORAGEID_VALUEQMODE column.
        ''' </summary>
        ''' <value>The STORAGEID_VALUEQMODE column.</value>
        Public ReadOnly Property STORAGEID_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _STORAGEID_VALUEQMODEColumn
            End Get
        End Property
        ''' <summary>
        ''' Wraps VALUEQMODE of STORAGEIDTable. It is the last of the twenty view columns added by
        ''' CreateColumns.
        ''' </summary>
        Protected _STORAGEID_VALUEQMODEColumn As ModelColumn(Of String, String)

#End Region

        ''' <summary>
        ''' Turns each inner table row into a USERPATHRowView tied to this view. DirectCast throws
        ''' InvalidCastException when the inner row is not a USERPATHRow, so this view works only
        ''' over USERPATHTable rows.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New USERPATHRowView(Me, DirectCast(innerRow, USERPATHTable.USERPATHRow))
        End Function

        ''' <summary>
        ''' Reports the row view type, which matches what NewRow creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(USERPATHRowView)
            End Get
        End Property


        ''' <summary>
        ''' Typed table for USERPATH records. It has four columns with PKEY as the primary key and
        ''' is the parent of six child tables, all joined from PKEY to their REFPKEY. Its nested
        ''' USERPATHRow class walks those joins.
        ''' </summary>
        Public Class USERPATHTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' These ReadOnly fields can be assigned only in the constructors, which build fresh
            ''' column objects for each table instance. AddColumns registers them in the order PKEY,
            ''' USERID, WORKSTATION, PO5DOCDIRECT.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly USERIDColumn As ModelColumn(Of String)
            Public ReadOnly WORKSTATIONColumn As ModelColumn(Of String)
            Public ReadOnly PO5DOCDIRECTColumn As ModelColumn(Of Integer)

            ''' <summary>
            ''' Used by Clone. It creates and registers the columns but builds no child tables and
            ''' no relations, and it has no document.
            ''' </summary>
            Protected Sub New()
                MyBase.New("USERPATH")
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                USERIDColumn = New ModelColumn(Of String)("USERID", Nothing)
                WORKSTATIONColumn = New ModelColumn(Of String)("WORKSTATION", Nothing)
                ' PO5DOCDIRECT defaults to 0, the only default in this table that is not Nothing.
                PO5DOCDIRECTColumn = New ModelColumn(Of Integer)("PO5DOCDIRECT", 0)
                ' Runs only after all four fields are assigned; calling it earlier would add
                ' Nothing to Columns in place of the missing columns.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Full constructor used by the view. It builds the columns, then the six child tables,
            ''' then the six relations, and finishes with InitClass.
            ''' </summary>
            Public Sub New(ByVal document As USERPATHDocument)
                MyBase.New("USERPATH", document)
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                USERIDColumn = New ModelColumn(Of String)("USERID", Nothing)
                WORKSTATIONColumn = New ModelColumn(Of String)("WORKSTATION", Nothing)
                PO5DOCDIRECTColumn = New ModelColumn(Of Integer)("PO5DOCDIRECT", 0)
                AddColumns()
                ' Must come before the relations below. Each CreateRelation call finds the child's
                ' REFPKEY column by table name through Column, and the child tables come into
                ' being only here, each built with Me.
                CreateChildTables()
                ' Each relation joins this table's PKEY to a child's REFPKEY and is named
                ' PARENT_CHILD. All six pass the same True flag. The USERPATHRow accessors rely on
                ' these REFPKEY links when they query child indexes with the parent's PKEY.
                CreateRelation("USERPATH_PATHBER", Columns.Column("PKEY"), Column("PATHBER", "REFPKEY"), True)
                CreateRelation("USERPATH_USERDATAENIDBER", Columns.Column("PKEY"), Column("USERDATAENIDBER", "REFPKEY"), True)
                CreateRelation("USERPATH_USERDATZUIDBER", Columns.Column("PKEY"), Column("USERDATZUIDBER", "REFPKEY"), True)
                CreateRelation("USERPATH_LANCLIENT", Columns.Column("PKEY"), Column("LANCLIENT", "REFPKEY"), True)
                CreateRelation("USERPATH_LANDOCUMENT", Columns.Column("PKEY"), Column("LANDOCUMENT", "REFPKEY"), True)
                CreateRelation("USERPATH_STORAGEID", Columns.Column("PKEY"), Column("STORAGEID", "REFPKEY"), True)
                InitClass()
            End Sub

            ''' <summary>
            ''' Hands an empty table, built through the protected constructor, to InitClone. The new
            ''' instance starts with no document, no child tables and no relations of its own.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New USERPATHTable())
            End Function

            ''' <summary>
            ''' Fixes the column order of the table; the two constructors share this routine so that
            ''' their column sets cannot drift apart.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(USERIDColumn)
                Columns.Add(WORKSTATIONColumn)
                Columns.Add(PO5DOCDIRECTColumn)
            End Sub

            ''' <summary>
            ''' Overridable, so a subclass can supply other child tables. The relations in the
            ''' constructor still look for tables named PATHBER, USERDATAENIDBER, USERDATZUIDBER,
            ''' LANCLIENT, LANDOCUMENT and STORAGEID, each with a REFPKEY column. Because the
            ''' constructor calls it, an override runs before the subclass's own constructor body.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                ' PATHBERTable belongs to PATHBERView. The USERPATHRow accessors use its REFPKEY,
                ' IDDB, IDX and VALUEDB columns.
                Dim it As New PATHBERView.PATHBERTable(Me)
                Dim it1 As New USERPATHView.USERDATAENIDBERTable(Me)
                Dim it2 As New USERPATHView.USERDATZUIDBERTable(Me)
                Dim it3 As New LANCLIENTTable(Me)
                Dim it4 As New LANDOCUMENTTable(Me)
                Dim it5 As New STORAGEIDTable(Me)
            End Sub

            ''' <summary>
            ''' Builds the view over this table through the table overload of the USERPATHView
            ''' constructor.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
                Return New USERPATHView(Me)
            End Function

            ''' <summary>
            ''' Every new USERPATH row starts with the shared initialPrimaryKeyValue in its key
            ''' column. Each child table's InitRow instead uses the row's RowIdentifier, so parent
            ''' keys start out alike until PKEY is set.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = ObroFen.Data.Specialized.ModelTable.initialPrimaryKeyValue
                Return result
            End Function

            ''' <summary>
            ''' Creates a typed row and passes it through InitRow, so no row from this method has a
            ''' key column left empty.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New USERPATHRow(Me))
            End Function


            ''' <summary>
            ''' Matches the row class that NewRow creates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(USERPATHRow)
                End Get
            End Property

            ''' <summary>
            ''' This table is DEFAULT, while each of its child tables in this document reports
            ''' PRIVATE.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.DEFAULT
                End Get
            End Property

            ''' <summary>
            ''' Typed row for USERPATH. Besides its own columns it offers accessors into the child
            ''' tables, which match child rows whose REFPKEY equals this row's PKEY. Children
            ''' created through these accessors take whatever PKEY holds at that moment as their
            ''' REFPKEY, so PKEY should be final before they are used.
            ''' </summary>
            Public Class USERPATHRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As USERPATHTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Every column property reads and writes through the owning table's typed column,
                ''' reached by casting _container. DirectCast throws if the row's container is not a
                ''' USERPATHTable.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return Me.Get(DirectCast(_container, USERPATHTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, USERPATHTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Plain string column with no default; unlike the child accessors below, reading
                ''' it never creates rows.
                ''' </summary>
                Public Property USERID() As String
                    Get
                        Return Me.Get(DirectCast(_container, USERPATHTable).USERIDColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, USERPATHTable).USERIDColumn, value)
                    End Set
                End Property

                Public Property WORKSTATION() As String
                    Get
                        Return Me.Get(DirectCast(_container, USERPATHTable).WORKSTATIONColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, USERPATHTable).WORKSTATIONColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Integer column whose default is 0, so an unset row reads 0 here.
                ''' </summary>
                Public Property PO5DOCDIRECT() As Integer
                    Get
                        Return Me.Get(DirectCast(_container, USERPATHTable).PO5DOCDIRECTColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(DirectCast(_container, USERPATHTable).PO5DOCDIRECTColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Default indexed property that returns the PATHBER child at zero-based position
                ''' rowIndex among this row's children. It returns Nothing when there are too few
                ''' children and ensureRow is False. With ensureRow True it adds children until the
                ''' position exists. This overload takes an Integer, and the next one takes a String
                ''' id.
                ''' </summary>
                Default Public ReadOnly Property PATHBER_Row(ByVal rowIndex As Integer, Optional ensureRow As Boolean = False) As PATHBERView.PATHBERTable.PATHBERRow
                    Get
                        Dim result As PATHBERView.PATHBERTable.PATHBERRow
                        ' The child table is looked up by name and cast to PATHBERTable, whose
                        ' typed columns are used in the rest of the method.
                        Dim peerTableProperties As PATHBERView.PATHBERTable = GetSafeChildTableProperties("PATHBER")
                        ' Queries the index keyed on REFPKEY alone with this row's PKEY. The
                        ' result holds every PATHBER row belonging to this parent, whatever its
                        ' IDDB.
                        Dim rows As ModelRowCollection = peerTableProperties.IndexContainer.GetIndex(New ModelColumn() {peerTableProperties.REFPKEYColumn}).Rows(PKEY)
                        ' With two children, rowIndex 0 and 1 are found and rowIndex 2 falls
                        ' through. A negative rowIndex also passes this test and is handed
                        ' straight to the collection indexer.
                        If (rows.Count > rowIndex) Then
                            result = rows(rowIndex)
                        Else
                            If (ensureRow = True) Then
                                ' Appends children until the collection has rowIndex + 1 entries.
                                ' The condition re-reads rows.Count, so it depends on each AddRow
                                ' making the new row appear in this collection. For example, with
                                ' one existing child and rowIndex 3, rows with IDX 1, 2 and 3 are
                                ' added, and the one with IDX 3 is returned.
                                Do
                                    result = peerTableProperties.NewRow
                                    ' The child gets a 32-digit hexadecimal GUID without hyphens
                                    ' (format "N") as its key, replacing whatever key NewRow gave
                                    ' it.
                                    result.PKEY = Guid.NewGuid.ToString("N")
                                    result.REFPKEY = PKEY
                                    ' IDX is the count of matching rows before this one is added,
                                    ' so new rows continue the numbering after the existing
                                    ' children. The code does not check IDX values that are
                                    ' already stored.
                                    result.IDX = rows.Count
                                    peerTableProperties.AddRow(result)
                                Loop While rows.Count <= rowIndex
                            Else
                                ' Without ensureRow, a missing position yields Nothing; the PATHId
                                ' and PATHEl getters turn that into a Nothing result.
                                result = Nothing
                            End If
                        End If
                        Return result
                    End Get
                End Property
                ''' <summary>
                ''' Overload that picks PATHBER children by IDDB. skipRows chooses among several
                ''' children sharing the same id: 0 returns the first match and 1 returns the
                ''' second. With ensureRow True, missing matches are created carrying that id.
                ''' </summary>
                Default Public ReadOnly Property PATHBER_Row(ByVal id As String, Optional ensureRow As Boolean = False, Optional skipRows As Integer = 0) As PATHBERView.PATHBERTable.PATHBERRow
                    Get
                        Dim result As PATHBERView.PATHBERTable.PATHBERRow
                        Dim peerTableProperties As PATHBERView.PATHBERTable = GetSafeChildTableProperties("PATHBER")
                        ' Uses a second index keyed on REFPKEY and IDDB, so only this parent's
                        ' children whose IDDB equals id are counted.
                        Dim rows As ModelRowCollection = peerTableProperties.IndexContainer.GetIndex(New ModelColumn() {peerTableProperties.REFPKEYColumn, peerTableProperties.IDDBColumn}).Rows(PKEY, id)
                        If (rows.Count > skipRows) Then
                            result = rows(skipRows)
                        Else
                            If (ensureRow = True) Then
                                ' The same loop as the index overload, bounded by skipRows instead
                                ' of rowIndex. For example, skipRows 1 with no match creates two
                                ' rows with that id and returns the second.
                                Do
                                    result = peerTableProperties.NewRow
                                    result.PKEY = Guid.NewGuid.ToString("N")
                                    result.REFPKEY = PKEY
                                    ' IDX here counts only rows matching both PKEY and id, so it
                                    ' numbers rows within one id. The first row created for an id
                                    ' gets IDX 0 even when children with other ids already exist
                                    ' under this parent.
                                    result.IDX = rows.Count
                                    ' Setting IDDB puts the new row into the index queried above.
                                    ' Without it, rows.Count would not grow and the loop condition
                                    ' would never become false.
                                    result.IDDB = id
                                    peerTableProperties.AddRow(result)
                                Loop While rows.Count <= skipRows
                            Else
                                result = Nothing
                            End If
                        End If
                        Return result
                    End Get
                End Property
                ''' <summary>
                ''' Returns every PATHBER child of this row as typed rows, read from the REFPKEY
                ''' index; it never creates rows.
                ''' </summary>
                Public ReadOnly Property PATHBER_Rows() As IEnumerable(Of PATHBERView.PATHBERTable.PATHBERRow)
                    Get
                        Dim peerTableProperties As PATHBERView.PATHBERTable = GetSafeChildTableProperties("PATHBER")
                        Return peerTableProperties.IndexContainer.GetIndex(New ModelColumn() {peerTableProperties.REFPKEYColumn}).Rows(PKEY).AsEnumerable(Of PATHBERView.PATHBERTable.PATHBERRow)
                    End Get
                End Property
                ''' <summary>
                ''' Same as PATHBER_Rows, restricted to children whose IDDB equals id; no rows are
                ''' created.
                ''' </summary>
                Public ReadOnly Property PATHBER_Rows(ByVal id As String) As IEnumerable(Of PATHBERView.PATHBERTable.PATHBERRow)
                    Get
                        Dim peerTableProperties As PATHBERView.PATHBERTable = GetSafeChildTableProperties("PATHBER")
                        Return peerTableProperties.IndexContainer.GetIndex(New ModelColumn() {peerTableProperties.REFPKEYColumn, peerTableProperties.IDDBColumn}).Rows(PKEY, id).AsEnumerable(Of PATHBERView.PATHBERTable.PATHBERRow)
                    End Get
                End Property
                ''' <summary>
                ''' The getter returns IDDB of the child at a position, or Nothing when that
                ''' position has no child. The setter first creates children up to the position. For
                ''' example, setting index 2 on a parent with no children adds three rows and sets
                ''' IDDB only on the last one.
                ''' </summary>
                Public Property PATHId(ByVal index As Integer) As String
                    Get
                        Dim value As PATHBERView.PATHBERTable.PATHBERRow = PATHBER_Row(index)
                        If (value Is Nothing) Then
                            Return Nothing
                        Else
                            Return value.IDDB
                        End If
                    End Get
                    Set(ByVal value As String)
                        PATHBER_Row(index, True).IDDB = value
                    End Set
                End Property

                ''' <summary>
                ''' The getter returns VALUEDB of the skipRows-th child whose IDDB equals id, or
                ''' Nothing. The setter creates missing children carrying that id and writes VALUEDB
                ''' on the one selected by skipRows.
                ''' </summary>
                Public Property PATHEl(ByVal id As String, Optional skipRows As Integer = 0) As String
                    Get
                        Dim value As PATHBERView.PATHBERTable.PATHBERRow = PATHBER_Row(id, skipRows:=skipRows)
                        If (value Is Nothing) Then
                            Return Nothing
                        Else
                            Return value.VALUEDB
                        End If
                    End Get
                    Set(ByVal value As String)
                        PATHBER_Row(id, True, skipRows).VALUEDB = value
                    End Set
                End Property

                ''' <summary>
                ''' Works by position like PATHId but reads and writes VALUEDB. Setting a position
                ''' beyond the current children creates every row in between, each with VALUEDB left
                ''' unset except the last.
                ''' </summary>
                Public Property PATHEl(ByVal index As Integer) As String
                    Get
                        Dim value As PATHBERView.PATHBERTable.PATHBERRow = PATHBER_Row(index)
                        If (value Is Nothing) Then
                            Return Nothing
                        Else
                            Return value.VALUEDB
                        End If
                    End Get
                    Set(ByVal value As String)
                        PATHBER_Row(index, True).VALUEDB = value
                    End Set
                End Property
                ''' <summary>
                ''' Returns the first USERDATAENIDBER child of this row, creating and adding one
                ''' when none exists. Even a read through LastModifiedBy or LastModifiedBy_DESC can
                ''' therefore add a child row. Unlike the PATHBER accessors, the new row's IDX is
                ''' not set and keeps the column default 0.
                ''' </summary>
                Public ReadOnly Property USERDATAENIDBER_Row() As USERDATAENIDBERTable.USERDATAENIDBERRow
                    Get
                        Dim result As USERDATAENIDBERTable.USERDATAENIDBERRow
                        Dim peerTableProperties As USERDATAENIDBERTable = GetSafeChildTableProperties("USERDATAENIDBER")
                        Dim rows As ModelRowCollection = peerTableProperties.IndexContainer.GetIndex(New ModelColumn() {peerTableProperties.REFPKEYColumn}).Rows(PKEY)
                        ' When several children share this PKEY, only the first in the index is
                        ' used, and this accessor never reaches the others.
                        If (rows.Count <> 0) Then
                            result = rows(0)
                        Else
                            result = peerTableProperties.NewRow
                            ' The new child's key is a GUID in "N" format that replaces the
                            ' RowIdentifier set by the child table's InitRow. Its REFPKEY is this
                            ' row's current PKEY.
                            result.PKEY = Guid.NewGuid.ToString("N")
                            result.REFPKEY = PKEY
                            peerTableProperties.AddRow(result)
                        End If
                        Return result
                    End Get
                End Property
                ''' <summary>
                ''' The getter returns VALUEDB of the single child. The setter writes only when
                ''' Compare.String reports the stored and new values as different. It then puts the
                ''' same value into VALUEDB and VALUE, so LastModifiedBy_DESC afterwards returns the
                ''' value just set.
                ''' </summary>
                Public Property LastModifiedBy() As String
                    Get
                        Return USERDATAENIDBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With USERDATAENIDBER_Row
                            ' The With block evaluates USERDATAENIDBER_Row once, so the comparison
                            ' and both assignments act on the same child row, created by this call
                            ' if none existed.
                            If Not (ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value)) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Reads VALUE of the same single child. A description stored there by other code
                ''' can differ from LastModifiedBy until the setter next changes the value.
                ''' </summary>
                Public ReadOnly Property LastModifiedBy_DESC() As String
                    Get
                        Return USERDATAENIDBER_Row.VALUE
                    End Get
                End Property
                ''' <summary>
                ''' Same pattern as USERDATAENIDBER_Row, applied to the USERDATZUIDBER child table.
                ''' Reading it adds a child with a GUID key when this row has none, and it returns
                ''' only the first child when there are several.
                ''' </summary>
                Public ReadOnly Property USERDATZUIDBER_Row() As USERDATZUIDBERTable.USERDATZUIDBERRow
                    Get
                        Dim result As USERDATZUIDBERTable.USERDATZUIDBERRow
                        Dim peerTableProperties As USERDATZUIDBERTable = GetSafeChildTableProperties("USERDATZUIDBER")
                        Dim rows As ModelRowCollection = peerTableProperties.IndexContainer.GetIndex(New ModelColumn() {peerTableProperties.REFPKEYColumn}).Rows(PKEY)
                        If (rows.Count <> 0) Then
                            result = rows(0)
                        Else
                            result = peerTableProperties.NewRow
                            result.PKEY = Guid.NewGuid.ToString("N")
                            result.REFPKEY = PKEY
                            peerTableProperties.AddRow(result)
                        End If
                        Return result
                    End Get
                End Property
                ''' <summary>
                ''' Stores into the USERDATZUIDBER child in the same way LastModifiedBy stores into
                ''' its child: a changed value goes to both VALUEDB and VALUE, and an unchanged one
                ''' causes no write.
                ''' </summary>
                Public Property Author() As String
                    Get
                        Return USERDATZUIDBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With USERDATZUIDBER_Row
                            If Not (ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value)) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Returns VALUE of the USERDATZUIDBER child, and like the getters above it can
                ''' create that child.
                ''' </summary>
                Public ReadOnly Property Author_DESC() As String
                    Get
                        Return USERDATZUIDBER_Row.VALUE
                    End Get
                End Property
                ''' <summary>
                ''' Single-child accessor for LANCLIENT. These children are the rows whose VALUE and
                ''' VALUEDB columns the view also exposes as LANCLIENT_DESC and LANCLIENT.
                ''' </summary>
                Public ReadOnly Property LANCLIENT_Row() As LANCLIENTTable.LANCLIENTRow
                    Get
                        Dim result As LANCLIENTTable.LANCLIENTRow
                        Dim peerTableProperties As LANCLIENTTable = GetSafeChildTableProperties("LANCLIENT")
                        Dim rows As ModelRowCollection = peerTableProperties.IndexContainer.GetIndex(New ModelColumn() {peerTableProperties.REFPKEYColumn}).Rows(PKEY)
                        If (rows.Count <> 0) Then
                            result = rows(0)
                        Else
                            result = peerTableProperties.NewRow
                            result.PKEY = Guid.NewGuid.ToString("N")
                            result.REFPKEY = PKEY
                            peerTableProperties.AddRow(result)
                        End If
                        Return result
                    End Get
                End Property
                ''' <summary>
                ''' Reads and writes VALUEDB of the LANCLIENT child. A change also copies the value
                ''' into VALUE, which LANCLIENT_DESC and the view column LANCLIENT_VALUE read.
                ''' </summary>
                Public Property LANCLIENT() As String
                    Get
                        Return LANCLIENT_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With LANCLIENT_Row
                            If Not (ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value)) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Reads VALUE of the LANCLIENT child; it can create that child if none exists yet.
                ''' </summary>
                Public ReadOnly Property LANCLIENT_DESC() As String
                    Get
                        Return LANCLIENT_Row.VALUE
                    End Get
                End Property
                ''' <summary>
                ''' Single-child accessor for LANDOCUMENT. It works like LANCLIENT_Row: first match
                ''' by REFPKEY, otherwise a new child with a GUID key and this row's PKEY as its
                ''' REFPKEY.
                ''' </summary>
                Public ReadOnly Property LANDOCUMENT_Row() As LANDOCUMENTTable.LANDOCUMENTRow
                    Get
                        Dim result As LANDOCUMENTTable.LANDOCUMENTRow
                        Dim peerTableProperties As LANDOCUMENTTable = GetSafeChildTableProperties("LANDOCUMENT")
                        Dim rows As ModelRowCollection = peerTableProperties.IndexContainer.GetIndex(New ModelColumn() {peerTableProperties.REFPKEYColumn}).Rows(PKEY)
                        If (rows.Count <> 0) Then
                            result = rows(0)
                        Else
                            result = peerTableProperties.NewRow
                            result.PKEY = Guid.NewGuid.ToString("N")
                            result.REFPKEY = PKEY
                            peerTableProperties.AddRow(result)
                        End If
                        Return result
                    End Get
                End Property
                ''' <summary>
                ''' Reads and writes VALUEDB of the LANDOCUMENT child, and mirrors a changed value
                ''' into VALUE.
                ''' </summary>
                Public Property LANDOCUMENT() As String
                    Get
                        Return LANDOCUMENT_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With LANDOCUMENT_Row
                            If Not (ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value)) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Reads VALUE of the LANDOCUMENT child, which the setter above keeps equal to
                ''' VALUEDB after each change it makes.
                ''' </summary>
                Public ReadOnly Property LANDOCUMENT_DESC() As String
                    Get
                        Return LANDOCUMENT_Row.VALUE
                    End Get
                End Property
                ''' <summary>
                ''' Single-child accessor for STORAGEID. It works like the LANCLIENT and LANDOCUMENT
                ''' accessors, and its rows also carry the VALUE1 column.
                ''' </summary>
                Public ReadOnly Property STORAGEID_Row() As STORAGEIDTable.STORAGEIDRow
                    Get
                        Dim result As STORAGEIDTable.STORAGEIDRow
                        Dim peerTableProperties As STORAGEIDTable = GetSafeChildTableProperties("STORAGEID")
                        Dim rows As ModelRowCollection = peerTableProperties.IndexContainer.GetIndex(New ModelColumn() {peerTableProperties.REFPKEYColumn}).Rows(PKEY)
                        If (rows.Count <> 0) Then
                            result = rows(0)
                        Else
                            result = peerTableProperties.NewRow
                            result.PKEY = Guid.NewGuid.ToString("N")
                            result.REFPKEY = PKEY
                            peerTableProperties.AddRow(result)
                        End If
                        Return result
                    End Get
                End Property
                ''' <summary>
                ''' Reads VALUEDB of the STORAGEID child. The setter changes VALUEDB and VALUE
                ''' together, and it also clears VALUE1.
                ''' </summary>
                Public Property STORAGEID() As String
                    Get
                        Return STORAGEID_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With STORAGEID_Row
                            If Not (ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value)) Then
                                .VALUEDB = value
                                .VALUE = value
                                ' Only this setter clears a third column. After any change made
                                ' through STORAGEID, VALUE1 reads Nothing until other code fills
                                ' it again; an unchanged value leaves VALUE1 as it was.
                                .VALUE1 = Nothing
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Reads VALUE of the STORAGEID child, which the row view shows as STORAGEID_DESC.
                ''' </summary>
                Public ReadOnly Property STORAGEID_DESC() As String
                    Get
                        Return STORAGEID_Row.VALUE
                    End Get
                End Property
            End Class

        End Class


        ''' <summary>
        ''' Child table of USERPATH, keyed by PKEY and tied to its parent through REFPKEY. Besides
        ''' the VALUE group it carries an ID group (ID, IDFIC, IDQMODE, IDINFOCONDPARAM, IDDB) that
        ''' the LAN and STORAGEID tables lack. USERPATHRow reaches it through USERDATAENIDBER_Row
        ''' and LastModifiedBy.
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
            ''' Used by Clone only. It builds and registers the thirteen columns without a parent
            ''' table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("USERDATAENIDBER")
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                IDColumn = New ModelColumn(Of String)("ID", Nothing)
                IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
                IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
                IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
                IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Called from USERPATHTable.CreateChildTables with the parent passed to the base
            ''' constructor. The parent's relation USERPATH_USERDATAENIDBER later finds this table
            ''' by that name.
            ''' </summary>
            Public Sub New(ByVal parentTable As USERPATHTable)
                MyBase.New("USERDATAENIDBER", parentTable)
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                IDColumn = New ModelColumn(Of String)("ID", Nothing)
                IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
                IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
                IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
                IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Hands an empty table without a parent, built by the protected constructor, to
            ''' InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New USERDATAENIDBERTable())
            End Function

            ''' <summary>
            ''' Registers the key and link columns first, then the ID group, then the VALUE group.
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
            ''' New rows take their RowIdentifier as primary key. USERDATAENIDBER_Row overwrites it
            ''' at once with a GUID string when it creates a child.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New USERDATAENIDBERTable.USERDATAENIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(USERDATAENIDBERTable.USERDATAENIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' PRIVATE, unlike the DEFAULT kind of the parent USERPATHTable.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.PRIVATE
                End Get
            End Property

            ''' <summary>
            ''' Typed row for USERDATAENIDBER. Each property casts _container to the table type to
            ''' reach its typed column, and the cast throws if the row sits in another kind of
            ''' table.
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

                ''' <summary>
                ''' Holds the parent's PKEY. USERPATHRow finds this row by querying the REFPKEY
                ''' index with its own PKEY.
                ''' </summary>
                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Defaults to 0, and USERDATAENIDBER_Row never sets it.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(DirectCast(_container, USERDATAENIDBERTable).IDXColumn, value)
                    End Set
                End Property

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

                ''' <summary>
                ''' IDDB is part of the ID group. Within USERPATHRow only the PATHBER accessors
                ''' filter on IDDB, and this table is not filtered that way.
                ''' </summary>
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

                ''' <summary>
                ''' The column that LastModifiedBy reads and compares against before writing.
                ''' </summary>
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
        ''' Child table of USERPATH with the same thirteen columns as USERDATAENIDBERTable. It is
        ''' reached through USERDATZUIDBER_Row and Author and is joined by the relation
        ''' USERPATH_USERDATZUIDBER.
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
            ''' Used by Clone only; no parent table is passed to the base class.
            ''' </summary>
            Protected Sub New()
                MyBase.New("USERDATZUIDBER")
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                IDColumn = New ModelColumn(Of String)("ID", Nothing)
                IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
                IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
                IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
                IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Called from USERPATHTable.CreateChildTables, and it must run before the parent
            ''' creates its relations.
            ''' </summary>
            Public Sub New(ByVal parentTable As USERPATHTable)
                MyBase.New("USERDATZUIDBER", parentTable)
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                IDColumn = New ModelColumn(Of String)("ID", Nothing)
                IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
                IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
                IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
                IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Hands an empty table without a parent to InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New USERDATZUIDBERTable())
            End Function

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
            ''' New rows use their RowIdentifier as key, and USERDATZUIDBER_Row replaces it with a
            ''' GUID string.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New USERDATZUIDBERTable.USERDATZUIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(USERDATZUIDBERTable.USERDATZUIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' PRIVATE, like the other child tables in this document.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.PRIVATE
                End Get
            End Property

            ''' <summary>
            ''' Typed row for USERDATZUIDBER; its properties work through the container cast in the
            ''' same way as those of USERDATAENIDBERRow.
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

                ''' <summary>
                ''' Holds the parent's PKEY, which is set when USERDATZUIDBER_Row creates the row.
                ''' </summary>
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

                ''' <summary>
                ''' The column that Author reads and compares against; Author_DESC reads VALUE
                ''' instead.
                ''' </summary>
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

#Region "USERDATAENI"


        ''' <summary>
        ''' Child table for LANCLIENT values. It has no ID group, only key, link, IDX and the five
        ''' VALUE columns. Three of its columns feed the view through CreateColumns, and the parent
        ''' row reaches it through LANCLIENT_Row.
        ''' </summary>
        Public Class LANCLIENTTable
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
            ''' Used by Clone only. It builds and registers the eight columns without a parent.
            ''' </summary>
            Protected Sub New()
                MyBase.New("LANCLIENT")
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Built by USERPATHTable.CreateChildTables. The view later finds this table under the
            ''' name "LANCLIENT" in _tables.
            ''' </summary>
            Public Sub New(ByVal parentTable As USERPATHTable)
                MyBase.New("LANCLIENT", parentTable)
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Hands an empty table without a parent to InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New LANCLIENTTable())
            End Function

            ''' <summary>
            ''' Registration order puts VALUEDB last, after the other VALUE columns.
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
            ''' New rows use their RowIdentifier as key until LANCLIENT_Row assigns a GUID string.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New LANCLIENTTable.LANCLIENTRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(LANCLIENTTable.LANCLIENTRow)
                End Get
            End Property

            ''' <summary>
            ''' PRIVATE, unlike the DEFAULT kind of the parent USERPATHTable.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.PRIVATE
                End Get
            End Property

            Public Class LANCLIENTRow
                Inherits ObroFen.Data.ModelRow

                ''' <var>
                ''' Table='LANCLIENT', Column='PKEY'
                ''' DataType='System.String', LabeledEnumeration='Nothing', Caption=''
                ''' DefaultValue='', IsPartOfPrimaryKey='True', IsPartOfAlternateIndex='False'
                ''' Offset=0, Length=0(0) 
                ''' </var>


                Public Sub New(ByVal table As LANCLIENTTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Each property of this row reaches its column by casting _container to
                ''' LANCLIENTTable, and the cast throws for a row held by another table type.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return Me.Get(DirectCast(_container, LANCLIENTTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, LANCLIENTTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Matched against the parent's PKEY in LANCLIENT_Row; set when that accessor
                ''' creates the row.
                ''' </summary>
                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(DirectCast(_container, LANCLIENTTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, LANCLIENTTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX() As Integer
                    Get
                        Return Me.Get(DirectCast(_container, LANCLIENTTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(DirectCast(_container, LANCLIENTTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE() As String
                    Get
                        Return Me.Get(DirectCast(_container, LANCLIENTTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, LANCLIENTTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(DirectCast(_container, LANCLIENTTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, LANCLIENTTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(DirectCast(_container, LANCLIENTTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, LANCLIENTTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(DirectCast(_container, LANCLIENTTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, LANCLIENTTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The column compared and written by the LANCLIENT setter on USERPATHRow, which
                ''' also mirrors the value into VALUE.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(DirectCast(_container, LANCLIENTTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, LANCLIENTTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class
        End Class

        ''' <summary>
        ''' Child table for LANDOCUMENT values, with the same eight columns as LANCLIENTTable. The
        ''' view wraps five of them, and USERPATHRow reaches it through LANDOCUMENT_Row.
        ''' </summary>
        Public Class LANDOCUMENTTable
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
            ''' Used by Clone only; no parent table is passed to the base class.
            ''' </summary>
            Protected Sub New()
                MyBase.New("LANDOCUMENT")
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Built by USERPATHTable.CreateChildTables before the relation USERPATH_LANDOCUMENT is
            ''' created.
            ''' </summary>
            Public Sub New(ByVal parentTable As USERPATHTable)
                MyBase.New("LANDOCUMENT", parentTable)
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Hands an empty table without a parent to InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New LANDOCUMENTTable())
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
            ''' New rows use their RowIdentifier as key until LANDOCUMENT_Row assigns a GUID string.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New LANDOCUMENTTable.LANDOCUMENTRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(LANDOCUMENTTable.LANDOCUMENTRow)
                End Get
            End Property

            ''' <summary>
            ''' PRIVATE, like the other child tables in this document.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.PRIVATE
                End Get
            End Property

            Public Class LANDOCUMENTRow
                Inherits ObroFen.Data.ModelRow

                ''' <var>
                ''' Table='LANDOCUMENT', Column='PKEY'
                ''' DataType='System.String', LabeledEnumeration='Nothing', Caption=''
                ''' DefaultValue='', IsPartOfPrimaryKey='True', IsPartOfAlternateIndex='False'
                ''' Offset=0, Length=0(0) 
                ''' </var>


                Public Sub New(ByVal table As LANDOCUMENTTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Each property of this row reaches its column by casting _container to
                ''' LANDOCUMENTTable, and the cast throws for any other container type.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return Me.Get(DirectCast(_container, LANDOCUMENTTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, LANDOCUMENTTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(DirectCast(_container, LANDOCUMENTTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, LANDOCUMENTTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX() As Integer
                    Get
                        Return Me.Get(DirectCast(_container, LANDOCUMENTTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(DirectCast(_container, LANDOCUMENTTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE() As String
                    Get
                        Return Me.Get(DirectCast(_container, LANDOCUMENTTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, LANDOCUMENTTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(DirectCast(_container, LANDOCUMENTTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, LANDOCUMENTTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(DirectCast(_container, LANDOCUMENTTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, LANDOCUMENTTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(DirectCast(_container, LANDOCUMENTTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, LANDOCUMENTTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The column compared and written by the LANDOCUMENT setter on USERPATHRow.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(DirectCast(_container, LANDOCUMENTTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, LANDOCUMENTTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class
        End Class

        ''' <summary>
        ''' Child table for STORAGEID values. It has the same columns as the LAN tables plus VALUE1,
        ''' which the STORAGEID setter on USERPATHRow clears on each change and the view exposes as
        ''' STORAGEID_VALUE1.
        ''' </summary>
        Public Class STORAGEIDTable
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
            ''' VALUE1 exists only in this table among the child tables in this document.
            ''' </summary>
            Public ReadOnly VALUE1Column As ModelColumn(Of String)

            ''' <summary>
            ''' Used by Clone only. It builds all nine columns, including VALUE1, without a parent.
            ''' </summary>
            Protected Sub New()
                MyBase.New("STORAGEID")
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                ' Assigned before AddColumns, which registers VALUE1 last, as the ninth column.
                VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Built by USERPATHTable.CreateChildTables, and found by the view under the name
            ''' "STORAGEID".
            ''' </summary>
            Public Sub New(ByVal parentTable As USERPATHTable)
                MyBase.New("STORAGEID", parentTable)
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Hands an empty table without a parent to InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New STORAGEIDTable())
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
                Columns.Add(VALUE1Column)
            End Sub


            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' New rows use their RowIdentifier as key until STORAGEID_Row assigns a GUID
                ' string.
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New STORAGEIDTable.STORAGEIDRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(STORAGEIDTable.STORAGEIDRow)
                End Get
            End Property

            ''' <summary>
            ''' PRIVATE, like the other child tables in this document.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.PRIVATE
                End Get
            End Property

            Public Class STORAGEIDRow
                Inherits ObroFen.Data.ModelRow

                ''' <var>
                ''' Table='STORAGEID', Column='PKEY'
                ''' DataType='System.String', LabeledEnumeration='Nothing', Caption=''
                ''' DefaultValue='', IsPartOfPrimaryKey='True', IsPartOfAlternateIndex='False'
                ''' Offset=0, Length=0(0) 
                ''' </var>


                Public Sub New(ByVal table As STORAGEIDTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Each property of this row reaches its column by casting _container to
                ''' STORAGEIDTable.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return Me.Get(DirectCast(_container, STORAGEIDTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, STORAGEIDTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(DirectCast(_container, STORAGEIDTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, STORAGEIDTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX() As Integer
                    Get
                        Return Me.Get(DirectCast(_container, STORAGEIDTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(DirectCast(_container, STORAGEIDTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE() As String
                    Get
                        Return Me.Get(DirectCast(_container, STORAGEIDTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, STORAGEIDTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(DirectCast(_container, STORAGEIDTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, STORAGEIDTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(DirectCast(_container, STORAGEIDTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, STORAGEIDTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(DirectCast(_container, STORAGEIDTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, STORAGEIDTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The column compared by the STORAGEID setter on USERPATHRow; a change there
                ''' rewrites VALUE and clears VALUE1.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(DirectCast(_container, STORAGEIDTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, STORAGEIDTable).VALUEDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Reset to Nothing whenever STORAGEID on USERPATHRow changes the value; otherwise
                ''' only direct writes such as this one change it.
                ''' </summary>
                Public Property VALUE1() As String
                    Get
                        Return Me.Get(DirectCast(_container, STORAGEIDTable).VALUE1Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, STORAGEIDTable).VALUE1Column, value)
                    End Set
                End Property
            End Class
        End Class
#End Region


#Region "VIEW-Specific Columns"
        ''' <summary>
        ''' Provides access to a Row of a View. View-Rows are
        ''' just encapsulating access to general underlying Table-Rows
        ''' </summary>
        ''' <remarks></remarks>
        Partial Public Class USERPATHRowView
            Inherits ModelRowView

            ''' <summary>
            ''' The display name drops the USERPATH_ prefix. Each property of the row view goes
            ''' through the view column set up by CreateColumns, reached by casting _container to
            ''' USERPATHView, so CreateColumns must have run and the row must belong to a
            ''' USERPATHView.
            ''' </summary>
            <DisplayName("PKEY")>
            Public Property USERPATH_PKEY() As String
                Get
                    Return Me.Get(DirectCast(_container, USERPATHView).USERPATH_PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, USERPATHView).USERPATH_PKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Integer property backed by the only Integer view column; an unset parent row reads
            ''' the table default 0.
            ''' </summary>
            <DisplayName("PO5DOCDIRECT")>
            Public Property USERPATH_PO5DOCDIRECT() As Integer
                Get
                    Return Me.Get(DirectCast(_container, USERPATHView).USERPATH_PO5DOCDIRECTColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(DirectCast(_container, USERPATHView).USERPATH_PO5DOCDIRECTColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Display name is the bare column name USERID.
            ''' </summary>
            <DisplayName("USERID")>
            Public Property USERPATH_USERID() As String
                Get
                    Return Me.Get(DirectCast(_container, USERPATHView).USERPATH_USERIDColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, USERPATHView).USERPATH_USERIDColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Display name is the bare column name WORKSTATION.
            ''' </summary>
            <DisplayName("WORKSTATION")>
            Public Property USERPATH_WORKSTATION() As String
                Get
                    Return Me.Get(DirectCast(_container, USERPATHView).USERPATH_WORKSTATIONColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, USERPATHView).USERPATH_WORKSTATIONColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Labelled LANCLIENT_DESC to match the LANCLIENT_DESC property of USERPATHRow, which
            ''' also reads VALUE. This setter goes through the VALUE view column alone, whereas the
            ''' LANCLIENT setter on USERPATHRow writes VALUEDB and VALUE together.
            ''' </summary>
            <DisplayName("LANCLIENT_DESC")>
            Public Property LANCLIENT_VALUE() As String
                Get
                    Return Me.Get(DirectCast(_container, USERPATHView).LANCLIENT_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, USERPATHView).LANCLIENT_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Labelled LANCLIENT because it holds the same VALUEDB column that the LANCLIENT
            ''' property of USERPATHRow reads. A write here does not copy the value into VALUE.
            ''' </summary>
            <DisplayName("LANCLIENT")>
            Public Property LANCLIENT_VALUEDB() As String
                Get
                    Return Me.Get(DirectCast(_container, USERPATHView).LANCLIENT_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, USERPATHView).LANCLIENT_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' This and the next two LANCLIENT properties keep their prefixed names as display
            ''' labels, since USERPATHRow has no named accessor for them.
            ''' </summary>
            <DisplayName("LANCLIENT_VALUEFIC")>
            Public Property LANCLIENT_VALUEFIC() As String
                Get
                    Return Me.Get(DirectCast(_container, USERPATHView).LANCLIENT_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, USERPATHView).LANCLIENT_VALUEFICColumn, value)
                End Set
            End Property

            <DisplayName("LANCLIENT_VALUEINFOCONDPARAM")>
            Public Property LANCLIENT_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(DirectCast(_container, USERPATHView).LANCLIENT_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, USERPATHView).LANCLIENT_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            <DisplayName("LANCLIENT_VALUEQMODE")>
            Public Property LANCLIENT_VALUEQMODE() As String
                Get
                    Return Me.Get(DirectCast(_container, USERPATHView).LANCLIENT_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, USERPATHView).LANCLIENT_VALUEQMODEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Labelled LANDOCUMENT_DESC to match LANDOCUMENT_DESC on USERPATHRow; writing here
            ''' changes only the VALUE view column.
            ''' </summary>
            <DisplayName("LANDOCUMENT_DESC")>
            Public Property LANDOCUMENT_VALUE() As String
                Get
                    Return Me.Get(DirectCast(_container, USERPATHView).LANDOCUMENT_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, USERPATHView).LANDOCUMENT_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Labelled LANDOCUMENT, the same VALUEDB column that the LANDOCUMENT property of
            ''' USERPATHRow reads and writes.
            ''' </summary>
            <DisplayName("LANDOCUMENT")>
            Public Property LANDOCUMENT_VALUEDB() As String
                Get
                    Return Me.Get(DirectCast(_container, USERPATHView).LANDOCUMENT_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, USERPATHView).LANDOCUMENT_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' This and the next two LANDOCUMENT properties keep their prefixed names as display
            ''' labels.
            ''' </summary>
            <DisplayName("LANDOCUMENT_VALUEFIC")>
            Public Property LANDOCUMENT_VALUEFIC() As String
                Get
                    Return Me.Get(DirectCast(_container, USERPATHView).LANDOCUMENT_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, USERPATHView).LANDOCUMENT_VALUEFICColumn, value)
                End Set
            End Property

            <DisplayName("LANDOCUMENT_VALUEINFOCONDPARAM")>
            Public Property LANDOCUMENT_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(DirectCast(_container, USERPATHView).LANDOCUMENT_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, USERPATHView).LANDOCUMENT_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            <DisplayName("LANDOCUMENT_VALUEQMODE")>
            Public Property LANDOCUMENT_VALUEQMODE() As String
                Get
                    Return Me.Get(DirectCast(_container, USERPATHView).LANDOCUMENT_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, USERPATHView).LANDOCUMENT_VALUEQMODEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Labelled STORAGEID_DESC to match STORAGEID_DESC on USERPATHRow, which reads the same
            ''' VALUE column.
            ''' </summary>
            <DisplayName("STORAGEID_DESC")>
            Public Property STORAGEID_VALUE() As String
                Get
                    Return Me.Get(DirectCast(_container, USERPATHView).STORAGEID_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, USERPATHView).STORAGEID_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUE1 keeps its prefixed name. A value written here is reset to Nothing by the next
            ''' change made through the STORAGEID property of USERPATHRow.
            ''' </summary>
            <DisplayName("STORAGEID_VALUE1")>
            Public Property STORAGEID_VALUE1() As String
                Get
                    Return Me.Get(DirectCast(_container, USERPATHView).STORAGEID_VALUE1Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, USERPATHView).STORAGEID_VALUE1Column, value)
                End Set
            End Property

            ''' <summary>
            ''' Labelled STORAGEID. A write here goes through the VALUEDB view column alone, so
            ''' VALUE1 is left alone, unlike the STORAGEID setter on USERPATHRow.
            ''' </summary>
            <DisplayName("STORAGEID")>
            Public Property STORAGEID_VALUEDB() As String
                Get
                    Return Me.Get(DirectCast(_container, USERPATHView).STORAGEID_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, USERPATHView).STORAGEID_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' This and the next two STORAGEID properties keep their prefixed names as display
            ''' labels.
            ''' </summary>
            <DisplayName("STORAGEID_VALUEFIC")>
            Public Property STORAGEID_VALUEFIC() As String
                Get
                    Return Me.Get(DirectCast(_container, USERPATHView).STORAGEID_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, USERPATHView).STORAGEID_VALUEFICColumn, value)
                End Set
            End Property

            <DisplayName("STORAGEID_VALUEINFOCONDPARAM")>
            Public Property STORAGEID_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(DirectCast(_container, USERPATHView).STORAGEID_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, USERPATHView).STORAGEID_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Backed by the last of the twenty view columns that CreateColumns adds.
            ''' </summary>
            <DisplayName("STORAGEID_VALUEQMODE")>
            Public Property STORAGEID_VALUEQMODE() As String
                Get
                    Return Me.Get(DirectCast(_container, USERPATHView).STORAGEID_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, USERPATHView).STORAGEID_VALUEQMODEColumn, value)
                End Set
            End Property
        End Class

#End Region
    End Class
End Namespace
