' Defines a model view named "RENNETO_BV_AUFT" that shows twenty string columns, five from each of
' four tables. The tables are taken from the inherited _tables collection under the keys
' AUFTBETRAGBER, AUFTKENNZBER, AUFTPERSONBER and AUFTUSTBER. The constructors only pass the view
' name and either a BV_AUFTTable or a parent row with a relation to the base class. CreateColumns
' then fills the protected fields and the Columns collection, and the read-only properties hand
' out those same fields. NewRow wraps each inner BV_AUFTRow in a BV_AUFTRowView, and RowType
' reports that type.
Imports ObroFen.Data
Imports ObroFen.Data.Generic

Namespace BaseTypes.P6.RENNETO

    Partial Public Class BV_AUFTView
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' The twenty column fields form four groups of five, one group per source table, and share
        ''' the same suffixes VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB. Each
        ''' field is assigned exactly once, in CreateColumns, and stays Nothing until that method
        ''' has run. Because the fields are Protected, other parts of this partial class and any
        ''' subclass can reach them directly.
        ''' </summary>
        Protected _AUFTBETRAGBER_VALUEColumn As ModelColumn(Of String, String)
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
        Protected _AUFTUSTBER_VALUEDBColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' Builds the view straight over a BV_AUFTTable. Every constructor passes the literal
        ''' "RENNETO_BV_AUFT" as the view name, so all five overloads produce views with the same
        ''' name.
        ''' </summary>
        Public Sub New(ByVal mt As BV_AUFTView.BV_AUFTTable)
            MyBase.New("RENNETO_BV_AUFT", mt)
        End Sub

        ''' <summary>
        ''' Restricts the view to the BV_AUFT rows under one parent row, through the given relation.
        ''' The four parent overloads take RENNETO or BV_AUFT, each as row view or raw row. They match
        ''' the branches of BV_AUFTTable.CreateView one to one.
        ''' </summary>
        Public Sub New(ByVal parentRow As RENNETOView.RENNETORowView, ByVal relation As ModelRelation)
            MyBase.New("RENNETO_BV_AUFT", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As RENNETOView.RENNETOTable.RENNETORow, ByVal relation As ModelRelation)
            MyBase.New("RENNETO_BV_AUFT", parentRow, relation)
        End Sub

        ''' <summary>
        ''' With a BV_AUFT row view or row as parent, the relation passed in links BV_AUFT rows to
        ''' other BV_AUFT rows. The view therefore filters its own table by a row of that same
        ''' table.
        ''' </summary>
        Public Sub New(ByVal parentRow As BV_AUFTView.BV_AUFTRowView, ByVal relation As ModelRelation)
            MyBase.New("RENNETO_BV_AUFT", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As BV_AUFTView.BV_AUFTTable.BV_AUFTRow, ByVal relation As ModelRelation)
            MyBase.New("RENNETO_BV_AUFT", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Resolves the four source tables first, then creates the columns in a fixed order. Each
        ''' field is assigned and added to Columns in a pair, so the property and the collection
        ''' refer to the same ModelColumn object. The add order sets their relative positions in
        ''' Columns. For example, AUFTKENNZBER_VALUE is the sixth column added, after the five
        ''' AUFTBETRAGBER columns, and AUFTUSTBER_VALUEDB is the twentieth and last.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' All four DirectCast lookups run before any column is created. If an entry in _tables
            ' has another type, the InvalidCastException is thrown while Columns is still
            ' untouched, not after it has been partly filled.
            Dim betragTable As BV_AUFTView.AUFTBETRAGBERTable = DirectCast(_tables.Value("AUFTBETRAGBER"), BV_AUFTView.AUFTBETRAGBERTable)
            Dim kennzTable As BV_AUFTView.AUFTKENNZBERTable = DirectCast(_tables.Value("AUFTKENNZBER"), BV_AUFTView.AUFTKENNZBERTable)
            Dim personTable As BV_AUFTView.AUFTPERSONBERTable = DirectCast(_tables.Value("AUFTPERSONBER"), BV_AUFTView.AUFTPERSONBERTable)
            Dim ustTable As BV_AUFTView.AUFTUSTBERTable = DirectCast(_tables.Value("AUFTUSTBER"), BV_AUFTView.AUFTUSTBERTable)
            ' Each view column name is the table key, an underscore and the source column's
            ' suffix. For example, "AUFTBETRAGBER" & "_" & "VALUE" gives "AUFTBETRAGBER_VALUE"
            ' over betragTable.VALUEColumn. The two trailing Nothing arguments are the same for
            ' all twenty columns.
            _AUFTBETRAGBER_VALUEColumn = New ModelColumn(Of String, String)("AUFTBETRAGBER_VALUE", betragTable.VALUEColumn, Nothing, Nothing)
            Columns.Add(_AUFTBETRAGBER_VALUEColumn)
            _AUFTBETRAGBER_VALUEFICColumn = New ModelColumn(Of String, String)("AUFTBETRAGBER_VALUEFIC", betragTable.VALUEFICColumn, Nothing, Nothing)
            Columns.Add(_AUFTBETRAGBER_VALUEFICColumn)
            _AUFTBETRAGBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("AUFTBETRAGBER_VALUEQMODE", betragTable.VALUEQMODEColumn, Nothing, Nothing)
            Columns.Add(_AUFTBETRAGBER_VALUEQMODEColumn)
            _AUFTBETRAGBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("AUFTBETRAGBER_VALUEINFOCONDPARAM", betragTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_AUFTBETRAGBER_VALUEINFOCONDPARAMColumn)
            _AUFTBETRAGBER_VALUEDBColumn = New ModelColumn(Of String, String)("AUFTBETRAGBER_VALUEDB", betragTable.VALUEDBColumn, Nothing, Nothing)
            Columns.Add(_AUFTBETRAGBER_VALUEDBColumn)
            ' Second block of five: the same suffixes, taken from the AUFTKENNZBER table.
            _AUFTKENNZBER_VALUEColumn = New ModelColumn(Of String, String)("AUFTKENNZBER_VALUE", kennzTable.VALUEColumn, Nothing, Nothing)
            Columns.Add(_AUFTKENNZBER_VALUEColumn)
            _AUFTKENNZBER_VALUEFICColumn = New ModelColumn(Of String, String)("AUFTKENNZBER_VALUEFIC", kennzTable.VALUEFICColumn, Nothing, Nothing)
            Columns.Add(_AUFTKENNZBER_VALUEFICColumn)
            _AUFTKENNZBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("AUFTKENNZBER_VALUEQMODE", kennzTable.VALUEQMODEColumn, Nothing, Nothing)
            Columns.Add(_AUFTKENNZBER_VALUEQMODEColumn)
            _AUFTKENNZBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("AUFTKENNZBER_VALUEINFOCONDPARAM", kennzTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_AUFTKENNZBER_VALUEINFOCONDPARAMColumn)
            _AUFTKENNZBER_VALUEDBColumn = New ModelColumn(Of String, String)("AUFTKENNZBER_VALUEDB", kennzTable.VALUEDBColumn, Nothing, Nothing)
            Columns.Add(_AUFTKENNZBER_VALUEDBColumn)
            ' Third block of five, taken from the AUFTPERSONBER table.
            _AUFTPERSONBER_VALUEColumn = New ModelColumn(Of String, String)("AUFTPERSONBER_VALUE", personTable.VALUEColumn, Nothing, Nothing)
            Columns.Add(_AUFTPERSONBER_VALUEColumn)
            _AUFTPERSONBER_VALUEFICColumn = New ModelColumn(Of String, String)("AUFTPERSONBER_VALUEFIC", personTable.VALUEFICColumn, Nothing, Nothing)
            Columns.Add(_AUFTPERSONBER_VALUEFICColumn)
            _AUFTPERSONBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("AUFTPERSONBER_VALUEQMODE", personTable.VALUEQMODEColumn, Nothing, Nothing)
            Columns.Add(_AUFTPERSONBER_VALUEQMODEColumn)
            _AUFTPERSONBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("AUFTPERSONBER_VALUEINFOCONDPARAM", personTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_AUFTPERSONBER_VALUEINFOCONDPARAMColumn)
            _AUFTPERSONBER_VALUEDBColumn = New ModelColumn(Of String, String)("AUFTPERSONBER_VALUEDB", personTable.VALUEDBColumn, Nothing, Nothing)
            Columns.Add(_AUFTPERSONBER_VALUEDBColumn)
            ' Fourth and last block of five, taken from the AUFTUSTBER table. Adding a suffix here
            ' means adding a field, a pair of lines and a property, as for the other three tables.
            _AUFTUSTBER_VALUEColumn = New ModelColumn(Of String, String)("AUFTUSTBER_VALUE", ustTable.VALUEColumn, Nothing, Nothing)
            Columns.Add(_AUFTUSTBER_VALUEColumn)
            _AUFTUSTBER_VALUEFICColumn = New ModelColumn(Of String, String)("AUFTUSTBER_VALUEFIC", ustTable.VALUEFICColumn, Nothing, Nothing)
            Columns.Add(_AUFTUSTBER_VALUEFICColumn)
            _AUFTUSTBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("AUFTUSTBER_VALUEQMODE", ustTable.VALUEQMODEColumn, Nothing, Nothing)
            Columns.Add(_AUFTUSTBER_VALUEQMODEColumn)
            _AUFTUSTBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("AUFTUSTBER_VALUEINFOCONDPARAM", ustTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_AUFTUSTBER_VALUEINFOCONDPARAMColumn)
            _AUFTUSTBER_VALUEDBColumn = New ModelColumn(Of String, String)("AUFTUSTBER_VALUEDB", ustTable.VALUEDBColumn, Nothing, Nothing)
            Columns.Add(_AUFTUSTBER_VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' Each property returns the field filled by CreateColumns, so it yields Nothing if read
        ''' before that method has run. There is no setter, so callers cannot replace a column and
        ''' leave it out of step with the object held in Columns.
        ''' </summary>
        Public ReadOnly Property AUFTBETRAGBER_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _AUFTBETRAGBER_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property AUFTBETRAGBER_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _AUFTBETRAGBER_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property AUFTBETRAGBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _AUFTBETRAGBER_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property AUFTBETRAGBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _AUFTBETRAGBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property AUFTBETRAGBER_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _AUFTBETRAGBER_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' The AUFTKENNZBER properties follow the same pattern, reading fields set in the second
        ''' block of CreateColumns.
        ''' </summary>
        Public ReadOnly Property AUFTKENNZBER_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _AUFTKENNZBER_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property AUFTKENNZBER_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _AUFTKENNZBER_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property AUFTKENNZBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _AUFTKENNZBER_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property AUFTKENNZBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _AUFTKENNZBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property AUFTKENNZBER_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _AUFTKENNZBER_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' The AUFTPERSONBER properties read fields set in the third block of CreateColumns.
        ''' </summary>
        Public ReadOnly Property AUFTPERSONBER_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _AUFTPERSONBER_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property AUFTPERSONBER_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _AUFTPERSONBER_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property AUFTPERSONBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _AUFTPERSONBER_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property AUFTPERSONBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _AUFTPERSONBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property AUFTPERSONBER_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _AUFTPERSONBER_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' The AUFTUSTBER properties read fields set in the fourth block, the last columns added to
        ''' Columns.
        ''' </summary>
        Public ReadOnly Property AUFTUSTBER_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _AUFTUSTBER_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property AUFTUSTBER_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _AUFTUSTBER_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property AUFTUSTBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _AUFTUSTBER_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property AUFTUSTBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _AUFTUSTBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property AUFTUSTBER_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _AUFTUSTBER_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' Wraps a base row in the typed row view and passes Me so the row view is tied to this
        ''' view. DirectCast throws InvalidCastException if innerRow is not a BV_AUFTRow, so this
        ''' view accepts only rows of that table type.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New BV_AUFTView.BV_AUFTRowView(Me, DirectCast(innerRow, BV_AUFTView.BV_AUFTTable.BV_AUFTRow))
        End Function

        ''' <summary>
        ''' Must name the same type that NewRow builds; if NewRow is changed to create another row
        ''' view class, change this property with it.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(BV_AUFTView.BV_AUFTRowView)
            End Get
        End Property

    End Class

End Namespace
