' Presents the UZVORGABEBER table through five string columns carrying a UZVORGABEBER_ prefix,
' either on its own or beneath a parent row. Every constructor passes the view name
' "K067_UZVORGABEBER" and differs only in the parent it accepts, one per branch of
' UZVORGABEBERTable.CreateView. CreateColumns looks up the table by name and builds a view column
' over each value column, keeping them in protected fields that UZVORGABEBERRowView reads through
' the read-only properties. NewRow wraps each inner table row in a UZVORGABEBERRowView.
Option Explicit On
Option Infer On
Option Strict On

Imports System.ComponentModel

Imports PatConstants

Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.K067

    Partial Public Class UZVORGABEBERView
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' Unparented view over the given table; CreateView uses it when parentRow is Nothing.
        ''' </summary>
        Public Sub New(ByVal mt As UZVORGABEBERTable)
            MyBase.New("K067_UZVORGABEBER", mt)
        End Sub
        'If view is access from K067
        Public Sub New(ByVal parentRow As K067View.K067RowView,
                       ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("K067_UZVORGABEBER", parentRow, relation)
        End Sub
        'If view is access from K067
        Public Sub New(ByVal parentRow As K067View.K067Table.K067Row,
                       ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("K067_UZVORGABEBER", parentRow, relation)
        End Sub
        ''' <summary>
        ''' Overload for a UZVORGABEBERRowView parent, reached from CreateView when the parent row
        ''' is itself a row view of this type.
        ''' </summary>
        Public Sub New(ByVal parentRow As UZVORGABEBERRowView,
                       ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("K067_UZVORGABEBER", parentRow, relation)
        End Sub
        'If view is access from K067.UZVORGABEBER
        Public Sub New(ByVal parentRow As UZVORGABEBERTable.UZVORGABEBERRow,
                       ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("K067_UZVORGABEBER", parentRow, relation)
        End Sub

        Protected Overrides Sub CreateColumns()
            ' The table is fetched by the name given in the table constructors and cast with
            ' DirectCast, so a different name or table type makes this method throw.
            Dim _tableK067 = DirectCast(Tables("UZVORGABEBER"), UZVORGABEBERTable)
            ' Each view column gets a view-side name plus the table column it is built on; the two
            ' trailing Nothing arguments are the same for all five.
            _UZVORGABEBER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("UZVORGABEBER_VALUE", _tableK067.VALUEColumn, Nothing, Nothing)
            Columns.Add(_UZVORGABEBER_VALUEColumn)

            _UZVORGABEBER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("UZVORGABEBER_VALUEFIC", _tableK067.VALUEFICColumn, Nothing, Nothing)
            Columns.Add(_UZVORGABEBER_VALUEFICColumn)
            _UZVORGABEBER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("UZVORGABEBER_VALUEQMODE", _tableK067.VALUEQMODEColumn, Nothing, Nothing)
            Columns.Add(_UZVORGABEBER_VALUEQMODEColumn)
            _UZVORGABEBER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("UZVORGABEBER_VALUEINFOCONDPARAM", _tableK067.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_UZVORGABEBER_VALUEINFOCONDPARAMColumn)
            _UZVORGABEBER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("UZVORGABEBER_VALUEDB", _tableK067.VALUEDBColumn, Nothing, Nothing)
            Columns.Add(_UZVORGABEBER_VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' The backing fields stay Nothing until CreateColumns assigns them, so these properties
        ''' and the row view accessors depend on that method having run.
        ''' </summary>
        Protected _UZVORGABEBER_VALUEColumn As ModelColumn(Of String, String)
        Public ReadOnly Property UZVORGABEBER_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _UZVORGABEBER_VALUEColumn
            End Get
        End Property

        Protected _UZVORGABEBER_VALUEFICColumn As ModelColumn(Of String, String)
        Public ReadOnly Property UZVORGABEBER_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _UZVORGABEBER_VALUEFICColumn
            End Get
        End Property
        Protected _UZVORGABEBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Public ReadOnly Property UZVORGABEBER_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _UZVORGABEBER_VALUEQMODEColumn
            End Get
        End Property
        Protected _UZVORGABEBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Public ReadOnly Property UZVORGABEBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _UZVORGABEBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Protected _UZVORGABEBER_VALUEDBColumn As ModelColumn(Of String, String)
        Public ReadOnly Property UZVORGABEBER_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _UZVORGABEBER_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' The inner row must be a UZVORGABEBERRow, as UZVORGABEBERTable.NewRow produces; any other
        ''' row type makes DirectCast throw InvalidCastException.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New UZVORGABEBERRowView(Me, DirectCast(innerRow, UZVORGABEBERTable.UZVORGABEBERRow))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(UZVORGABEBERRowView)
            End Get
        End Property
    End Class

End Namespace
