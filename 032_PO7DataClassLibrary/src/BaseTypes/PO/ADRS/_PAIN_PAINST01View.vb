' Description : ModelView Class BaseType _PAIN_PAINST01(PO)

Option Strict On
Option Explicit On

Imports System
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Common
Imports ObroFen.Common.CommonFunctions

Namespace BaseTypes.PO.ADRS

    Partial Public Class _PAIN_PAINST01View
        Inherits ObroFen.Data.Specialized.ModelView


        ' Alle relevanten Spalten hinzufuegen
        Protected __PAIN_PAINST01_TARGETTABLENAMEColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' These fields stay Nothing until CreateColumns runs. The read-only properties below
        ''' return them, and the row view's accessors go through those properties.
        ''' </summary>
        Protected __PAIN_PAINST01_TARGETCOLUMNNAMEColumn As ModelColumn(Of String, String)
        Protected __PAIN_PAINST01_INSTRUCTIONColumn As ModelColumn(Of String, String)
        Protected __PAIN_PAINST01_TARGETROWIDXColumn As ModelColumn(Of Integer, Integer)
        Protected __PAIN_PAINST01_FEGRUIDColumn As ModelColumn(Of String, String)
        Protected __PAIN_PAINST01_FIELDIDColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' These five view columns wrap fields of the _PAIN_LINEFEED child table. The view thus
        ''' shows the child's fields next to the parent's own fields on each row.
        ''' </summary>
        Protected __PAIN_LINEFEED_VALUEColumn As ModelColumn(Of String, String)
        Protected __PAIN_LINEFEED_VALUEFICColumn As ModelColumn(Of String, String)
        Protected __PAIN_LINEFEED_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected __PAIN_LINEFEED_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected __PAIN_LINEFEED_VALUEDBColumn As ModelColumn(Of String, String)

        '''''''''''''''''''''''''''''''''''''''''''''''
        ' Konstruktoren
        ''''''''''''''''''''''''''''''''''''''''''''''

        '''' <summary>
        '''' Initializes a new instance of View
        '''' </summary>
        Public Sub New(ByVal mt As _PAIN_PAINST01Table)

            ' Uses the view name "PAIN_PAINST01", which lacks the leading underscore of the table
            ' name. The table's CreateView calls this overload when it receives no parent row.
            MyBase.New("PAIN_PAINST01", mt)

        End Sub

        '''' <summary>
        '''' Initializes a new instance of View for a parent row
        '''' </summary>
        Public Sub New(ByVal parentRow As _PAIN_PAINView._PAIN_PAINRowView, ByVal relation As ModelRelation)

            ' The table's CreateView picks one of these four parent-row overloads by the runtime
            ' type of the row it receives. Each overload passes that row and the relation to the
            ' base.
            MyBase.New("PAIN_PAINST01", parentRow, relation)

        End Sub

        '''' <summary>
        '''' Initializes a new instance of View for a parent row
        '''' </summary>
        Public Sub New(ByVal parentRow As _PAIN_PAINView._PAIN_PAINTable._PAIN_PAINRow, ByVal relation As ModelRelation)

            MyBase.New("PAIN_PAINST01", parentRow, relation)

        End Sub

        '''' <summary>
        '''' Initializes a new instance of View for a parent row
        '''' </summary>
        Public Sub New(ByVal parentRow As _PAIN_PAINST01View._PAIN_PAINST01RowView, ByVal relation As ModelRelation)

            ' This overload accepts a row view of this same view type as the parent.
            MyBase.New("PAIN_PAINST01", parentRow, relation)

        End Sub

        '''' <summary>
        '''' Initializes a new instance of View for a parent row
        '''' </summary>
        Public Sub New(ByVal parentRow As _PAIN_PAINST01View._PAIN_PAINST01Table._PAIN_PAINST01Row, ByVal relation As ModelRelation)

            MyBase.New("PAIN_PAINST01", parentRow, relation)

        End Sub

        ''' <summary>
        ''' Create columns for this table
        ''' </summary>
        Protected Overrides Sub CreateColumns()

            ' The tables are fetched by name, so the keys must match the names the tables pass to
            ' their constructors. DirectCast throws InvalidCastException if an entry has another
            ' type.
            Dim _PAIN_PAINST01 As _PAIN_PAINST01Table = DirectCast(_tables.Value("_PAIN_PAINST01"), _PAIN_PAINST01Table)
            Dim _PAIN_LINEFEED As _PAIN_LINEFEEDTable = DirectCast(_tables.Value("_PAIN_LINEFEED"), _PAIN_LINEFEEDTable)

            ' Alle relevanten Spalten hinzufuegen

            __PAIN_PAINST01_TARGETTABLENAMEColumn = New ModelColumn(Of String, String)("_PAIN_PAINST01_TARGETTABLENAME", _PAIN_PAINST01.TARGETTABLENAMEColumn)
            ' Each view column pairs a view-level name, prefixed with its source table, with the
            ' source table's column object.
            Columns.Add(__PAIN_PAINST01_TARGETTABLENAMEColumn)

            __PAIN_PAINST01_TARGETCOLUMNNAMEColumn = New ModelColumn(Of String, String)("_PAIN_PAINST01_TARGETCOLUMNNAME", _PAIN_PAINST01.TARGETCOLUMNNAMEColumn)
            Columns.Add(__PAIN_PAINST01_TARGETCOLUMNNAMEColumn)

            __PAIN_PAINST01_INSTRUCTIONColumn = New ModelColumn(Of String, String)("_PAIN_PAINST01_INSTRUCTION", _PAIN_PAINST01.INSTRUCTIONColumn)
            Columns.Add(__PAIN_PAINST01_INSTRUCTIONColumn)

            __PAIN_PAINST01_TARGETROWIDXColumn = New ModelColumn(Of Integer, Integer)("_PAIN_PAINST01_TARGETROWIDX", _PAIN_PAINST01.TARGETROWIDXColumn)
            Columns.Add(__PAIN_PAINST01_TARGETROWIDXColumn)

            __PAIN_PAINST01_FEGRUIDColumn = New ModelColumn(Of String, String)("_PAIN_PAINST01_FEGRUID", _PAIN_PAINST01.FEGRUIDColumn)
            Columns.Add(__PAIN_PAINST01_FEGRUIDColumn)

            __PAIN_PAINST01_FIELDIDColumn = New ModelColumn(Of String, String)("_PAIN_PAINST01_FIELDID", _PAIN_PAINST01.FIELDIDColumn)
            Columns.Add(__PAIN_PAINST01_FIELDIDColumn)

            ' From here on, the columns come from the child table and not from _PAIN_PAINST01.
            __PAIN_LINEFEED_VALUEColumn = New ModelColumn(Of String, String)("_PAIN_LINEFEED_VALUE", _PAIN_LINEFEED.VALUEColumn)
            Columns.Add(__PAIN_LINEFEED_VALUEColumn)

            __PAIN_LINEFEED_VALUEFICColumn = New ModelColumn(Of String, String)("_PAIN_LINEFEED_VALUEFIC", _PAIN_LINEFEED.VALUEFICColumn)
            Columns.Add(__PAIN_LINEFEED_VALUEFICColumn)

            __PAIN_LINEFEED_VALUEQMODEColumn = New ModelColumn(Of String, String)("_PAIN_LINEFEED_VALUEQMODE", _PAIN_LINEFEED.VALUEQMODEColumn)
            Columns.Add(__PAIN_LINEFEED_VALUEQMODEColumn)

            __PAIN_LINEFEED_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("_PAIN_LINEFEED_VALUEINFOCONDPARAM", _PAIN_LINEFEED.VALUEINFOCONDPARAMColumn)
            Columns.Add(__PAIN_LINEFEED_VALUEINFOCONDPARAMColumn)

            ' The row view's property over this column carries the display name "_PAIN_LINEFEED".
            __PAIN_LINEFEED_VALUEDBColumn = New ModelColumn(Of String, String)("_PAIN_LINEFEED_VALUEDB", _PAIN_LINEFEED.VALUEDBColumn)
            Columns.Add(__PAIN_LINEFEED_VALUEDBColumn)

        End Sub


        ''' <summary>
        ''' Each of these accessors returns Nothing until CreateColumns has run.
        ''' </summary>
        Public ReadOnly Property _PAIN_PAINST01_TARGETTABLENAMEColumn() As ModelColumn(Of String, String)
            Get
                Return __PAIN_PAINST01_TARGETTABLENAMEColumn
            End Get
        End Property

        Public ReadOnly Property _PAIN_PAINST01_TARGETCOLUMNNAMEColumn() As ModelColumn(Of String, String)
            Get
                Return __PAIN_PAINST01_TARGETCOLUMNNAMEColumn
            End Get
        End Property

        Public ReadOnly Property _PAIN_PAINST01_INSTRUCTIONColumn() As ModelColumn(Of String, String)
            Get
                Return __PAIN_PAINST01_INSTRUCTIONColumn
            End Get
        End Property

        Public ReadOnly Property _PAIN_PAINST01_TARGETROWIDXColumn() As ModelColumn(Of Integer, Integer)
            Get
                Return __PAIN_PAINST01_TARGETROWIDXColumn
            End Get
        End Property

        Public ReadOnly Property _PAIN_PAINST01_FEGRUIDColumn() As ModelColumn(Of String, String)
            Get
                Return __PAIN_PAINST01_FEGRUIDColumn
            End Get
        End Property

        Public ReadOnly Property _PAIN_PAINST01_FIELDIDColumn() As ModelColumn(Of String, String)
            Get
                Return __PAIN_PAINST01_FIELDIDColumn
            End Get
        End Property

        Public ReadOnly Property _PAIN_LINEFEED_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return __PAIN_LINEFEED_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property _PAIN_LINEFEED_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return __PAIN_LINEFEED_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property _PAIN_LINEFEED_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return __PAIN_LINEFEED_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property _PAIN_LINEFEED_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return __PAIN_LINEFEED_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property _PAIN_LINEFEED_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return __PAIN_LINEFEED_VALUEDBColumn
            End Get
        End Property


        ''' <summary>
        ''' Wraps a table row in a typed row view. CType throws InvalidCastException if innerRow is
        ''' not a _PAIN_PAINST01Row.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase

            Return New _PAIN_PAINST01RowView(Me, CType(innerRow, _PAIN_PAINST01Table._PAIN_PAINST01Row))

        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                ' Reports the row-view type, whereas the table's RowType reports
                ' _PAIN_PAINST01Row.
                Return GetType(_PAIN_PAINST01RowView)
            End Get
        End Property

    End Class

End Namespace
