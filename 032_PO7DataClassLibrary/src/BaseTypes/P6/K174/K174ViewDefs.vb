' Completes K174View as a ModelView over K174Table. It exposes twelve view columns, each wrapping
' a table column: seven from the main K174 table and five value columns from the EWSTAFFEL detail
' table. CreateColumns builds them after looking up both tables by name, and NewRow wraps each
' table row in a K174RowView. A view can be built from a document, from an existing K174Table, or
' from a parent row plus a relation.
Imports PatConstants
Imports ObroFen
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.K174

    Partial Public Class K174View
        Inherits ModelView

#Region "Columns"

        ''' <summary>
        ''' Backing fields for the view columns, filled in by CreateColumns. The properties below
        ''' return them and are Nothing until that override has run.
        ''' </summary>
        Protected _K174_AFAKTORColumn As Data.Generic.ModelColumn(Of Integer, Integer)
        Protected _K174_BEZEICHNUNGColumn As Data.Generic.ModelColumn(Of String, String)
        Protected _K174_DEFAULTAMOUNTColumn As Data.Generic.ModelColumn(Of Decimal, Decimal)
        Protected _K174_NFAKTORColumn As Data.Generic.ModelColumn(Of Integer, Integer)
        Protected _K174_PKEYColumn As Data.Generic.ModelColumn(Of String, String)
        Protected _K174_PROZEWANTEILColumn As Data.Generic.ModelColumn(Of Decimal, Decimal)
        Protected _K174_USAGEColumn As Data.Generic.ModelColumn(Of Integer, Integer)
        Protected _EWSTAFFEL_VALUEColumn As Data.Generic.ModelColumn(Of String, String)
        Protected _EWSTAFFEL_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String)
        Protected _EWSTAFFEL_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String)
        Protected _EWSTAFFEL_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
        Protected _EWSTAFFEL_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String)

        Public ReadOnly Property K174_AFAKTORColumn() As Data.Generic.ModelColumn(Of Integer, Integer)
            Get
                Return (_K174_AFAKTORColumn)
            End Get
        End Property

        Public ReadOnly Property K174_BEZEICHNUNGColumn() As Data.Generic.ModelColumn(Of String, String)
            Get
                Return (_K174_BEZEICHNUNGColumn)
            End Get
        End Property

        Public ReadOnly Property K174_DEFAULTAMOUNTColumn() As Data.Generic.ModelColumn(Of Decimal, Decimal)
            Get
                Return (_K174_DEFAULTAMOUNTColumn)
            End Get
        End Property

        Public ReadOnly Property K174_NFAKTORColumn() As Data.Generic.ModelColumn(Of Integer, Integer)
            Get
                Return (_K174_NFAKTORColumn)
            End Get
        End Property

        Public ReadOnly Property K174_PKEYColumn() As Data.Generic.ModelColumn(Of String, String)
            Get
                Return (_K174_PKEYColumn)
            End Get
        End Property

        Public ReadOnly Property K174_PROZEWANTEILColumn() As Data.Generic.ModelColumn(Of Decimal, Decimal)
            Get
                Return (_K174_PROZEWANTEILColumn)
            End Get
        End Property

        Public ReadOnly Property K174_USAGEColumn() As Data.Generic.ModelColumn(Of Integer, Integer)
            Get
                Return (_K174_USAGEColumn)
            End Get
        End Property

        Public ReadOnly Property EWSTAFFEL_VALUEColumn() As Data.Generic.ModelColumn(Of String, String)
            Get
                Return (_EWSTAFFEL_VALUEColumn)
            End Get
        End Property

        Public ReadOnly Property EWSTAFFEL_VALUEDBColumn() As Data.Generic.ModelColumn(Of String, String)
            Get
                Return (_EWSTAFFEL_VALUEDBColumn)
            End Get
        End Property

        Public ReadOnly Property EWSTAFFEL_VALUEFICColumn() As Data.Generic.ModelColumn(Of String, String)
            Get
                Return (_EWSTAFFEL_VALUEFICColumn)
            End Get
        End Property

        Public ReadOnly Property EWSTAFFEL_VALUEINFOCONDPARAMColumn() As Data.Generic.ModelColumn(Of String, String)
            Get
                Return (_EWSTAFFEL_VALUEINFOCONDPARAMColumn)
            End Get
        End Property

        Public ReadOnly Property EWSTAFFEL_VALUEQMODEColumn() As Data.Generic.ModelColumn(Of String, String)
            Get
                Return (_EWSTAFFEL_VALUEQMODEColumn)
            End Get
        End Property

#End Region ' Columns

#Region "Initialisation"

        ''' <summary>
        ''' Creates a fresh K174Table for the document, whose constructor also builds the three
        ''' detail tables and relations, and then wraps it.
        ''' </summary>
        Public Sub New(ByVal document As K174Document)
            Me.New(New K174Table(document))
        End Sub

        ''' <summary>
        ''' Wraps an existing table; K174Table.CreateView uses this overload.
        ''' </summary>
        Public Sub New(ByVal mt As K174Table)
            MyBase.New("K174", mt)
        End Sub

        ''' <summary>
        ''' Used for nested views. One overload takes a parent K174RowView, the one below takes a
        ''' K174Row, and each takes the relation to follow; both pass the fixed name "K174".
        ''' </summary>
        Public Sub New(ByVal parentRow As K174RowView, ByVal relation As Data.ModelRelation)
            MyBase.New("K174", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As K174Table.K174Row, ByVal relation As Data.ModelRelation)
            MyBase.New("K174", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Builds the twelve view columns. Each view column name joins the table name and the
        ''' column name with an underscore, so AFAKTOR of K174 becomes K174_AFAKTOR.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' _tables is keyed by table name, so "K174" and "EWSTAFFEL" must match the names the
            ' table classes pass to their base constructors. Each CType fails if the entry is of
            ' another type.
            Dim mainTable As K174Table = CType(_tables.Value("K174"), K174Table)
            Dim ewTable As EWSTAFFELTable = CType(_tables.Value("EWSTAFFEL"), EWSTAFFELTable)

            ' The second argument is the table column that this view column wraps. The last
            ' argument is 0 (0D for Decimal) for numeric columns and Nothing for string columns,
            ' matching the table definitions.
            _K174_AFAKTORColumn = New Data.Generic.ModelColumn(Of Integer, Integer)("K174_AFAKTOR", mainTable.AFAKTORColumn, Nothing, 0)
            Me.Columns.Add(_K174_AFAKTORColumn)
            _K174_BEZEICHNUNGColumn = New Data.Generic.ModelColumn(Of String, String)("K174_BEZEICHNUNG", mainTable.BEZEICHNUNGColumn, Nothing, Nothing)
            Me.Columns.Add(_K174_BEZEICHNUNGColumn)
            _K174_DEFAULTAMOUNTColumn = New Data.Generic.ModelColumn(Of Decimal, Decimal)("K174_DEFAULTAMOUNT", mainTable.DEFAULTAMOUNTColumn, Nothing, 0D)
            Me.Columns.Add(_K174_DEFAULTAMOUNTColumn)
            _K174_NFAKTORColumn = New Data.Generic.ModelColumn(Of Integer, Integer)("K174_NFAKTOR", mainTable.NFAKTORColumn, Nothing, 0)
            Me.Columns.Add(_K174_NFAKTORColumn)
            _K174_PKEYColumn = New Data.Generic.ModelColumn(Of String, String)("K174_PKEY", mainTable.PKEYColumn, Nothing, Nothing)
            Me.Columns.Add(_K174_PKEYColumn)
            _K174_PROZEWANTEILColumn = New Data.Generic.ModelColumn(Of Decimal, Decimal)("K174_PROZEWANTEIL", mainTable.PROZEWANTEILColumn, Nothing, 0D)
            Me.Columns.Add(_K174_PROZEWANTEILColumn)
            _K174_USAGEColumn = New Data.Generic.ModelColumn(Of Integer, Integer)("K174_USAGE", mainTable.USAGEColumn, Nothing, 0)
            Me.Columns.Add(_K174_USAGEColumn)
            ' Only EWSTAFFEL's five value columns are mapped. Its PKEY, REFPKEY and IDX columns,
            ' and both user-data tables, stay out of the view.
            _EWSTAFFEL_VALUEColumn = New Data.Generic.ModelColumn(Of String, String)("EWSTAFFEL_VALUE", ewTable.VALUEColumn, Nothing, Nothing)
            Me.Columns.Add(_EWSTAFFEL_VALUEColumn)
            _EWSTAFFEL_VALUEDBColumn = New Data.Generic.ModelColumn(Of String, String)("EWSTAFFEL_VALUEDB", ewTable.VALUEDBColumn, Nothing, Nothing)
            Me.Columns.Add(_EWSTAFFEL_VALUEDBColumn)
            _EWSTAFFEL_VALUEFICColumn = New Data.Generic.ModelColumn(Of String, String)("EWSTAFFEL_VALUEFIC", ewTable.VALUEFICColumn, Nothing, Nothing)
            Me.Columns.Add(_EWSTAFFEL_VALUEFICColumn)
            _EWSTAFFEL_VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String, String)("EWSTAFFEL_VALUEINFOCONDPARAM", ewTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Me.Columns.Add(_EWSTAFFEL_VALUEINFOCONDPARAMColumn)
            _EWSTAFFEL_VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String, String)("EWSTAFFEL_VALUEQMODE", ewTable.VALUEQMODEColumn, Nothing, Nothing)
            Me.Columns.Add(_EWSTAFFEL_VALUEQMODEColumn)
        End Sub

#End Region ' Initialisation

#Region "Add-on-Code"

        ''' <summary>
        ''' Wraps each inner row in a K174RowView. The CType throws InvalidCastException if the
        ''' inner row is not a K174Row.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As Data.ModelRowBase) As Data.ModelRowBase
            Return (New K174RowView(Me, CType(innerRow, K174Table.K174Row)))
        End Function

        ''' <summary>
        ''' Must agree with the type that NewRow creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return (GetType(K174RowView))
            End Get
        End Property

#End Region ' Add-on-Code

    End Class

End Namespace
