' Presents the RT_SEARCHABLEBER table as a view named USERPSWD_RT_SEARCHABLEBER, either over the
' whole table or under a parent row and relation. CreateColumns fetches the table from _tables and
' wraps seven of its value columns in view columns. Their names add the RT_SEARCHABLEBER_ prefix,
' and each is stored in a field that the row view's properties read. NewRow wraps each table row
' in an RT_SEARCHABLEBERRowView bound to this view.
Imports ObroFen

Namespace BaseTypes.PS.USERPSWD
  Partial Public Class RT_SEARCHABLEBERView
    Inherits Data.Specialized.ModelView

    ''' <summary>
    ''' These fields stay Nothing until CreateColumns runs, and the read-only properties below
    ''' return them as they are, so the row view accessors depend on CreateColumns having run.
    ''' </summary>
    Protected _RT_SEARCHABLEBER_VALUEColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _RT_SEARCHABLEBER_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _RT_SEARCHABLEBER_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _RT_SEARCHABLEBER_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _RT_SEARCHABLEBER_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _RT_SEARCHABLEBER_VALUE1Column As Data.Generic.ModelColumn(Of String, String)
    Protected _RT_SEARCHABLEBER_VALUE2Column As Data.Generic.ModelColumn(Of String, String)

    ''' <summary>
    ''' Every constructor passes the same view name; this one takes the table directly, and the
    ''' table's CreateView uses it when there is no parent row.
    ''' </summary>
    Public Sub New(ByVal mt As RT_SEARCHABLEBERView.RT_SEARCHABLEBERTable)
      MyBase.New("USERPSWD_RT_SEARCHABLEBER", mt)
    End Sub

    ''' <summary>
    ''' The four parent-row constructors match CreateView's typed branches one for one: USERPSWD row
    ''' view and row, then RT_SEARCHABLEBER row view and row, each with the relation to follow.
    ''' </summary>
    Public Sub New(ByVal parentRow As USERPSWDView.USERPSWDRowView, ByVal relation As Data.ModelRelation)
      MyBase.New("USERPSWD_RT_SEARCHABLEBER", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As USERPSWDView.USERPSWDTable.USERPSWDRow, ByVal relation As Data.ModelRelation)
      MyBase.New("USERPSWD_RT_SEARCHABLEBER", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As RT_SEARCHABLEBERView.RT_SEARCHABLEBERRowView, ByVal relation As Data.ModelRelation)
      MyBase.New("USERPSWD_RT_SEARCHABLEBER", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As RT_SEARCHABLEBERView.RT_SEARCHABLEBERTable.RT_SEARCHABLEBERRow, ByVal relation As Data.ModelRelation)
      MyBase.New("USERPSWD_RT_SEARCHABLEBER", parentRow, relation)
    End Sub


    Protected Overrides Sub CreateColumns()
      ' The key is the table's own name, RT_SEARCHABLEBER, and the entry must be an
      ' RT_SEARCHABLEBERTable or DirectCast throws InvalidCastException.
      Dim c = DirectCast(_tables("RT_SEARCHABLEBER"), RT_SEARCHABLEBERView.RT_SEARCHABLEBERTable)

      ' Each view column is built over one table column and added to Columns. PKEY, REFPKEY and
      ' IDX are not wrapped, so they are reached through the table row and not through the view.
      _RT_SEARCHABLEBER_VALUEColumn = New Data.Generic.ModelColumn(Of String, String)("RT_SEARCHABLEBER_VALUE",
                                                                             c.VALUEColumn)
      Me.Columns.Add(_RT_SEARCHABLEBER_VALUEColumn)

      _RT_SEARCHABLEBER_VALUEFICColumn = New Data.Generic.ModelColumn(Of String, String)("RT_SEARCHABLEBER_VALUEFIC",
                                                                             c.VALUEFICColumn)
      Me.Columns.Add(_RT_SEARCHABLEBER_VALUEFICColumn)

      _RT_SEARCHABLEBER_VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String, String)("RT_SEARCHABLEBER_VALUEQMODE",
                                                                             c.VALUEQMODEColumn)
      Me.Columns.Add(_RT_SEARCHABLEBER_VALUEQMODEColumn)

      _RT_SEARCHABLEBER_VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String, String)("RT_SEARCHABLEBER_VALUEINFOCONDPARAM",
                                                                             c.VALUEINFOCONDPARAMColumn)
      Me.Columns.Add(_RT_SEARCHABLEBER_VALUEINFOCONDPARAMColumn)

      _RT_SEARCHABLEBER_VALUEDBColumn = New Data.Generic.ModelColumn(Of String, String)("RT_SEARCHABLEBER_VALUEDB",
                                                                             c.VALUEDBColumn)
      Me.Columns.Add(_RT_SEARCHABLEBER_VALUEDBColumn)

      _RT_SEARCHABLEBER_VALUE1Column = New Data.Generic.ModelColumn(Of String, String)("RT_SEARCHABLEBER_VALUE1",
                                                                                   c.VALUE1Column)
      Me.Columns.Add(_RT_SEARCHABLEBER_VALUE1Column)

      _RT_SEARCHABLEBER_VALUE2Column = New Data.Generic.ModelColumn(Of String, String)("RT_SEARCHABLEBER_VALUE2",
                                                                                   c.VALUE2Column)
      Me.Columns.Add(_RT_SEARCHABLEBER_VALUE2Column)
    End Sub

    ''' <summary>
    ''' RT_SEARCHABLEBERRowView.RT_SEARCHABLEBER_VALUE passes this column to Get and Set; the other
    ''' six properties pair with their columns the same way.
    ''' </summary>
    Public ReadOnly Property RT_SEARCHABLEBER_VALUEColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _RT_SEARCHABLEBER_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property RT_SEARCHABLEBER_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _RT_SEARCHABLEBER_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property RT_SEARCHABLEBER_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _RT_SEARCHABLEBER_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property RT_SEARCHABLEBER_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _RT_SEARCHABLEBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property RT_SEARCHABLEBER_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _RT_SEARCHABLEBER_VALUEDBColumn
      End Get
    End Property

    Public ReadOnly Property RT_SEARCHABLEBER_VALUE1Column As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _RT_SEARCHABLEBER_VALUE1Column
      End Get
    End Property

    Public ReadOnly Property RT_SEARCHABLEBER_VALUE2Column As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _RT_SEARCHABLEBER_VALUE2Column
      End Get
    End Property


    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
      ' innerRow must be an RT_SEARCHABLEBERRow or CType throws InvalidCastException. Me is passed
      ' so the row view can resolve its columns through this view.
      Return New RT_SEARCHABLEBERView.RT_SEARCHABLEBERRowView(Me, CType(innerRow, RT_SEARCHABLEBERView.RT_SEARCHABLEBERTable.RT_SEARCHABLEBERRow))
    End Function


    Public Overrides ReadOnly Property RowType As System.Type
      Get
        ' Reports the row view class, unlike the table's RowType, which reports the table row
        ' class.
        Return GetType(RT_SEARCHABLEBERView.RT_SEARCHABLEBERRowView)
      End Get
    End Property
  End Class 'RT_SEARCHABLEBERView
End Namespace
