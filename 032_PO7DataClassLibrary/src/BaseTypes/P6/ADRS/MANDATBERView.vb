' Defines the view layer over MANDATBERTable, named ADRS_MANDATBER. It exposes five of the table's
' columns under MANDATBER_-prefixed names and wraps each table row in a MANDATBERRowView. A view
' is built either directly on a table or under a parent row with a relation. CreateColumns fills
' the column fields that back both the read-only column properties here and the row view's
' accessors. NewRow and RowType keep the rows of this view typed as MANDATBERRowView.
Imports System
Imports System.ComponentModel
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Common
Imports ObroFen.Validation
Imports ObroFen.Data.Attributes
Imports ObroFen.Interfaces

Namespace BaseTypes.P6.ADRS
    Partial Public Class MANDATBERView
        Inherits Specialized.ModelView

        ' Protected Members
        Protected _MANDATBER_VALUEColumn As Generic.ModelColumn(Of String, String)
        ''' <summary>
        ''' Each field stays Nothing until CreateColumns assigns it, and the column properties below
        ''' return these fields as they stand.
        ''' </summary>
        Protected _MANDATBER_VALUEFICColumn As Generic.ModelColumn(Of String, String)
        Protected _MANDATBER_VALUEQMODEColumn As Generic.ModelColumn(Of String, String)
        Protected _MANDATBER_VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
        Protected _MANDATBER_VALUEDBColumn As Generic.ModelColumn(Of String, String)

        ' Constructors
        Public Sub New(ByVal mt As MANDATBERTable)
            ' All constructors pass the same view name, ADRS_MANDATBER; they differ only in
            ' whether the view is rooted on a table or on one of four parent row types with a
            ' relation.
            MyBase.New("ADRS_MANDATBER", mt)
        End Sub
        Public Sub New(ByVal parentRow As ADRSView.ADRSRowView, relation As ModelRelation)
            MyBase.New("ADRS_MANDATBER", parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As ADRSView.ADRSTable.ADRSRow, relation As ModelRelation)
            MyBase.New("ADRS_MANDATBER", parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As MANDATBERRowView, relation As ModelRelation)
            MyBase.New("ADRS_MANDATBER", parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As MANDATBERTable.MANDATBERRow, relation As ModelRelation)
            MyBase.New("ADRS_MANDATBER", parentRow, relation)
        End Sub
        Protected Overrides Sub CreateColumns()
            ' The key MANDATBER matches the table name that MANDATBERTable passes to its base
            ' constructor; the cast throws InvalidCastException if that entry holds another table
            ' type.
            Dim tableMANDATBER As MANDATBERTable = CType(_tables("MANDATBER"), PO7DataClassLibrary.BaseTypes.P6.ADRS.MANDATBERView.MANDATBERTable)
            ' Each view column is created from its table column and added straight away, so
            ' Columns lists them in the order VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM,
            ' VALUEDB, and PKEY, REFPKEY and IDX get no view column.
            _MANDATBER_VALUEColumn = New Generic.ModelColumn(Of String, String)("MANDATBER_VALUE", tableMANDATBER.VALUEColumn)
            Columns.Add(_MANDATBER_VALUEColumn)
            _MANDATBER_VALUEFICColumn = New Generic.ModelColumn(Of String, String)("MANDATBER_VALUEFIC", tableMANDATBER.VALUEFICColumn)
            Columns.Add(_MANDATBER_VALUEFICColumn)
            _MANDATBER_VALUEQMODEColumn = New Generic.ModelColumn(Of String, String)("MANDATBER_VALUEQMODE", tableMANDATBER.VALUEQMODEColumn)
            Columns.Add(_MANDATBER_VALUEQMODEColumn)
            _MANDATBER_VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String, String)("MANDATBER_VALUEINFOCONDPARAM", tableMANDATBER.VALUEINFOCONDPARAMColumn)
            Columns.Add(_MANDATBER_VALUEINFOCONDPARAMColumn)
            _MANDATBER_VALUEDBColumn = New Generic.ModelColumn(Of String, String)("MANDATBER_VALUEDB", tableMANDATBER.VALUEDBColumn)
            Columns.Add(_MANDATBER_VALUEDBColumn)
        End Sub


        'Member Columns
        ReadOnly Property MANDATBER_VALUEColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _MANDATBER_VALUEColumn
            End Get
        End Property


        ReadOnly Property MANDATBER_VALUEFICColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _MANDATBER_VALUEFICColumn
            End Get
        End Property

        ReadOnly Property MANDATBER_VALUEQMODEColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _MANDATBER_VALUEQMODEColumn
            End Get
        End Property

        ReadOnly Property MANDATBER_VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _MANDATBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        ReadOnly Property MANDATBER_VALUEDBColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _MANDATBER_VALUEDBColumn
            End Get
        End Property

        ' row creator
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            ' The inner row must be a MANDATBERRow or the cast throws InvalidCastException; the
            ' wrapper is given this view, which its accessors then cast to MANDATBERView.
            Return New MANDATBERRowView(Me, CType(innerRow, MANDATBERView.MANDATBERTable.MANDATBERRow))
        End Function

        ' typed row property
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(MANDATBERRowView)
            End Get
        End Property


    End Class
End Namespace
