' Defines the flat view over a WRAPWOFL table. It shows four columns of the WRAPWOFL table and
' seven of its ACTIVITYQUALIFIEDNAME child table as one column set, with each column named
' table_column. The constructors only choose where the table comes from. The CreateColumns
' override looks both tables up by name and fills the protected column fields. NewRow wraps each
' inner row in a WRAPWOFLRowView, whose properties read and write through those same fields.
Imports ObroFen.Data

Namespace BaseTypes.PO.WRAPWOFL

  Partial Public Class WRAPWOFLView

    ''' <summary>
    ''' Each field stays Nothing until CreateColumns assigns it, so the public column properties
    ''' below return Nothing if they are read before that.
    ''' </summary>
    Protected _WRAPWOFL_BEZEICHNUNGColumn As Generic.ModelColumn(Of String, String)
    Protected _WRAPWOFL_COPYMODEColumn As Generic.ModelColumn(Of Integer, Integer)
    Protected _WRAPWOFL_DOMAINRESTRICTIONColumn As Generic.ModelColumn(Of Integer, Integer)
    Protected _WRAPWOFL_PKEYColumn As Generic.ModelColumn(Of String, String)
    Protected _ACTIVITYQUALIFIEDNAME_VALUEColumn As Generic.ModelColumn(Of String, String)
    Protected _ACTIVITYQUALIFIEDNAME_VALUE1Column As Generic.ModelColumn(Of String, String)
    Protected _ACTIVITYQUALIFIEDNAME_VALUE2Column As Generic.ModelColumn(Of String, String)
    Protected _ACTIVITYQUALIFIEDNAME_VALUEDBColumn As Generic.ModelColumn(Of String, String)
    Protected _ACTIVITYQUALIFIEDNAME_VALUEFICColumn As Generic.ModelColumn(Of String, String)
    Protected _ACTIVITYQUALIFIEDNAME_VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
    Protected _ACTIVITYQUALIFIEDNAME_VALUEQMODEColumn As Generic.ModelColumn(Of String, String)

    ''' <summary>
    ''' Builds a fresh WRAPWOFLTable for the document, which also creates its child tables and
    ''' relations, and then continues in the table constructor below.
    ''' </summary>
    Public Sub New(ByVal document As WRAPWOFLDocument)
      Me.New(New WRAPWOFLTable(document))
    End Sub

    Public Sub New(ByVal mt As WRAPWOFLTable)
      MyBase.New("WRAPWOFL", mt)
    End Sub

    ''' <summary>
    ''' Both parent-row overloads pass the view name, the parent row and the relation unchanged to
    ''' the base. They differ only in whether the parent is a row view or a table row.
    ''' </summary>
    Public Sub New(ByVal parentRow As WRAPWOFLRowView, ByVal relation As ModelRelation)
      MyBase.New("WRAPWOFL", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As WRAPWOFLTable.WRAPWOFLRow, ByVal relation As ModelRelation)
      MyBase.New("WRAPWOFL", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Columns-Definitionen
    ''' </summary>
    Protected Overrides Sub CreateColumns()

      ' These keys are the same strings the two table classes pass to their base constructors, so
      ' renaming a table means changing the key here too.
      Dim WRAPWOFL As WRAPWOFLTable = _tables.Value("WRAPWOFL")
      Dim ACTIVITYQUALIFIEDNAME As ACTIVITYQUALIFIEDNAMETable = _tables.Value("ACTIVITYQUALIFIEDNAME")

      ' Each view column gets the name table_column and wraps the matching table column. The order
      ' of the Add calls below fixes the order of the view's columns.
      _WRAPWOFL_BEZEICHNUNGColumn = New Generic.ModelColumn(Of String, String)("WRAPWOFL_BEZEICHNUNG", WRAPWOFL.BEZEICHNUNGColumn)
      Columns.Add(_WRAPWOFL_BEZEICHNUNGColumn)

      ' The integer columns also pass Nothing and 0; the table's COPYMODE and DOMAINRESTRICTION
      ' columns are declared with the same 0.
      _WRAPWOFL_COPYMODEColumn = New Generic.ModelColumn(Of Integer, Integer)("WRAPWOFL_COPYMODE", WRAPWOFL.COPYMODEColumn, Nothing, 0)
      Columns.Add(_WRAPWOFL_COPYMODEColumn)

      _WRAPWOFL_DOMAINRESTRICTIONColumn = New Generic.ModelColumn(Of Integer, Integer)("WRAPWOFL_DOMAINRESTRICTION", WRAPWOFL.DOMAINRESTRICTIONColumn, Nothing, 0)
      Columns.Add(_WRAPWOFL_DOMAINRESTRICTIONColumn)

      _WRAPWOFL_PKEYColumn = New Generic.ModelColumn(Of String, String)("WRAPWOFL_PKEY", WRAPWOFL.PKEYColumn)
      Columns.Add(_WRAPWOFL_PKEYColumn)

      ' From here on the columns come from the ACTIVITYQUALIFIEDNAME child table, which
      ' WRAPWOFLRow reaches by REFPKEY. That table's PKEY, REFPKEY and IDX columns are not part of
      ' this view.
      _ACTIVITYQUALIFIEDNAME_VALUEColumn = New Generic.ModelColumn(Of String, String)("ACTIVITYQUALIFIEDNAME_VALUE", ACTIVITYQUALIFIEDNAME.VALUEColumn)
      Columns.Add(_ACTIVITYQUALIFIEDNAME_VALUEColumn)

      _ACTIVITYQUALIFIEDNAME_VALUE1Column = New Generic.ModelColumn(Of String, String)("ACTIVITYQUALIFIEDNAME_VALUE1", ACTIVITYQUALIFIEDNAME.VALUE1Column)
      Columns.Add(_ACTIVITYQUALIFIEDNAME_VALUE1Column)

      _ACTIVITYQUALIFIEDNAME_VALUE2Column = New Generic.ModelColumn(Of String, String)("ACTIVITYQUALIFIEDNAME_VALUE2", ACTIVITYQUALIFIEDNAME.VALUE2Column)
      Columns.Add(_ACTIVITYQUALIFIEDNAME_VALUE2Column)

      _ACTIVITYQUALIFIEDNAME_VALUEDBColumn = New Generic.ModelColumn(Of String, String)("ACTIVITYQUALIFIEDNAME_VALUEDB", ACTIVITYQUALIFIEDNAME.VALUEDBColumn)
      Columns.Add(_ACTIVITYQUALIFIEDNAME_VALUEDBColumn)

      _ACTIVITYQUALIFIEDNAME_VALUEFICColumn = New Generic.ModelColumn(Of String, String)("ACTIVITYQUALIFIEDNAME_VALUEFIC", ACTIVITYQUALIFIEDNAME.VALUEFICColumn)
      Columns.Add(_ACTIVITYQUALIFIEDNAME_VALUEFICColumn)

      _ACTIVITYQUALIFIEDNAME_VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String, String)("ACTIVITYQUALIFIEDNAME_VALUEINFOCONDPARAM", ACTIVITYQUALIFIEDNAME.VALUEINFOCONDPARAMColumn)
      Columns.Add(_ACTIVITYQUALIFIEDNAME_VALUEINFOCONDPARAMColumn)

      _ACTIVITYQUALIFIEDNAME_VALUEQMODEColumn = New Generic.ModelColumn(Of String, String)("ACTIVITYQUALIFIEDNAME_VALUEQMODE", ACTIVITYQUALIFIEDNAME.VALUEQMODEColumn)
      Columns.Add(_ACTIVITYQUALIFIEDNAME_VALUEQMODEColumn)

    End Sub

    ''' <summary>
    ''' The column properties only hand out the fields set in CreateColumns. WRAPWOFLRowView casts
    ''' its container to this class and reads and writes through them.
    ''' </summary>
    Public ReadOnly Property WRAPWOFL_BEZEICHNUNGColumn() As Generic.ModelColumn(Of String, String)
      Get
        Return _WRAPWOFL_BEZEICHNUNGColumn
      End Get
    End Property

    Public ReadOnly Property WRAPWOFL_COPYMODEColumn() As Generic.ModelColumn(Of Integer, Integer)
      Get
        Return _WRAPWOFL_COPYMODEColumn
      End Get
    End Property

    Public ReadOnly Property WRAPWOFL_DOMAINRESTRICTIONColumn() As Generic.ModelColumn(Of Integer, Integer)
      Get
        Return _WRAPWOFL_DOMAINRESTRICTIONColumn
      End Get
    End Property

    Public ReadOnly Property WRAPWOFL_PKEYColumn() As Generic.ModelColumn(Of String, String)
      Get
        Return _WRAPWOFL_PKEYColumn
      End Get
    End Property

    Public ReadOnly Property ACTIVITYQUALIFIEDNAME_VALUEColumn() As Generic.ModelColumn(Of String, String)
      Get
        Return _ACTIVITYQUALIFIEDNAME_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property ACTIVITYQUALIFIEDNAME_VALUE1Column() As Generic.ModelColumn(Of String, String)
      Get
        Return _ACTIVITYQUALIFIEDNAME_VALUE1Column
      End Get
    End Property

    Public ReadOnly Property ACTIVITYQUALIFIEDNAME_VALUE2Column() As Generic.ModelColumn(Of String, String)
      Get
        Return _ACTIVITYQUALIFIEDNAME_VALUE2Column
      End Get
    End Property

    Public ReadOnly Property ACTIVITYQUALIFIEDNAME_VALUEDBColumn() As Generic.ModelColumn(Of String, String)
      Get
        Return _ACTIVITYQUALIFIEDNAME_VALUEDBColumn
      End Get
    End Property

    Public ReadOnly Property ACTIVITYQUALIFIEDNAME_VALUEFICColumn() As Generic.ModelColumn(Of String, String)
      Get
        Return _ACTIVITYQUALIFIEDNAME_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property ACTIVITYQUALIFIEDNAME_VALUEINFOCONDPARAMColumn() As Generic.ModelColumn(Of String, String)
      Get
        Return _ACTIVITYQUALIFIEDNAME_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property ACTIVITYQUALIFIEDNAME_VALUEQMODEColumn() As Generic.ModelColumn(Of String, String)
      Get
        Return _ACTIVITYQUALIFIEDNAME_VALUEQMODEColumn
      End Get
    End Property

    ''' <summary>
    ''' New row
    ''' </summary>
    ''' <param name="innerRow">Inner Row</param>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      ' The inner row must be a WRAPWOFLRow; CType throws InvalidCastException for any other row
      ' type.
      Return New WRAPWOFLRowView(Me, CType(innerRow, WRAPWOFLTable.WRAPWOFLRow))
    End Function

    ''' <summary>
    ''' Reports WRAPWOFLRowView, the type that NewRow creates.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(WRAPWOFLRowView)
      End Get
    End Property

  End Class

End Namespace
