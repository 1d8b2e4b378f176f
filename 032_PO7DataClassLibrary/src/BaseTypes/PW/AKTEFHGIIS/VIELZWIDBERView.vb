' Half of the partial VIELZWIDBERView class. It exposes ten view columns, prefixed VIELZWIDBER_,
' each mapped onto the matching ID* or VALUE* column of VIELZWIDBERTable. PKEY, REFPKEY and IDX
' get no view column here. Every constructor passes the name "P5AKTE_VIELZWIDBER" to the base.
' These constructors cover the same parent kinds that VIELZWIDBERTable.CreateView dispatches on.
' NewRow wraps each inner table row in a VIELZWIDBERRowView, the same type RowType reports.
Imports System.ComponentModel
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.PW.AKTEFHGIIS
Partial Public Class VIELZWIDBERView
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' Assigned only in CreateColumns, and Nothing until it has run.
    ''' </summary>
    Protected _VIELZWIDBER_IDColumn As ModelColumn(Of String, String)
    Protected _VIELZWIDBER_IDFICColumn As ModelColumn(Of String, String)
    Protected _VIELZWIDBER_IDQMODEColumn As ModelColumn(Of String, String)
    Protected _VIELZWIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _VIELZWIDBER_IDDBColumn As ModelColumn(Of String, String)
    Protected _VIELZWIDBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _VIELZWIDBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _VIELZWIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _VIELZWIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _VIELZWIDBER_VALUEDBColumn As ModelColumn(Of String, String)

    ''' <summary>
    ''' View directly over a table, chosen by CreateView when there is no parent row.
    ''' </summary>
    Public Sub New(ByVal mt As VIELZWIDBERTable)
        MyBase.New("P5AKTE_VIELZWIDBER", mt)
    End Sub

    ''' <summary>
    ''' View of the child rows of a P5AKTE row view, linked by the given relation.
    ''' </summary>
    Public Sub New(ByVal parentRow As P5AKTEView.P5AKTERowView, ByVal relation As ModelRelation)
        MyBase.New("P5AKTE_VIELZWIDBER", parentRow, relation)
    End Sub
    ''' <summary>
    ''' Same as above, but for a bare P5AKTE table row.
    ''' </summary>
    Public Sub New(ByVal parentRow As P5AKTEView.P5AKTETable.P5AKTERow, ByVal relation As ModelRelation)
        MyBase.New("P5AKTE_VIELZWIDBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Parent is itself a VIELZWIDBER row, so these views can nest under their own row type.
    ''' </summary>
    Public Sub New(ByVal parentRow As VIELZWIDBERRowView, ByVal relation As ModelRelation)
        MyBase.New("P5AKTE_VIELZWIDBER", parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As VIELZWIDBERTable.VIELZWIDBERRow, ByVal relation As ModelRelation)
        MyBase.New("P5AKTE_VIELZWIDBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Looks up the table under the key "VIELZWIDBER", which is the name VIELZWIDBERTable passes to
    ''' its base. CType throws InvalidCastException if that entry is of another type.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        Dim t = CType(_tables.Value("VIELZWIDBER"), VIELZWIDBERTable)

        ' Each view column pairs its own prefixed name with the source column on the table. The
        ' add order sets the column order of the view.
        _VIELZWIDBER_IDColumn = New ModelColumn(Of String, String)("VIELZWIDBER_ID", t.IDColumn)
        Me.Columns.Add(_VIELZWIDBER_IDColumn)
        _VIELZWIDBER_IDFICColumn = New ModelColumn(Of String, String)("VIELZWIDBER_IDFIC", t.IDFICColumn)
        Me.Columns.Add(_VIELZWIDBER_IDFICColumn)
        _VIELZWIDBER_IDQMODEColumn = New ModelColumn(Of String, String)("VIELZWIDBER_IDQMODE", t.IDQMODEColumn)
        Me.Columns.Add(_VIELZWIDBER_IDQMODEColumn)
        _VIELZWIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("VIELZWIDBER_IDINFOCONDPARAM", t.IDINFOCONDPARAMColumn)
        Me.Columns.Add(_VIELZWIDBER_IDINFOCONDPARAMColumn)
        _VIELZWIDBER_IDDBColumn = New ModelColumn(Of String, String)("VIELZWIDBER_IDDB", t.IDDBColumn)
        Me.Columns.Add(_VIELZWIDBER_IDDBColumn)
        _VIELZWIDBER_VALUEColumn = New ModelColumn(Of String, String)("VIELZWIDBER_VALUE", t.VALUEColumn)
        Me.Columns.Add(_VIELZWIDBER_VALUEColumn)
        _VIELZWIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("VIELZWIDBER_VALUEFIC", t.VALUEFICColumn)
        Me.Columns.Add(_VIELZWIDBER_VALUEFICColumn)
        _VIELZWIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("VIELZWIDBER_VALUEQMODE", t.VALUEQMODEColumn)
        Me.Columns.Add(_VIELZWIDBER_VALUEQMODEColumn)
        _VIELZWIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("VIELZWIDBER_VALUEINFOCONDPARAM", t.VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(_VIELZWIDBER_VALUEINFOCONDPARAMColumn)
        _VIELZWIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("VIELZWIDBER_VALUEDB", t.VALUEDBColumn)
        Me.Columns.Add(_VIELZWIDBER_VALUEDBColumn)
    End Sub


    ''' <summary>
    ''' The accessors return the fields as they are, so they give Nothing if read before
    ''' CreateColumns.
    ''' </summary>
    Public ReadOnly Property VIELZWIDBER_IDColumn() As ModelColumn(Of String, String)
        Get
            Return _VIELZWIDBER_IDColumn
        End Get
    End Property
    Public ReadOnly Property VIELZWIDBER_IDFICColumn() As ModelColumn(Of String, String)
        Get
            Return _VIELZWIDBER_IDFICColumn
        End Get
    End Property
    Public ReadOnly Property VIELZWIDBER_IDQMODEColumn() As ModelColumn(Of String, String)
        Get
            Return _VIELZWIDBER_IDQMODEColumn
        End Get
    End Property
    Public ReadOnly Property VIELZWIDBER_IDINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
            Return _VIELZWIDBER_IDINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property VIELZWIDBER_IDDBColumn() As ModelColumn(Of String, String)
        Get
            Return _VIELZWIDBER_IDDBColumn
        End Get
    End Property
    Public ReadOnly Property VIELZWIDBER_VALUEColumn() As ModelColumn(Of String, String)
        Get
            Return _VIELZWIDBER_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property VIELZWIDBER_VALUEFICColumn() As ModelColumn(Of String, String)
        Get
            Return _VIELZWIDBER_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property VIELZWIDBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
        Get
            Return _VIELZWIDBER_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property VIELZWIDBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
            Return _VIELZWIDBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property VIELZWIDBER_VALUEDBColumn() As ModelColumn(Of String, String)
        Get
            Return _VIELZWIDBER_VALUEDBColumn
        End Get
    End Property

#Region "Typed things."

    ''' <summary>
    ''' The cast throws InvalidCastException if the inner row is not a VIELZWIDBERRow.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New VIELZWIDBERRowView(Me, CType(innerRow, VIELZWIDBERTable.VIELZWIDBERRow))
    End Function

    ''' <summary>
    ''' Must stay in step with the type NewRow builds.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(VIELZWIDBERRowView)
        End Get
    End Property

#End Region

End Class
End Namespace
