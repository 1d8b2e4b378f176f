' Exposes the VARFLDIDBER table through a model view registered as RGKO_VARFLDIDBER. The view
' spans either the whole table or the child rows of a parent row reached through a relation.
' CreateColumns fetches the typed table from the base's _tables collection and wraps ten of its
' columns in view columns prefixed VARFLDIDBER_, which it stores in protected fields returned by
' read-only accessors. NewRow wraps each inner table row in a VARFLDIDBERRowView, whose properties
' read and write through those view columns, so row view properties depend on the fields
' CreateColumns fills.
Imports OP7 = ObroFen
Imports System.ComponentModel
Imports ObroFen

Namespace BaseTypes.P6.RGKO
    Partial Public Class VARFLDIDBERView
        Inherits OP7.Data.Specialized.ModelView

#Region " ModelColumn properties "

        ''' <summary>
        ''' Each view column pairs a view name with one table column. All ten fields stay Nothing
        ''' until CreateColumns assigns them, and the table's PKEY, REFPKEY and IDX columns get no
        ''' view column here.
        ''' </summary>
        Protected _VARFLDIDBER_IDColumn As OP7.Data.Generic.ModelColumn(Of [String], [String])

        Protected _VARFLDIDBER_IDFICColumn As OP7.Data.Generic.ModelColumn(Of [String], [String])

        Protected _VARFLDIDBER_IDQMODEColumn As OP7.Data.Generic.ModelColumn(Of [String], [String])

        Protected _VARFLDIDBER_IDINFOCONDPARAMColumn As OP7.Data.Generic.ModelColumn(Of [String], [String])

        Protected _VARFLDIDBER_IDDBColumn As OP7.Data.Generic.ModelColumn(Of [String], [String])

        Protected _VARFLDIDBER_VALUEColumn As OP7.Data.Generic.ModelColumn(Of [String], [String])

        Protected _VARFLDIDBER_VALUEFICColumn As OP7.Data.Generic.ModelColumn(Of [String], [String])

        Protected _VARFLDIDBER_VALUEQMODEColumn As OP7.Data.Generic.ModelColumn(Of [String], [String])

        Protected _VARFLDIDBER_VALUEINFOCONDPARAMColumn As OP7.Data.Generic.ModelColumn(Of [String], [String])

        Protected _VARFLDIDBER_VALUEDBColumn As OP7.Data.Generic.ModelColumn(Of [String], [String])


#End Region
#Region " Constructor "

        ''' <summary>
        ''' Builds an unparented view over the whole table mt; the table's CreateView uses this when
        ''' it is given no parent row.
        ''' </summary>
        Public Sub New(ByVal mt As VARFLDIDBERView.VARFLDIDBERTable)
            MyBase.New("RGKO_VARFLDIDBER", mt)
        End Sub

        ''' <summary>
        ''' Builds a child view of an RGKO row view through relation. The next overload takes the
        ''' raw RGKO row instead, and the table's CreateView picks between them by the parent's
        ''' runtime type.
        ''' </summary>
        Public Sub New(ByVal parentRow As RGKOView.RGKORowView, ByVal relation As OP7.Data.ModelRelation)
            MyBase.New("RGKO_VARFLDIDBER", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As RGKOView.RGKOTable.RGKORow, ByVal relation As OP7.Data.ModelRelation)
            MyBase.New("RGKO_VARFLDIDBER", parentRow, relation)
        End Sub


        ''' <summary>
        ''' This overload and the next take a VARFLDIDBER row view or row, so one VARFLDIDBER record
        ''' can act as parent of further VARFLDIDBER rows through relation.
        ''' </summary>
        Public Sub New(ByVal parentRow As VARFLDIDBERView.VARFLDIDBERRowView, ByVal relation As OP7.Data.ModelRelation)
            MyBase.New("RGKO_VARFLDIDBER", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow, ByVal relation As OP7.Data.ModelRelation)
            MyBase.New("RGKO_VARFLDIDBER", parentRow, relation)
        End Sub


#End Region
#Region " CreateColumns() "

        Protected Overrides Sub CreateColumns()
            ' The table is looked up under its own name VARFLDIDBER, not the view name
            ' RGKO_VARFLDIDBER. DirectCast throws InvalidCastException if the stored entry is some
            ' other table type.
            Dim currentTable As VARFLDIDBERView.VARFLDIDBERTable = DirectCast(_tables("VARFLDIDBER"), VARFLDIDBERView.VARFLDIDBERTable)

            ' Each view column name is the table column name with a VARFLDIDBER_ prefix, so table
            ' column IDFIC becomes VARFLDIDBER_IDFIC, matching the accessor names below. A column
            ' created but not added to Columns would be reachable through its accessor but missing
            ' from the view's Columns collection.
            _VARFLDIDBER_IDColumn = New OP7.Data.Generic.ModelColumn(Of [String], [String])("VARFLDIDBER_ID", currentTable.IDColumn, Nothing, Nothing)
            Columns.Add(_VARFLDIDBER_IDColumn)

            _VARFLDIDBER_IDFICColumn = New OP7.Data.Generic.ModelColumn(Of [String], [String])("VARFLDIDBER_IDFIC", currentTable.IDFICColumn, Nothing, Nothing)
            Columns.Add(_VARFLDIDBER_IDFICColumn)

            _VARFLDIDBER_IDQMODEColumn = New OP7.Data.Generic.ModelColumn(Of [String], [String])("VARFLDIDBER_IDQMODE", currentTable.IDQMODEColumn, Nothing, Nothing)
            Columns.Add(_VARFLDIDBER_IDQMODEColumn)

            _VARFLDIDBER_IDINFOCONDPARAMColumn = New OP7.Data.Generic.ModelColumn(Of [String], [String])("VARFLDIDBER_IDINFOCONDPARAM", currentTable.IDINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_VARFLDIDBER_IDINFOCONDPARAMColumn)

            _VARFLDIDBER_IDDBColumn = New OP7.Data.Generic.ModelColumn(Of [String], [String])("VARFLDIDBER_IDDB", currentTable.IDDBColumn, Nothing, Nothing)
            Columns.Add(_VARFLDIDBER_IDDBColumn)

            _VARFLDIDBER_VALUEColumn = New OP7.Data.Generic.ModelColumn(Of [String], [String])("VARFLDIDBER_VALUE", currentTable.VALUEColumn, Nothing, Nothing)
            Columns.Add(_VARFLDIDBER_VALUEColumn)

            _VARFLDIDBER_VALUEFICColumn = New OP7.Data.Generic.ModelColumn(Of [String], [String])("VARFLDIDBER_VALUEFIC", currentTable.VALUEFICColumn, Nothing, Nothing)
            Columns.Add(_VARFLDIDBER_VALUEFICColumn)

            _VARFLDIDBER_VALUEQMODEColumn = New OP7.Data.Generic.ModelColumn(Of [String], [String])("VARFLDIDBER_VALUEQMODE", currentTable.VALUEQMODEColumn, Nothing, Nothing)
            Columns.Add(_VARFLDIDBER_VALUEQMODEColumn)

            _VARFLDIDBER_VALUEINFOCONDPARAMColumn = New OP7.Data.Generic.ModelColumn(Of [String], [String])("VARFLDIDBER_VALUEINFOCONDPARAM", currentTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_VARFLDIDBER_VALUEINFOCONDPARAMColumn)

            _VARFLDIDBER_VALUEDBColumn = New OP7.Data.Generic.ModelColumn(Of [String], [String])("VARFLDIDBER_VALUEDB", currentTable.VALUEDBColumn, Nothing, Nothing)
            Columns.Add(_VARFLDIDBER_VALUEDBColumn)

        End Sub

#End Region
#Region " Columns Accessors "

        ''' <summary>
        ''' Each accessor returns the field set by CreateColumns and gives Nothing if read before it
        ''' ran. VARFLDIDBERRowView reads these on every get and set.
        ''' </summary>
        Public ReadOnly Property VARFLDIDBER_IDColumn() As OP7.Data.Generic.ModelColumn(Of [String], [String])
            Get
                Return _VARFLDIDBER_IDColumn
            End Get
        End Property

        Public ReadOnly Property VARFLDIDBER_IDFICColumn() As OP7.Data.Generic.ModelColumn(Of [String], [String])
            Get
                Return _VARFLDIDBER_IDFICColumn
            End Get
        End Property

        Public ReadOnly Property VARFLDIDBER_IDQMODEColumn() As OP7.Data.Generic.ModelColumn(Of [String], [String])
            Get
                Return _VARFLDIDBER_IDQMODEColumn
            End Get
        End Property

        Public ReadOnly Property VARFLDIDBER_IDINFOCONDPARAMColumn() As OP7.Data.Generic.ModelColumn(Of [String], [String])
            Get
                Return _VARFLDIDBER_IDINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property VARFLDIDBER_IDDBColumn() As OP7.Data.Generic.ModelColumn(Of [String], [String])
            Get
                Return _VARFLDIDBER_IDDBColumn
            End Get
        End Property

        Public ReadOnly Property VARFLDIDBER_VALUEColumn() As OP7.Data.Generic.ModelColumn(Of [String], [String])
            Get
                Return _VARFLDIDBER_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property VARFLDIDBER_VALUEFICColumn() As OP7.Data.Generic.ModelColumn(Of [String], [String])
            Get
                Return _VARFLDIDBER_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property VARFLDIDBER_VALUEQMODEColumn() As OP7.Data.Generic.ModelColumn(Of [String], [String])
            Get
                Return _VARFLDIDBER_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property VARFLDIDBER_VALUEINFOCONDPARAMColumn() As OP7.Data.Generic.ModelColumn(Of [String], [String])
            Get
                Return _VARFLDIDBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property VARFLDIDBER_VALUEDBColumn() As OP7.Data.Generic.ModelColumn(Of [String], [String])
            Get
                Return _VARFLDIDBER_VALUEDBColumn
            End Get
        End Property


#End Region
#Region " Row factory "

        ''' <summary>
        ''' The cast throws InvalidCastException for any inner row that is not a VARFLDIDBERRow. The
        ''' new row view receives this view, which its accessors expect to find as their _container
        ''' of type VARFLDIDBERView.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As OP7.Data.ModelRowBase) As OP7.Data.ModelRowBase
            Return New VARFLDIDBERView.VARFLDIDBERRowView(Me, DirectCast(innerRow, VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow))
        End Function

        ''' <summary>
        ''' Must name the same class that NewRow creates, VARFLDIDBERRowView.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(VARFLDIDBERView.VARFLDIDBERRowView)
            End Get
        End Property

#End Region

    End Class

End Namespace
