' Second part of LANDST01View: a ModelView named LAND_LANDST01 whose columns draw on the LANDST01
' table and its ADRS and VGART child tables. The constructors cover either the table alone or a
' LAND or LANDST01 parent row reached through a relation, matching the branches of
' LANDST01Table.CreateView. CreateColumns builds one view column per wrapped source column and
' stores each in a field that the read-only properties return to LANDST01RowView. NewRow wraps
' each inner LANDST01Row in a LANDST01RowView.
Imports ObroFen.Data


Namespace BaseTypes.P6.LAND


    Partial Public Class LANDST01View
        Inherits Specialized.ModelView


#Region " Column Members"

        ''' <summary>
        ''' Each field stays Nothing until CreateColumns assigns it, and the LANDST01RowView
        ''' accessors dereference these through the properties below.
        ''' </summary>
        Protected _LANDST01_RT_K070Column As Generic.ModelColumn(Of String, String)
        Protected _ADRS_VALUEColumn As Generic.ModelColumn(Of String, String)
        Protected _ADRS_VALUEFICColumn As Generic.ModelColumn(Of String, String)
        Protected _ADRS_VALUEQMODEColumn As Generic.ModelColumn(Of String, String)
        Protected _ADRS_VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
        Protected _ADRS_VALUEDBColumn As Generic.ModelColumn(Of String, String)
        Protected _ADRS_VALUE1Column As Generic.ModelColumn(Of String, String)
        Protected _ADRS_VALUE2Column As Generic.ModelColumn(Of String, String)
        Protected _VGART_VALUEColumn As Generic.ModelColumn(Of String, String)
        Protected _VGART_VALUEFICColumn As Generic.ModelColumn(Of String, String)
        Protected _VGART_VALUEQMODEColumn As Generic.ModelColumn(Of String, String)
        Protected _VGART_VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
        Protected _VGART_VALUEDBColumn As Generic.ModelColumn(Of String, String)

#End Region

        ''' <summary>
        ''' View over the table alone; LANDST01Table.CreateView uses it when parentRow is Nothing.
        ''' </summary>
        Public Sub New(mt As LANDST01Table)

            MyBase.New("LAND_LANDST01", mt)

        End Sub

        ''' <summary>
        ''' Binds the view to a LAND row view through the given relation; every parent-row
        ''' constructor passes the same view name, LAND_LANDST01.
        ''' </summary>
        Public Sub New(parentRow As LANDView.LANDRowView, relation As ModelRelation)

            MyBase.New("LAND_LANDST01", parentRow, relation)

        End Sub

        ''' <summary>
        ''' Same binding for a raw LAND row rather than its row view.
        ''' </summary>
        Public Sub New(parentRow As LANDView.LANDTable.LANDRow, relation As ModelRelation)

            MyBase.New("LAND_LANDST01", parentRow, relation)

        End Sub

        ''' <summary>
        ''' A LANDST01 row view can itself act as parent, and CreateView accepts both that and the
        ''' raw LANDST01Row.
        ''' </summary>
        Public Sub New(parentRow As LANDST01RowView, relation As ModelRelation)

            MyBase.New("LAND_LANDST01", parentRow, relation)

        End Sub

        Public Sub New(parentRow As LANDST01Table.LANDST01Row, relation As ModelRelation)

            MyBase.New("LAND_LANDST01", parentRow, relation)

        End Sub

        Protected Overrides Sub CreateColumns()

            ' Fetches the three tables by name and converts them to their typed classes; LANDST01,
            ' ADRS and VGART all have to be reachable through Tables.
            Dim lst01Tab As LANDST01Table = Tables("LANDST01")
            Dim adrsTab As ADRSTable = Tables("ADRS")
            Dim vgartTab As VGARTTable = Tables("VGART")

            ' Each view column is named after its source table and column, for example
            ' ADRS_VALUEDB wraps ADRSTable.VALUEDBColumn; the field is assigned before
            ' Columns.Add, so the property returns the same instance the view holds.
            _LANDST01_RT_K070Column = New Generic.ModelColumn(Of String, String)("LANDST01_RT_K070", lst01Tab.RT_K070Column)
            Columns.Add(_LANDST01_RT_K070Column)
            _ADRS_VALUEColumn = New Generic.ModelColumn(Of String, String)("ADRS_VALUE", adrsTab.VALUEColumn)
            Columns.Add(_ADRS_VALUEColumn)
            _ADRS_VALUEFICColumn = New Generic.ModelColumn(Of String, String)("ADRS_VALUEFIC", adrsTab.VALUEFICColumn)
            Columns.Add(_ADRS_VALUEFICColumn)
            _ADRS_VALUEQMODEColumn = New Generic.ModelColumn(Of String, String)("ADRS_VALUEQMODE", adrsTab.VALUEQMODEColumn)
            Columns.Add(_ADRS_VALUEQMODEColumn)
            _ADRS_VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String, String)("ADRS_VALUEINFOCONDPARAM", adrsTab.VALUEINFOCONDPARAMColumn)
            Columns.Add(_ADRS_VALUEINFOCONDPARAMColumn)
            _ADRS_VALUEDBColumn = New Generic.ModelColumn(Of String, String)("ADRS_VALUEDB", adrsTab.VALUEDBColumn)
            Columns.Add(_ADRS_VALUEDBColumn)
            _ADRS_VALUE1Column = New Generic.ModelColumn(Of String, String)("ADRS_VALUE1", adrsTab.VALUE1Column)
            Columns.Add(_ADRS_VALUE1Column)
            _ADRS_VALUE2Column = New Generic.ModelColumn(Of String, String)("ADRS_VALUE2", adrsTab.VALUE2Column)
            Columns.Add(_ADRS_VALUE2Column)
            ' VGART contributes five value columns, the ADRS set without VALUE1 and VALUE2, and
            ' neither child table's PKEY, REFPKEY or IDX is wrapped.
            _VGART_VALUEColumn = New Generic.ModelColumn(Of String, String)("VGART_VALUE", vgartTab.VALUEColumn)
            Columns.Add(_VGART_VALUEColumn)
            _VGART_VALUEFICColumn = New Generic.ModelColumn(Of String, String)("VGART_VALUEFIC", vgartTab.VALUEFICColumn)
            Columns.Add(_VGART_VALUEFICColumn)
            _VGART_VALUEQMODEColumn = New Generic.ModelColumn(Of String, String)("VGART_VALUEQMODE", vgartTab.VALUEQMODEColumn)
            Columns.Add(_VGART_VALUEQMODEColumn)
            _VGART_VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String, String)("VGART_VALUEINFOCONDPARAM", vgartTab.VALUEINFOCONDPARAMColumn)
            Columns.Add(_VGART_VALUEINFOCONDPARAMColumn)
            _VGART_VALUEDBColumn = New Generic.ModelColumn(Of String, String)("VGART_VALUEDB", vgartTab.VALUEDBColumn)
            Columns.Add(_VGART_VALUEDBColumn)

        End Sub

#Region " Column Properties"

        ''' <summary>
        ''' Each property in this region returns the field set by CreateColumns, or Nothing if it
        ''' has not run yet.
        ''' </summary>
        Public ReadOnly Property LANDST01_RT_K070Column As Generic.ModelColumn(Of String, String)
            Get
                Return _LANDST01_RT_K070Column
            End Get
        End Property

        Public ReadOnly Property ADRS_VALUEColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _ADRS_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property ADRS_VALUEFICColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _ADRS_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property ADRS_VALUEQMODEColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _ADRS_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property ADRS_VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _ADRS_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property ADRS_VALUEDBColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _ADRS_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property ADRS_VALUE1Column As Generic.ModelColumn(Of String, String)
            Get
                Return _ADRS_VALUE1Column
            End Get
        End Property

        Public ReadOnly Property ADRS_VALUE2Column As Generic.ModelColumn(Of String, String)
            Get
                Return _ADRS_VALUE2Column
            End Get
        End Property

        Public ReadOnly Property VGART_VALUEColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _VGART_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property VGART_VALUEFICColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _VGART_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property VGART_VALUEQMODEColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _VGART_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property VGART_VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _VGART_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property VGART_VALUEDBColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _VGART_VALUEDBColumn
            End Get
        End Property

#End Region

        ''' <summary>
        ''' The cast accepts only LANDST01Row, so an inner row from any other table throws
        ''' InvalidCastException here.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase

            Return New LANDST01RowView(Me, CType(innerRow, LANDST01Table.LANDST01Row))

        End Function

        ''' <summary>
        ''' Matches the type NewRow produces.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type

            Get
                Return GetType(LANDST01RowView)
            End Get

        End Property

    End Class

End Namespace
