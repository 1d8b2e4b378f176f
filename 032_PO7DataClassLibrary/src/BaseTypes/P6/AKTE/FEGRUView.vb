' FEGRUView is the view named "AKTE_FEGRU" over the FEGRU table. It can stand alone, or it can be
' built under an AKTE row or row view, or an FEGRU row, together with a relation. CreateColumns
' looks up the FEGRU table and creates five string view columns, one for each VALUE* table column.
' It stores them in protected fields that the read-only properties expose to FEGRURowView. PKEY,
' REFPKEY and IDX get no view column here. NewRow wraps each table row in an FEGRURowView.
Imports System.ComponentModel
Imports PatConstants
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Generic

Namespace BaseTypes.P6.AKTE
  Partial Public Class FEGRUView
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' These fields stay Nothing until CreateColumns runs, and the properties below return them
    ''' unchanged.
    ''' </summary>
    Protected _FEGRU_VALUEColumn, _FEGRU_VALUEFICColumn, _FEGRU_VALUEQMODEColumn,
      _FEGRU_VALUEINFOCONDPARAMColumn,
      _FEGRU_VALUEDBColumn As ModelColumn(Of String, String)

#Region "Constructors"
    ''' <summary>
    ''' The standalone constructor wraps a table directly with no parent relation.
    ''' </summary>
    Public Sub New(mt As FEGRUTable)
      MyBase.New("AKTE_FEGRU", mt)
    End Sub

    ''' <summary>
    ''' Each parent-row constructor passes the same view name plus the parent and relation to the
    ''' base.
    ''' </summary>
    Public Sub New(parentRow As AKTEView.AKTERowView, relation As ModelRelation)
      MyBase.New("AKTE_FEGRU", parentRow, relation)
    End Sub

    Public Sub New(parentRow As AKTEView.AKTETable.AKTERow, relation As ModelRelation)
      MyBase.New("AKTE_FEGRU", parentRow, relation)
    End Sub

    Public Sub New(parentRow As FEGRURowView, relation As ModelRelation)
      MyBase.New("AKTE_FEGRU", parentRow, relation)
    End Sub

    Public Sub New(parentRow As FEGRUTable.FEGRURow, relation As ModelRelation)
      MyBase.New("AKTE_FEGRU", parentRow, relation)
    End Sub

#End Region

#Region "Column Creation"

    Protected Overrides Sub CreateColumns()
      ' The lookup key "FEGRU" matches the name FEGRUTable passes to its base constructor. The
      ' cast throws if that entry is not an FEGRUTable.
      Dim mt As FEGRUTable = DirectCast(_tables.Value("FEGRU"), FEGRUTable)
      ' Each view column pairs a prefixed name, here "FEGRU_VALUE", with the table column it is
      ' built over.
      _FEGRU_VALUEColumn = New ModelColumn(Of String, String)("FEGRU_VALUE", mt.VALUEColumn, Nothing)
      Columns.Add(_FEGRU_VALUEColumn)

      _FEGRU_VALUEFICColumn = New ModelColumn(Of String, String)("FEGRU_VALUEFIC", mt.VALUEFICColumn, Nothing)
      Columns.Add(_FEGRU_VALUEFICColumn)

      _FEGRU_VALUEQMODEColumn = New ModelColumn(Of String, String)("FEGRU_VALUEQMODE", mt.VALUEQMODEColumn, Nothing)
      Columns.Add(_FEGRU_VALUEQMODEColumn)

      _FEGRU_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("FEGRU_VALUEINFOCONDPARAM",
                                                                         mt.VALUEINFOCONDPARAMColumn,
                                                                         Nothing)
      Columns.Add(_FEGRU_VALUEINFOCONDPARAMColumn)

      _FEGRU_VALUEDBColumn = New ModelColumn(Of String, String)("FEGRU_VALUEDB", mt.VALUEDBColumn, Nothing)
      Columns.Add(_FEGRU_VALUEDBColumn)

    End Sub

#End Region

#Region "Properties"
    Public ReadOnly Property FEGRU_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _FEGRU_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property FEGRU_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _FEGRU_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property FEGRU_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _FEGRU_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property FEGRU_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _FEGRU_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property FEGRU_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _FEGRU_VALUEDBColumn
      End Get
    End Property
#End Region

#Region "Overrides"
    ''' <summary>
    ''' The cast assumes every inner row is an FEGRURow, which FEGRUTable.NewRow produces. Any other
    ''' row type throws.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
      Return New FEGRURowView(Me, DirectCast(innerRow, FEGRUTable.FEGRURow))
    End Function
#End Region

    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(FEGRURowView)
      End Get
    End Property

  End Class

End Namespace
