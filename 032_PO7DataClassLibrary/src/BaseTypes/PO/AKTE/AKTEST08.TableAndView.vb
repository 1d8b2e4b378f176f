' Completes AKTEST08View, whose constructors bind the view under the name AKTE_AKTEST08. The view
' is bound either to an AKTEST08Table directly or, through a relation, to a parent AKTE row, AKTE
' row view, AKTEST08 row or AKTEST08 row view. CreateColumns takes the AKTEST08 and LANDSL tables
' from the shared _tables lookup and wraps four AKTEST08 columns and five LANDSL columns as view
' columns. Each wrapped column is kept in a protected field that the row view's typed properties
' read. NewRow wraps each inner table row in an AKTEST08RowView, and RowType reports that same
' class.
Imports PatConstants
Imports Lib04

Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Collections.Generic


Namespace BaseTypes.PO.AKTE


  Partial Public Class AKTEST08View

#Region "Constructors"

    ''' <summary>
    ''' AKTEST08Table.CreateView picks this overload when it receives no parent row.
    ''' </summary>
    Public Sub New(ByVal mt As AKTEST08Table)

      MyBase.New("AKTE_AKTEST08", mt)

    End Sub

    ''' <summary>
    ''' The four parent-row overloads differ only in parameter type. CreateView picks one by testing
    ''' the runtime type of the parent row, and each forwards the same view name, the row and the
    ''' relation to the base.
    ''' </summary>
    Public Sub New(ByVal parentRow As AKTEView.AKTERowView, ByVal relation As ModelRelation)

      MyBase.New("AKTE_AKTEST08", parentRow, relation)

    End Sub

    Public Sub New(ByVal parentRow As AKTEView.AKTETable.AKTERow, ByVal relation As ModelRelation)

      MyBase.New("AKTE_AKTEST08", parentRow, relation)

    End Sub

    ''' <summary>
    ''' Taking an AKTEST08 row view as parent allows a view for a relation whose parent side is
    ''' itself an AKTEST08 row.
    ''' </summary>
    Public Sub New(ByVal parentRow As AKTEST08RowView, ByVal relation As ModelRelation)

      MyBase.New("AKTE_AKTEST08", parentRow, relation)

    End Sub

    Public Sub New(ByVal parentRow As AKTEST08Table.AKTEST08Row, ByVal relation As ModelRelation)

      MyBase.New("AKTE_AKTEST08", parentRow, relation)

    End Sub

#End Region

#Region "Columns"

    ''' <summary>
    ''' Requires _tables to hold an AKTEST08Table under the key AKTEST08 and a LANDSLTable under
    ''' LANDSL. An entry of another type makes the CType throw InvalidCastException.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      Dim mt As AKTEST08Table
      Dim ml As LANDSLTable

      mt = CType(_tables.Value("AKTEST08"), AKTEST08Table)
      ml = CType(_tables.Value("LANDSL"), LANDSLTable)

      ' Each view column gets a name prefixed with its source table, the source table column and
      ' two Nothing arguments; for example, table column DATUM becomes view column AKTEST08_DATUM.
      _AKTEST08_DATUMColumn = New ModelColumn(Of Date, Date)("AKTEST08_DATUM",
                                                             mt.DATUMColumn, Nothing,
                                                             Nothing)
      ' Only DATUM, ANMELDENUMMER, TEILPRIO and BELEGVORH are mapped. PKEY, REFPKEY, REFPKEYMAIN,
      ' IDX and the two user columns of AKTEST08 do not appear in the view.
      Columns.Add(_AKTEST08_DATUMColumn)

      _AKTEST08_ANMELDENUMMERColumn = New ModelColumn(Of String, String)("AKTEST08_ANMELDENUMMER",
                                                                         mt.ANMELDENUMMERColumn, Nothing,
                                                                         Nothing)
      Columns.Add(_AKTEST08_ANMELDENUMMERColumn)

      _AKTEST08_TEILPRIOColumn = New ModelColumn(Of Short, Short)("AKTEST08_TEILPRIO",
                                                                  mt.TEILPRIOColumn, Nothing,
                                                                  Nothing)
      Columns.Add(_AKTEST08_TEILPRIOColumn)

      _AKTEST08_BELEGVORHColumn = New ModelColumn(Of Short, Short)("AKTEST08_BELEGVORH",
                                                                  mt.BELEGVORHColumn, Nothing,
                                                                  Nothing)
      Columns.Add(_AKTEST08_BELEGVORHColumn)

      '**********
      '* LANDSL *
      '**********

      _LANDSL_VALUEColumn = New ModelColumn(Of String, String)("LANDSL_VALUE",
                                                               ml.VALUEColumn, Nothing, Nothing)
      ' From LANDSL only the five value columns are mapped; its PKEY, REFPKEY and IDX stay out of
      ' the view.
      Columns.Add(_LANDSL_VALUEColumn)

      _LANDSL_VALUEFICColumn = New ModelColumn(Of String, String)("LANDSL_VALUEFIC",
                                                                  ml.VALUEFICColumn, Nothing, Nothing)
      Columns.Add(_LANDSL_VALUEFICColumn)

      _LANDSL_VALUEQMODEColumn = New ModelColumn(Of String, String)("LANDSL_VALUEQMODE",
                                                                    ml.VALUEQMODEColumn, Nothing, Nothing)
      Columns.Add(_LANDSL_VALUEQMODEColumn)

      _LANDSL_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("LANDSL_VALUEINFOCONDPARAM",
                                                                            ml.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
      Columns.Add(_LANDSL_VALUEINFOCONDPARAMColumn)

      _LANDSL_VALUEDBColumn = New ModelColumn(Of String, String)("LANDSL_VALUEDB",
                                                                 ml.VALUEDBColumn, Nothing, Nothing)
      Columns.Add(_LANDSL_VALUEDBColumn)

    End Sub

    ''' <summary>
    ''' Each column field stays Nothing until CreateColumns runs. The row view's properties read
    ''' these fields through the public properties below, so they rely on CreateColumns having run
    ''' first.
    ''' </summary>
    Protected _AKTEST08_DATUMColumn As ModelColumn(Of Date, Date)
    Public ReadOnly Property AKTEST08_DATUMColumn() As ModelColumn(Of Date, Date)
      Get
        Return _AKTEST08_DATUMColumn
      End Get
    End Property

    Protected _AKTEST08_ANMELDENUMMERColumn As ModelColumn(Of String, String)
    Public ReadOnly Property AKTEST08_ANMELDENUMMERColumn() As ModelColumn(Of String, String)
      Get
        Return _AKTEST08_ANMELDENUMMERColumn
      End Get
    End Property

    Protected _AKTEST08_TEILPRIOColumn As ModelColumn(Of Short, Short)
    Public ReadOnly Property AKTEST08_TEILPRIOColumn() As ModelColumn(Of Short, Short)
      Get
        Return _AKTEST08_TEILPRIOColumn
      End Get
    End Property

    Protected _AKTEST08_BELEGVORHColumn As ModelColumn(Of Short, Short)
    Public ReadOnly Property AKTEST08_BELEGVORHColumn() As ModelColumn(Of Short, Short)
      Get
        Return _AKTEST08_BELEGVORHColumn
      End Get
    End Property


    Protected _LANDSL_VALUEColumn As ModelColumn(Of String, String)
    Public ReadOnly Property LANDSL_VALUEColumn() As ModelColumn(Of String, String)
      Get
        Return _LANDSL_VALUEColumn
      End Get
    End Property

    Protected _LANDSL_VALUEFICColumn As ModelColumn(Of String, String)
    Public ReadOnly Property LANDSL_VALUEFICColumn() As ModelColumn(Of String, String)
      Get
        Return _LANDSL_VALUEFICColumn
      End Get
    End Property

    Protected _LANDSL_VALUEQMODEColumn As ModelColumn(Of String, String)
    Public ReadOnly Property LANDSL_VALUEQMODEColumn() As ModelColumn(Of String, String)
      Get
        Return _LANDSL_VALUEQMODEColumn
      End Get
    End Property

    Protected _LANDSL_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Public ReadOnly Property LANDSL_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
      Get
        Return _LANDSL_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Protected _LANDSL_VALUEDBColumn As ModelColumn(Of String, String)
    Public ReadOnly Property LANDSL_VALUEDBColumn() As ModelColumn(Of String, String)
      Get
        Return _LANDSL_VALUEDBColumn
      End Get
    End Property

#End Region

#Region "Create/Get Row/Rows"

    ''' <summary>
    ''' The CType expects the base to pass an AKTEST08Row; any other inner row type throws
    ''' InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      Return New AKTEST08RowView(Me, CType(innerRow, AKTEST08Table.AKTEST08Row))
    End Function

#End Region

    ''' <summary>
    ''' Matches the type that NewRow creates.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As Type
      Get
        Return GetType(AKTEST08RowView)
      End Get
    End Property

  End Class


End Namespace
