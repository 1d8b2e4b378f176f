' Presents STAK table data as a view whose columns carry a "STAK_" prefix and whose rows are
' STAKRowView objects. Every constructor hands the base ModelView the name "STAK", together with
' either a STAKTable or a parent row and relation. CreateColumns takes the STAKTable held under
' "STAK" in the view's tables and wraps each of its twelve columns in a prefixed view column. It
' keeps each view column in a protected field, adds it to the base Columns, and the read-only
' properties hand those fields out. NewRow turns each table row the base supplies into a
' STAKRowView bound to this view.
Imports ObroFen.Data
Imports ObroFen.Data.Generic

Namespace BaseTypes.P6.STAK


Partial Public Class STAKView
  Inherits ObroFen.Data.Specialized.ModelView

  ''' <summary>
  ''' Builds a new STAKTable for the document and chains to the table constructor, so a view made
  ''' this way always sits on a freshly built table.
  ''' </summary>
  Public Sub New(document As STAKDocument)
    Me.New(New STAKTable(document))
  End Sub
  Public Sub New(mt As STAKTable)
    MyBase.New("STAK", mt)
  End Sub
  ''' <summary>
  ''' Builds the view under a parent row reached through relation; this overload takes the parent as
  ''' a row view and the next one takes a raw STAKRow, and both pass straight to the base.
  ''' </summary>
  Public Sub New(parentRow As STAKRowView, relation As ModelRelation)
    MyBase.New("STAK", parentRow, relation)
  End Sub
  Public Sub New(parentRow As STAKTable.STAKRow, relation As ModelRelation)
    MyBase.New("STAK", parentRow, relation)
  End Sub

#Region "Columns"

  ''' <summary>
  ''' Each field stays Nothing until CreateColumns assigns it, so the matching property below
  ''' returns Nothing before then.
  ''' </summary>
  Protected _STAK_BEZEICHNUNGColumn As ModelColumn(Of String, String)
  Protected _STAK_HBEZColumn As ModelColumn(Of String, String)
  Protected _STAK_HFILTERColumn As ModelColumn(Of String, String)
  Protected _STAK_PKEYColumn As ModelColumn(Of String, String)
  Protected _STAK_TIMEFLTColumn As ModelColumn(Of String, String)
  Protected _STAK_TIMEFLTBISColumn As ModelColumn(Of String, String)
  Protected _STAK_TIMEFLTIDColumn As ModelColumn(Of String, String)
  Protected _STAK_TIMEFLTTURNColumn As ModelColumn(Of String, String)
  Protected _STAK_TIMEFLTVONColumn As ModelColumn(Of String, String)
  Protected _STAK_VALUEFLTColumn As ModelColumn(Of String, String)
  Protected _STAK_VALUEFLTLISTColumn As ModelColumn(Of String, String)
  Protected _STAK_VALUEFLTSTATICColumn As ModelColumn(Of Integer, Integer)

  ''' <summary>
  ''' _tables must be a PeerToPeerDictionary holding a STAKTable under "STAK", or one of the
  ''' DirectCasts throws InvalidCastException. The view columns are added in alphabetical order of
  ''' name, not in the order STAKTable.AddColumns uses.
  ''' </summary>
  Protected Overrides Sub CreateColumns()
    With DirectCast(DirectCast(Me._tables, ObroFen.Collections.Generic.PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("STAK"), STAKTable)
      'STAK_BEZEICHNUNGColumn
      _STAK_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("STAK_BEZEICHNUNG", .BEZEICHNUNGColumn, Nothing, Nothing)
      MyBase.Columns.Add(_STAK_BEZEICHNUNGColumn)
      'STAK_HBEZColumn
      _STAK_HBEZColumn = New ModelColumn(Of String, String)("STAK_HBEZ", .HBEZColumn, Nothing, Nothing)
      MyBase.Columns.Add(_STAK_HBEZColumn)
      'STAK_HFILTERColumn
      _STAK_HFILTERColumn = New ModelColumn(Of String, String)("STAK_HFILTER", .HFILTERColumn, Nothing, Nothing)
      MyBase.Columns.Add(_STAK_HFILTERColumn)
      'STAK_PKEYColumn
      _STAK_PKEYColumn = New ModelColumn(Of String, String)("STAK_PKEY", .PKEYColumn, Nothing, Nothing)
      MyBase.Columns.Add(_STAK_PKEYColumn)
      'STAK_TIMEFLTColumn
      _STAK_TIMEFLTColumn = New ModelColumn(Of String, String)("STAK_TIMEFLT", .TIMEFLTColumn, Nothing, Nothing)
      MyBase.Columns.Add(_STAK_TIMEFLTColumn)
      'STAK_TIMEFLTBISColumn
      _STAK_TIMEFLTBISColumn = New ModelColumn(Of String, String)("STAK_TIMEFLTBIS", .TIMEFLTBISColumn, Nothing, Nothing)
      MyBase.Columns.Add(_STAK_TIMEFLTBISColumn)
      'STAK_TIMEFLTIDColumn
      _STAK_TIMEFLTIDColumn = New ModelColumn(Of String, String)("STAK_TIMEFLTID", .TIMEFLTIDColumn, Nothing, Nothing)
      MyBase.Columns.Add(_STAK_TIMEFLTIDColumn)
      'STAK_TIMEFLTTURNColumn
      _STAK_TIMEFLTTURNColumn = New ModelColumn(Of String, String)("STAK_TIMEFLTTURN", .TIMEFLTTURNColumn, Nothing, Nothing)
      MyBase.Columns.Add(_STAK_TIMEFLTTURNColumn)
      'STAK_TIMEFLTVONColumn
      _STAK_TIMEFLTVONColumn = New ModelColumn(Of String, String)("STAK_TIMEFLTVON", .TIMEFLTVONColumn, Nothing, Nothing)
      MyBase.Columns.Add(_STAK_TIMEFLTVONColumn)
      'STAK_VALUEFLTColumn
      _STAK_VALUEFLTColumn = New ModelColumn(Of String, String)("STAK_VALUEFLT", .VALUEFLTColumn, Nothing, Nothing)
      MyBase.Columns.Add(_STAK_VALUEFLTColumn)
      'STAK_VALUEFLTLISTColumn
      _STAK_VALUEFLTLISTColumn = New ModelColumn(Of String, String)("STAK_VALUEFLTLIST", .VALUEFLTLISTColumn, Nothing, Nothing)
      MyBase.Columns.Add(_STAK_VALUEFLTLISTColumn)
      'STAK_VALUEFLTSTATICColumn
      _STAK_VALUEFLTSTATICColumn = New ModelColumn(Of Integer, Integer)("STAK_VALUEFLTSTATIC", .VALUEFLTSTATICColumn, Nothing, 0)
      MyBase.Columns.Add(_STAK_VALUEFLTSTATICColumn)
    End With
  End Sub


  ''' <summary>
  ''' STAKRowView reads and writes its values through these properties.
  ''' </summary>
  Public ReadOnly Property STAK_BEZEICHNUNGColumn As ModelColumn(Of String, String)
    Get
      Return _STAK_BEZEICHNUNGColumn
    End Get
  End Property
  Public ReadOnly Property STAK_HBEZColumn As ModelColumn(Of String, String)
    Get
      Return _STAK_HBEZColumn
    End Get
  End Property
  Public ReadOnly Property STAK_HFILTERColumn As ModelColumn(Of String, String)
    Get
      Return _STAK_HFILTERColumn
    End Get
  End Property
  Public ReadOnly Property STAK_PKEYColumn As ModelColumn(Of String, String)
    Get
      Return _STAK_PKEYColumn
    End Get
  End Property
  Public ReadOnly Property STAK_TIMEFLTColumn As ModelColumn(Of String, String)
    Get
      Return _STAK_TIMEFLTColumn
    End Get
  End Property
  Public ReadOnly Property STAK_TIMEFLTBISColumn As ModelColumn(Of String, String)
    Get
      Return _STAK_TIMEFLTBISColumn
    End Get
  End Property
  Public ReadOnly Property STAK_TIMEFLTIDColumn As ModelColumn(Of String, String)
    Get
      Return _STAK_TIMEFLTIDColumn
    End Get
  End Property
  Public ReadOnly Property STAK_TIMEFLTTURNColumn As ModelColumn(Of String, String)
    Get
      Return _STAK_TIMEFLTTURNColumn
    End Get
  End Property
  Public ReadOnly Property STAK_TIMEFLTVONColumn As ModelColumn(Of String, String)
    Get
      Return _STAK_TIMEFLTVONColumn
    End Get
  End Property
  Public ReadOnly Property STAK_VALUEFLTColumn As ModelColumn(Of String, String)
    Get
      Return _STAK_VALUEFLTColumn
    End Get
  End Property
  Public ReadOnly Property STAK_VALUEFLTLISTColumn As ModelColumn(Of String, String)
    Get
      Return _STAK_VALUEFLTLISTColumn
    End Get
  End Property
  Public ReadOnly Property STAK_VALUEFLTSTATICColumn As ModelColumn(Of Integer, Integer)
    Get
      Return _STAK_VALUEFLTSTATICColumn
    End Get
  End Property

#End Region

  ''' <summary>
  ''' The cast requires the inner row to be a STAKTable.STAKRow, which is what STAKTable.NewRow
  ''' produces.
  ''' </summary>
  Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
    Return New STAKRowView(Me, DirectCast(innerRow, STAKTable.STAKRow))
  End Function

  ''' <summary>
  ''' Reports STAKRowView, the same type NewRow returns.
  ''' </summary>
  Public Overrides ReadOnly Property RowType As Type
    Get
      Return GetType(STAKRowView)
    End Get
  End Property

End Class


End Namespace
