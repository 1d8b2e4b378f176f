' Exposes VIELZWIDBERTable through prefixed, typed column wrappers and wraps each storage row in a
' VIELZWIDBERRowView. Every constructor registers the view under the name PRDK_VIELZWIDBER, either
' directly over a table or beneath a parent row and relation. CreateColumns looks the table up in
' _tables, builds one wrapper for each of ten table columns and adds it to Columns. The public
' column properties, and through them the row view's properties, read those wrappers, so they
' return Nothing until CreateColumns has run.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic

Namespace BaseTypes.P6.PRDK

  Partial Public Class VIELZWIDBERView
    Inherits ObroFen.Data.Specialized.ModelView

    ' #####################################################################

    ' Columns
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
    ' End of columns

    ' #####################################################################

    ' Constructors
    Public Sub New(mt As VIELZWIDBERTable)
      ' Builds a view directly over a table with no parent row; the other four constructors differ
      ' only in the parent row type they accept, mirroring the branches of
      ' VIELZWIDBERTable.CreateView.
      MyBase.New("PRDK_VIELZWIDBER", mt)
    End Sub

    Public Sub New(parentRow As PRDK.PRDKView.PRDKRowView, relation As ModelRelation)
      MyBase.New("PRDK_VIELZWIDBER", parentRow, relation)
    End Sub

    Public Sub New(parentRow As PRDK.PRDKView.PRDKTable.PRDKRow, relation As ModelRelation)
      MyBase.New("PRDK_VIELZWIDBER", parentRow, relation)
    End Sub

    Public Sub New(parentRow As VIELZWIDBERRowView, relation As ModelRelation)
      MyBase.New("PRDK_VIELZWIDBER", parentRow, relation)
    End Sub

    Public Sub New(parentRow As VIELZWIDBERTable.VIELZWIDBERRow, relation As ModelRelation)
      MyBase.New("PRDK_VIELZWIDBER", parentRow, relation)
    End Sub
    ' End of constructors

    ' #####################################################################

    ' Methods
    Protected Overrides Sub CreateColumns()
      ' DirectCast throws InvalidCastException if the entry stored under VIELZWIDBER is not a
      ' VIELZWIDBERTable.
      Dim mc = DirectCast(_tables("VIELZWIDBER"), VIELZWIDBERTable)

      ' Each wrapper pairs a name prefixed with VIELZWIDBER_ with the table column it maps to;
      ' PKEY, REFPKEY and IDX get no wrapper and cannot be reached through this view.
      _VIELZWIDBER_IDColumn = New ModelColumn(Of String, String)("VIELZWIDBER_ID", mc.IDColumn)
      ' Adding each wrapper right after creating it keeps Columns in the same order as the field
      ' list, ID first and VALUEDB last.
      Columns.Add(_VIELZWIDBER_IDColumn)
      _VIELZWIDBER_IDFICColumn = New ModelColumn(Of String, String)("VIELZWIDBER_IDFIC", mc.IDFICColumn)
      Columns.Add(_VIELZWIDBER_IDFICColumn)
      _VIELZWIDBER_IDQMODEColumn = New ModelColumn(Of String, String)("VIELZWIDBER_IDQMODE", mc.IDQMODEColumn)
      Columns.Add(_VIELZWIDBER_IDQMODEColumn)
      _VIELZWIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("VIELZWIDBER_IDINFOCONDPARAM", mc.IDINFOCONDPARAMColumn)
      Columns.Add(_VIELZWIDBER_IDINFOCONDPARAMColumn)
      _VIELZWIDBER_IDDBColumn = New ModelColumn(Of String, String)("VIELZWIDBER_IDDB", mc.IDDBColumn)
      Columns.Add(_VIELZWIDBER_IDDBColumn)
      _VIELZWIDBER_VALUEColumn = New ModelColumn(Of String, String)("VIELZWIDBER_VALUE", mc.VALUEColumn)
      Columns.Add(_VIELZWIDBER_VALUEColumn)
      _VIELZWIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("VIELZWIDBER_VALUEFIC", mc.VALUEFICColumn)
      Columns.Add(_VIELZWIDBER_VALUEFICColumn)
      _VIELZWIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("VIELZWIDBER_VALUEQMODE", mc.VALUEQMODEColumn)
      Columns.Add(_VIELZWIDBER_VALUEQMODEColumn)
      _VIELZWIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("VIELZWIDBER_VALUEINFOCONDPARAM", mc.VALUEINFOCONDPARAMColumn)
      Columns.Add(_VIELZWIDBER_VALUEINFOCONDPARAMColumn)
      _VIELZWIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("VIELZWIDBER_VALUEDB", mc.VALUEDBColumn)
      Columns.Add(_VIELZWIDBER_VALUEDBColumn)
    End Sub

    ''' <summary>
    ''' The column properties just return the fields, so before CreateColumns they yield Nothing and
    ''' a row view get or set would pass Nothing on to Get or Set.
    ''' </summary>
    Public ReadOnly Property VIELZWIDBER_IDColumn As ModelColumn(Of String, String)
      Get
        Return _VIELZWIDBER_IDColumn
      End Get
    End Property

    Public ReadOnly Property VIELZWIDBER_IDFICColumn As ModelColumn(Of String, String)
      Get
        Return _VIELZWIDBER_IDFICColumn
      End Get
    End Property

    Public ReadOnly Property VIELZWIDBER_IDQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _VIELZWIDBER_IDQMODEColumn
      End Get
    End Property

    Public ReadOnly Property VIELZWIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _VIELZWIDBER_IDINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property VIELZWIDBER_IDDBColumn As ModelColumn(Of String, String)
      Get
        Return _VIELZWIDBER_IDDBColumn
      End Get
    End Property

    Public ReadOnly Property VIELZWIDBER_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _VIELZWIDBER_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property VIELZWIDBER_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _VIELZWIDBER_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property VIELZWIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _VIELZWIDBER_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property VIELZWIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _VIELZWIDBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property VIELZWIDBER_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _VIELZWIDBER_VALUEDBColumn
      End Get
    End Property

    ''' <summary>
    ''' Wraps a storage row in a row view bound to this view; an inner row that is not a
    ''' VIELZWIDBERRow makes DirectCast throw InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
      Return New VIELZWIDBERRowView(Me, DirectCast(innerRow, VIELZWIDBERTable.VIELZWIDBERRow))
    End Function

    ''' <summary>
    ''' Must name the same class NewRow returns.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(VIELZWIDBERRowView)
      End Get
    End Property

  End Class

End Namespace
