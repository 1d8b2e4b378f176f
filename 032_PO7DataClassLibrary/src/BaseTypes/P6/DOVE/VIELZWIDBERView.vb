' Builds the view over VIELZWIDBERTable, exposing ten of its columns under VIELZWIDBER_-prefixed
' names and wrapping each table row in a VIELZWIDBERRowView. Each constructor passes the fixed
' view name DOVE_VIELZWIDBER to the base, with either the table itself or a parent row and
' relation, and VIELZWIDBERTable.CreateView chooses among them. CreateColumns fetches the table
' from _tables and binds each view column to its source column. The column properties return
' Nothing until that has run.
Imports ObroFen.Data.Generic
Imports ObroFen.Interfaces
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.DOVE

  Partial Public Class VIELZWIDBERView
    Inherits ModelView

#Region "Columns"

    ''' <summary>
    ''' The backing fields are Protected and assigned only in CreateColumns; each one is bound there
    ''' to the String table column with the same suffix.
    ''' </summary>
    Protected _VIELZWIDBER_IDColumn As ModelColumn(Of String, String)
    ''' <summary>Column VIELZWIDBER_ID</summary>
    Public ReadOnly Property VIELZWIDBER_IDColumn As ModelColumn(Of String, String)
      Get
        Return _VIELZWIDBER_IDColumn
      End Get
    End Property
    Protected _VIELZWIDBER_IDFICColumn As ModelColumn(Of String, String)
    ''' <summary>Column VIELZWIDBER_IDFIC</summary>
    Public ReadOnly Property VIELZWIDBER_IDFICColumn As ModelColumn(Of String, String)
      Get
        Return _VIELZWIDBER_IDFICColumn
      End Get
    End Property
    Protected _VIELZWIDBER_IDQMODEColumn As ModelColumn(Of String, String)
    ''' <summary>Column VIELZWIDBER_IDQMODE</summary>
    Public ReadOnly Property VIELZWIDBER_IDQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _VIELZWIDBER_IDQMODEColumn
      End Get
    End Property
    Protected _VIELZWIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
    ''' <summary>Column VIELZWIDBER_IDINFOCONDPARAM</summary>
    Public ReadOnly Property VIELZWIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _VIELZWIDBER_IDINFOCONDPARAMColumn
      End Get
    End Property
    Protected _VIELZWIDBER_IDDBColumn As ModelColumn(Of String, String)
    ''' <summary>Column VIELZWIDBER_IDDB</summary>
    Public ReadOnly Property VIELZWIDBER_IDDBColumn As ModelColumn(Of String, String)
      Get
        Return _VIELZWIDBER_IDDBColumn
      End Get
    End Property
    Protected _VIELZWIDBER_VALUEColumn As ModelColumn(Of String, String)
    ''' <summary>Column VIELZWIDBER_VALUE</summary>
    Public ReadOnly Property VIELZWIDBER_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _VIELZWIDBER_VALUEColumn
      End Get
    End Property
    Protected _VIELZWIDBER_VALUEFICColumn As ModelColumn(Of String, String)
    ''' <summary>Column VIELZWIDBER_VALUEFIC</summary>
    Public ReadOnly Property VIELZWIDBER_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _VIELZWIDBER_VALUEFICColumn
      End Get
    End Property
    Protected _VIELZWIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    ''' <summary>Column VIELZWIDBER_VALUEQMODE</summary>
    Public ReadOnly Property VIELZWIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _VIELZWIDBER_VALUEQMODEColumn
      End Get
    End Property
    Protected _VIELZWIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    ''' <summary>Column VIELZWIDBER_VALUEINFOCONDPARAM</summary>
    Public ReadOnly Property VIELZWIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _VIELZWIDBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    Protected _VIELZWIDBER_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>Column VIELZWIDBER_VALUEDB</summary>
    Public ReadOnly Property VIELZWIDBER_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _VIELZWIDBER_VALUEDBColumn
      End Get
    End Property

#End Region

#Region "Construtors"
    ''' <summary>
    ''' Top-level view over a whole table, used by CreateView when there is no parent row.
    ''' </summary>
    Public Sub New(mt As VIELZWIDBERTable)
      MyBase.New("DOVE_VIELZWIDBER", mt)
    End Sub
    ''' <summary>
    ''' The four parent-row constructors differ only in the parent's type, each matching one branch
    ''' of VIELZWIDBERTable.CreateView, and all pass the same view name.
    ''' </summary>
    Public Sub New(parentRow As DOVEView.DOVERowView, relation As ObroFen.Data.ModelRelation)
      MyBase.New("DOVE_VIELZWIDBER", parentRow, relation)
    End Sub
    Public Sub New(parentRow As DOVEView.DOVETable.DOVERow, relation As ObroFen.Data.ModelRelation)
      MyBase.New("DOVE_VIELZWIDBER", parentRow, relation)
    End Sub
    Public Sub New(parentRow As VIELZWIDBERView.VIELZWIDBERRowView, relation As ObroFen.Data.ModelRelation)
      MyBase.New("DOVE_VIELZWIDBER", parentRow, relation)
    End Sub
    Public Sub New(parentRow As VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow, relation As ObroFen.Data.ModelRelation)
      MyBase.New("DOVE_VIELZWIDBER", parentRow, relation)
    End Sub
#End Region

#Region "Overrides"

    ''' <summary>
    ''' Looks up the table under the key VIELZWIDBER and casts it, so the DirectCast throws if that
    ''' entry is another table type. Only ten columns are created; PKEY, REFPKEY and IDX get no view
    ''' column, so view rows cannot read or set them.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      Dim t As VIELZWIDBERTable = DirectCast(_tables.Value("VIELZWIDBER"), VIELZWIDBERTable)

      ' Each view column is created, stored in its field and then added to Columns, so the field
      ' and the collection hold the same instance.
      _VIELZWIDBER_IDColumn = New ModelColumn(Of String, String)("VIELZWIDBER_ID", t.IDColumn)
      Columns.Add(_VIELZWIDBER_IDColumn)

      _VIELZWIDBER_IDFICColumn = New ModelColumn(Of String, String)("VIELZWIDBER_IDFIC", t.IDFICColumn)
      Columns.Add(_VIELZWIDBER_IDFICColumn)

      _VIELZWIDBER_IDQMODEColumn = New ModelColumn(Of String, String)("VIELZWIDBER_IDQMODE", t.IDQMODEColumn)
      Columns.Add(_VIELZWIDBER_IDQMODEColumn)

      _VIELZWIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("VIELZWIDBER_IDINFOCONDPARAM", t.IDINFOCONDPARAMColumn)
      Columns.Add(_VIELZWIDBER_IDINFOCONDPARAMColumn)

      _VIELZWIDBER_IDDBColumn = New ModelColumn(Of String, String)("VIELZWIDBER_IDDB", t.IDDBColumn)
      Columns.Add(_VIELZWIDBER_IDDBColumn)

      _VIELZWIDBER_VALUEColumn = New ModelColumn(Of String, String)("VIELZWIDBER_VALUE", t.VALUEColumn)
      Columns.Add(_VIELZWIDBER_VALUEColumn)

      _VIELZWIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("VIELZWIDBER_VALUEFIC", t.VALUEFICColumn)
      Columns.Add(_VIELZWIDBER_VALUEFICColumn)

      _VIELZWIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("VIELZWIDBER_VALUEQMODE", t.VALUEQMODEColumn)
      Columns.Add(_VIELZWIDBER_VALUEQMODEColumn)

      _VIELZWIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("VIELZWIDBER_VALUEINFOCONDPARAM", t.VALUEINFOCONDPARAMColumn)
      Columns.Add(_VIELZWIDBER_VALUEINFOCONDPARAMColumn)

      _VIELZWIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("VIELZWIDBER_VALUEDB", t.VALUEDBColumn)
      Columns.Add(_VIELZWIDBER_VALUEDBColumn)

    End Sub

    ''' <summary>
    ''' Wraps the inner table row in a row view; the inner row must be a VIELZWIDBERRow, or the
    ''' DirectCast throws InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
      Return New VIELZWIDBERRowView(Me, DirectCast(innerRow, VIELZWIDBERTable.VIELZWIDBERRow))
    End Function

    ''' <summary>
    ''' Matches the type that NewRow returns.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(VIELZWIDBERRowView)
      End Get
    End Property

#End Region

  End Class


End Namespace
