' Declares the view over the business-view table and flattens its two property tables into one set
' of columns. CreateColumns looks up the PRIOOPBER and PRIODTBER tables by name and wraps five
' columns of each in a ModelColumn(Of String, String), exposed through read-only properties that
' the row view's accessors use. The constructors mirror the branches of
' BV_PRIODTBERTable.CreateView: one over the table alone and four beneath a parent row or row view
' with a relation. NewRow wraps each inner BV_PRIODTBERRow in a BV_PRIODTBERRowView.
Option Strict On
Option Explicit On

Imports ObroFen
Imports ObroFen.Data

Imports PO7DataClassLibrary.BaseTypes.P6
Imports PO7DataClassLibrary.BaseTypes.P6.TALA

Namespace BaseTypes.P6.TALA
 Partial Public Class BV_PRIODTBERView
   Inherits Data.Specialized.ModelView

#Region "Columns of view"

   ''' <summary>
   ''' Protected backing field assigned in CreateColumns; the public property has no setter, so only
   ''' this class and its subclasses can assign it.
   ''' </summary>
   Protected _PRIOOPBER_VALUEColumn As Data.Generic.ModelColumn(Of String, String)
   Public ReadOnly Property PRIOOPBER_VALUEColumn() As Data.Generic.ModelColumn(Of String, String)
      Get
         Return _PRIOOPBER_VALUEColumn
      End Get
   End Property

   Protected _PRIOOPBER_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String)
   Public ReadOnly Property PRIOOPBER_VALUEFICColumn() As Data.Generic.ModelColumn(Of String, String)
      Get
         Return _PRIOOPBER_VALUEFICColumn
      End Get
   End Property

   Protected _PRIOOPBER_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String)
   Public ReadOnly Property PRIOOPBER_VALUEQMODEColumn() As Data.Generic.ModelColumn(Of String, String)
      Get
         Return _PRIOOPBER_VALUEQMODEColumn
      End Get
   End Property

   Protected _PRIOOPBER_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
   Public ReadOnly Property PRIOOPBER_VALUEINFOCONDPARAMColumn() As Data.Generic.ModelColumn(Of String, String)
      Get
         Return _PRIOOPBER_VALUEINFOCONDPARAMColumn
      End Get
   End Property

   Protected _PRIOOPBER_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String)
   Public ReadOnly Property PRIOOPBER_VALUEDBColumn() As Data.Generic.ModelColumn(Of String, String)
      Get
         Return _PRIOOPBER_VALUEDBColumn
      End Get
   End Property

   '#################################################################################################

   Protected _PRIODTBER_VALUEColumn As Data.Generic.ModelColumn(Of String, String)
   Public ReadOnly Property PRIODTBER_VALUEColumn() As Data.Generic.ModelColumn(Of String, String)
      Get
         Return _PRIODTBER_VALUEColumn
      End Get
   End Property

   Protected _PRIODTBER_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String)
   Public ReadOnly Property PRIODTBER_VALUEFICColumn() As Data.Generic.ModelColumn(Of String, String)
      Get
         Return _PRIODTBER_VALUEFICColumn
      End Get
   End Property

   Protected _PRIODTBER_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String)
   Public ReadOnly Property PRIODTBER_VALUEQMODEColumn() As Data.Generic.ModelColumn(Of String, String)
      Get
         Return _PRIODTBER_VALUEQMODEColumn
      End Get
   End Property

   Protected _PRIODTBER_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
   Public ReadOnly Property PRIODTBER_VALUEINFOCONDPARAMColumn() As Data.Generic.ModelColumn(Of String, String)
      Get
         Return _PRIODTBER_VALUEINFOCONDPARAMColumn
      End Get
   End Property

   Protected _PRIODTBER_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String)
   Public ReadOnly Property PRIODTBER_VALUEDBColumn() As Data.Generic.ModelColumn(Of String, String)
      Get
         Return _PRIODTBER_VALUEDBColumn
      End Get
   End Property

#End Region


#Region "Constructor"

   ''' <summary>
   ''' View over a BV_PRIODTBERTable with no parent row, which CreateView uses when parentRow is
   ''' Nothing. Every constructor passes the same view name, TALA_BV_PRIODTBER, to the base.
   ''' </summary>
   Public Sub New(ByVal mt As BV_PRIODTBERTable)
      MyBase.New("TALA_BV_PRIODTBER", mt)
   End Sub

   ''' <summary>
   ''' Parent-row overloads: each serves the CreateView branch for its parameter type and hands the
   ''' row and relation to the base unchanged.
   ''' </summary>
   Public Sub New(ByVal parentRow As TALAView.TALARowView, ByVal relation As ModelRelation)
      MyBase.New("TALA_BV_PRIODTBER", parentRow, relation)
   End Sub

   Public Sub New(ByVal parentRow As TALAView.TALATable.TALARow, ByVal relation As ModelRelation)
      MyBase.New("TALA_BV_PRIODTBER", parentRow, relation)
   End Sub

   Public Sub New(ByVal parentRow As BV_PRIODTBERView.BV_PRIODTBERRowView, ByVal relation As ModelRelation)
      MyBase.New("TALA_BV_PRIODTBER", parentRow, relation)
   End Sub

   Public Sub New(ByVal parentRow As BV_PRIODTBERView.BV_PRIODTBERTable.BV_PRIODTBERRow, ByVal relation As ModelRelation)
      MyBase.New("TALA_BV_PRIODTBER", parentRow, relation)
   End Sub

   Protected Overrides Sub CreateColumns()

      ' The tables are fetched from _tables by the names given in the property-table constructors,
      ' so those names must match. DirectCast throws InvalidCastException if an entry is not of
      ' the expected table type.
      Dim prioOpTable As BV_PRIODTBERView.PRIOOPBERTable = DirectCast(_tables.Value("PRIOOPBER"), BV_PRIODTBERView.PRIOOPBERTable)
      Dim prioDtTable As BV_PRIODTBERView.PRIODTBERTable = DirectCast(_tables.Value("PRIODTBER"), BV_PRIODTBERView.PRIODTBERTable)

      ' Each view column takes a prefixed name plus the source column of the child table, so
      ' PRIOOPBER_VALUE and PRIODTBER_VALUE stay distinct even though both come from a column
      ' called VALUE.
      _PRIOOPBER_VALUEColumn = New Generic.ModelColumn(Of String, String)("PRIOOPBER_VALUE", prioOpTable.VALUEColumn)
      Me.Columns.Add(_PRIOOPBER_VALUEColumn)
      _PRIOOPBER_VALUEFICColumn = New Generic.ModelColumn(Of String, String)("PRIOOPBER_VALUEFIC", prioOpTable.VALUEFICColumn)
      Me.Columns.Add(_PRIOOPBER_VALUEFICColumn)
      _PRIOOPBER_VALUEQMODEColumn = New Generic.ModelColumn(Of String, String)("PRIOOPBER_VALUEQMODE", prioOpTable.VALUEQMODEColumn)
      Me.Columns.Add(_PRIOOPBER_VALUEQMODEColumn)
      _PRIOOPBER_VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String, String)("PRIOOPBER_VALUEINFOCONDPARAM", prioOpTable.VALUEINFOCONDPARAMColumn)
      Me.Columns.Add(_PRIOOPBER_VALUEINFOCONDPARAMColumn)
      _PRIOOPBER_VALUEDBColumn = New Generic.ModelColumn(Of String, String)("PRIOOPBER_VALUEDB", prioOpTable.VALUEDBColumn)
      Me.Columns.Add(_PRIOOPBER_VALUEDBColumn)

      '#####################################################################################################

      _PRIODTBER_VALUEColumn = New Generic.ModelColumn(Of String, String)("PRIODTBER_VALUE", prioDtTable.VALUEColumn)
      ' The second group repeats the five columns for the PRIODTBER table, in the same order.
      Me.Columns.Add(_PRIODTBER_VALUEColumn)
      _PRIODTBER_VALUEFICColumn = New Generic.ModelColumn(Of String, String)("PRIODTBER_VALUEFIC", prioDtTable.VALUEFICColumn)
      Me.Columns.Add(_PRIODTBER_VALUEFICColumn)
      _PRIODTBER_VALUEQMODEColumn = New Generic.ModelColumn(Of String, String)("PRIODTBER_VALUEQMODE", prioDtTable.VALUEQMODEColumn)
      Me.Columns.Add(_PRIODTBER_VALUEQMODEColumn)
      _PRIODTBER_VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String, String)("PRIODTBER_VALUEINFOCONDPARAM", prioDtTable.VALUEINFOCONDPARAMColumn)
      Me.Columns.Add(_PRIODTBER_VALUEINFOCONDPARAMColumn)
      _PRIODTBER_VALUEDBColumn = New Generic.ModelColumn(Of String, String)("PRIODTBER_VALUEDB", prioDtTable.VALUEDBColumn)
      Me.Columns.Add(_PRIODTBER_VALUEDBColumn)

   End Sub

#End Region

#Region "TableAccess"

   ''' <summary>
   ''' Must agree with NewRow below, which creates BV_PRIODTBERRowView.
   ''' </summary>
   Public Overrides ReadOnly Property RowType() As Type
      Get
         Return GetType(BV_PRIODTBERRowView)
      End Get
   End Property

   Protected Overrides Function NewRow(ByVal innerRow As Data.ModelRowBase) As Data.ModelRowBase
      ' The inner row must be a BV_PRIODTBERRow, the row type of BV_PRIODTBERTable. DirectCast
      ' throws InvalidCastException for any other type and passes Nothing through unchanged.
      Return New BV_PRIODTBERRowView(Me, DirectCast(innerRow, BV_PRIODTBERView.BV_PRIODTBERTable.BV_PRIODTBERRow))
   End Function

#End Region

End Class
End Namespace
