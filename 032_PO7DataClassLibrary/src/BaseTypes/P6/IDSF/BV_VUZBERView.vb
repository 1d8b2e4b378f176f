' Builds the view over BV_VUZBERTable, which flattens its seven child tables into one set of
' string columns. The five constructors differ only in what the view is anchored to: the table
' itself, or a parent IDSF or BV_VUZBER row plus a relation. All five use the view name
' IDSF_BV_VUZBER. CreateColumns makes 52 view columns, each over one child-table column and named
' child_column, and read-only properties expose them. BV_VUZBERRowView gives each column a typed
' String property with a display name, and NewRow wraps every inner row in that type.
Imports System
Imports PatConstants

Imports ObroFen.Data
Imports ObroFen.Data.Collections.Generic
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Interfaces

Namespace BaseTypes.P6.IDSF

  Partial Public Class BV_VUZBERView
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' Root view over the table. BV_VUZBERTable.CreateView uses it when it gets no parent row.
    ''' </summary>
    Public Sub New(ByVal mt As BV_VUZBERTable)
      MyBase.New("IDSF_BV_VUZBER", mt)
    End Sub

    ''' <summary>
    ''' View anchored to an IDSF row view through the given relation. This matches the second branch
    ''' of BV_VUZBERTable.CreateView.
    ''' </summary>
    Public Sub New(ByVal parentRow As IDSFView.IDSFRowView, ByVal relation As ModelRelation)
      MyBase.New("IDSF_BV_VUZBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' View anchored to a plain IDSF table row. This matches the third branch of CreateView.
    ''' </summary>
    Public Sub New(ByVal parentRow As IDSFView.IDSFTable.IDSFRow, ByVal relation As ModelRelation)
      MyBase.New("IDSF_BV_VUZBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' View anchored to a row of another BV_VUZBER view. This matches the fourth branch of
    ''' CreateView.
    ''' </summary>
    Public Sub New(ByVal parentRow As BV_VUZBERRowView, ByVal relation As ModelRelation)
      MyBase.New("IDSF_BV_VUZBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' View anchored to a BV_VUZBERRow. This matches the last typed branch of CreateView before the
    ''' base fallback.
    ''' </summary>
    Public Sub New(ByVal parentRow As BV_VUZBERTable.BV_VUZBERRow, ByVal relation As ModelRelation)
      MyBase.New("IDSF_BV_VUZBER", parentRow, relation)
    End Sub

#Region "Column definitions"

    ''' <summary>
    ''' Backing fields for the VUZBER columns: VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and
    ''' VALUEDB. Only CreateColumns assigns these fields, so they are Nothing until it has run.
    ''' </summary>
    Protected _VUZBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _VUZBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _VUZBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _VUZBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _VUZBER_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' VUZLDBER group: the same five columns plus VALUE1 and VALUE2, which are the two that
    ''' BV_VUZBERRow.VUZLD clears on a code change.
    ''' </summary>
    Protected _VUZLDBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _VUZLDBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _VUZLDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _VUZLDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _VUZLDBER_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _VUZLDBER_VALUE1Column As ModelColumn(Of String, String)
    Protected _VUZLDBER_VALUE2Column As ModelColumn(Of String, String)
    ''' <summary>
    ''' VUZFIDBER group, the largest at eighteen fields: the shared five plus VALUE1 through
    ''' VALUE13, the thirteen that the VUZF setter resets.
    ''' </summary>
    Protected _VUZFIDBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _VUZFIDBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _VUZFIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _VUZFIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _VUZFIDBER_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _VUZFIDBER_VALUE1Column As ModelColumn(Of String, String)
    Protected _VUZFIDBER_VALUE2Column As ModelColumn(Of String, String)
    Protected _VUZFIDBER_VALUE3Column As ModelColumn(Of String, String)
    Protected _VUZFIDBER_VALUE4Column As ModelColumn(Of String, String)
    Protected _VUZFIDBER_VALUE5Column As ModelColumn(Of String, String)
    Protected _VUZFIDBER_VALUE6Column As ModelColumn(Of String, String)
    Protected _VUZFIDBER_VALUE7Column As ModelColumn(Of String, String)
    Protected _VUZFIDBER_VALUE8Column As ModelColumn(Of String, String)
    Protected _VUZFIDBER_VALUE9Column As ModelColumn(Of String, String)
    Protected _VUZFIDBER_VALUE10Column As ModelColumn(Of String, String)
    Protected _VUZFIDBER_VALUE11Column As ModelColumn(Of String, String)
    Protected _VUZFIDBER_VALUE12Column As ModelColumn(Of String, String)
    Protected _VUZFIDBER_VALUE13Column As ModelColumn(Of String, String)
    ''' <summary>
    ''' VUZUEBBER group: only the shared five columns, matching a setter that touches just VALUEDB
    ''' and VALUE.
    ''' </summary>
    Protected _VUZUEBBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _VUZUEBBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _VUZUEBBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _VUZUEBBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _VUZUEBBER_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' VUZUIDBER group: the shared five plus VALUE1, which the VUZU setter clears.
    ''' </summary>
    Protected _VUZUIDBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _VUZUIDBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _VUZUIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _VUZUIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _VUZUIDBER_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _VUZUIDBER_VALUE1Column As ModelColumn(Of String, String)
    ''' <summary>
    ''' VUZSUBBER group: only the shared five columns, like VUZBER and VUZUEBBER.
    ''' </summary>
    Protected _VUZSUBBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _VUZSUBBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _VUZSUBBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _VUZSUBBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _VUZSUBBER_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' VUZSUBMUIDBER group: the shared five plus VALUE1, which the VUZSUBMU setter clears.
    ''' </summary>
    Protected _VUZSUBMUIDBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _VUZSUBMUIDBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _VUZSUBMUIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _VUZSUBMUIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _VUZSUBMUIDBER_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _VUZSUBMUIDBER_VALUE1Column As ModelColumn(Of String, String)

    ''' <summary>
    ''' Takes the seven child tables out of _tables under the same names BV_VUZBERTable uses for its
    ''' children and relations, typing each one so its column fields can be reached. These locals
    ''' serve only as column sources below.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      Dim parentModelTableVUZBER As VUZBERTable = _tables("VUZBER")
      Dim parentModelTableVUZLDBER As VUZLDBERTable = _tables("VUZLDBER")
      Dim parentModelTableVUZFIDBER As VUZFIDBERTable = _tables("VUZFIDBER")
      Dim parentModelTableVUZUEBBER As VUZUEBBERTable = _tables("VUZUEBBER")
      Dim parentModelTableVUZUIDBER As VUZUIDBERTable = _tables("VUZUIDBER")
      Dim parentModelTableVUZSUBBER As VUZSUBBERTable = _tables("VUZSUBBER")
      Dim parentModelTableVUZSUBMUIDBER As VUZSUBMUIDBERTable = _tables("VUZSUBMUIDBER")

      ' Each view column is named child_column and takes the child table's column as its source.
      ' The two Nothing arguments are passed the same way in all 52 calls. Each column is added
      ' right after it is built, so Columns keeps this order.
      _VUZBER_VALUEColumn = New ModelColumn(Of String, String)("VUZBER_VALUE", parentModelTableVUZBER.VALUEColumn, Nothing, Nothing)
      Me.Columns.Add(_VUZBER_VALUEColumn)
      _VUZBER_VALUEFICColumn = New ModelColumn(Of String, String)("VUZBER_VALUEFIC", parentModelTableVUZBER.VALUEFICColumn, Nothing, Nothing)
      Me.Columns.Add(_VUZBER_VALUEFICColumn)
      _VUZBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("VUZBER_VALUEQMODE", parentModelTableVUZBER.VALUEQMODEColumn, Nothing, Nothing)
      Me.Columns.Add(_VUZBER_VALUEQMODEColumn)
      _VUZBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("VUZBER_VALUEINFOCONDPARAM", parentModelTableVUZBER.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
      Me.Columns.Add(_VUZBER_VALUEINFOCONDPARAMColumn)
      _VUZBER_VALUEDBColumn = New ModelColumn(Of String, String)("VUZBER_VALUEDB", parentModelTableVUZBER.VALUEDBColumn, Nothing, Nothing)
      Me.Columns.Add(_VUZBER_VALUEDBColumn)
      ' VUZLDBER columns follow the VUZBER block, in the same five-column pattern plus VALUE1 and
      ' VALUE2 at the end.
      _VUZLDBER_VALUEColumn = New ModelColumn(Of String, String)("VUZLDBER_VALUE", parentModelTableVUZLDBER.VALUEColumn, Nothing, Nothing)
      Me.Columns.Add(_VUZLDBER_VALUEColumn)
      _VUZLDBER_VALUEFICColumn = New ModelColumn(Of String, String)("VUZLDBER_VALUEFIC", parentModelTableVUZLDBER.VALUEFICColumn, Nothing, Nothing)
      Me.Columns.Add(_VUZLDBER_VALUEFICColumn)
      _VUZLDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("VUZLDBER_VALUEQMODE", parentModelTableVUZLDBER.VALUEQMODEColumn, Nothing, Nothing)
      Me.Columns.Add(_VUZLDBER_VALUEQMODEColumn)
      _VUZLDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("VUZLDBER_VALUEINFOCONDPARAM", parentModelTableVUZLDBER.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
      Me.Columns.Add(_VUZLDBER_VALUEINFOCONDPARAMColumn)
      _VUZLDBER_VALUEDBColumn = New ModelColumn(Of String, String)("VUZLDBER_VALUEDB", parentModelTableVUZLDBER.VALUEDBColumn, Nothing, Nothing)
      Me.Columns.Add(_VUZLDBER_VALUEDBColumn)
      _VUZLDBER_VALUE1Column = New ModelColumn(Of String, String)("VUZLDBER_VALUE1", parentModelTableVUZLDBER.VALUE1Column, Nothing, Nothing)
      Me.Columns.Add(_VUZLDBER_VALUE1Column)
      _VUZLDBER_VALUE2Column = New ModelColumn(Of String, String)("VUZLDBER_VALUE2", parentModelTableVUZLDBER.VALUE2Column, Nothing, Nothing)
      Me.Columns.Add(_VUZLDBER_VALUE2Column)
      ' VUZFIDBER columns: the shared five, then VALUE1 to VALUE13 in ascending order, for
      ' eighteen entries in this block.
      _VUZFIDBER_VALUEColumn = New ModelColumn(Of String, String)("VUZFIDBER_VALUE", parentModelTableVUZFIDBER.VALUEColumn, Nothing, Nothing)
      Me.Columns.Add(_VUZFIDBER_VALUEColumn)
      _VUZFIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("VUZFIDBER_VALUEFIC", parentModelTableVUZFIDBER.VALUEFICColumn, Nothing, Nothing)
      Me.Columns.Add(_VUZFIDBER_VALUEFICColumn)
      _VUZFIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("VUZFIDBER_VALUEQMODE", parentModelTableVUZFIDBER.VALUEQMODEColumn, Nothing, Nothing)
      Me.Columns.Add(_VUZFIDBER_VALUEQMODEColumn)
      _VUZFIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("VUZFIDBER_VALUEINFOCONDPARAM", parentModelTableVUZFIDBER.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
      Me.Columns.Add(_VUZFIDBER_VALUEINFOCONDPARAMColumn)
      _VUZFIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("VUZFIDBER_VALUEDB", parentModelTableVUZFIDBER.VALUEDBColumn, Nothing, Nothing)
      Me.Columns.Add(_VUZFIDBER_VALUEDBColumn)
      _VUZFIDBER_VALUE1Column = New ModelColumn(Of String, String)("VUZFIDBER_VALUE1", parentModelTableVUZFIDBER.VALUE1Column, Nothing, Nothing)
      Me.Columns.Add(_VUZFIDBER_VALUE1Column)
      _VUZFIDBER_VALUE2Column = New ModelColumn(Of String, String)("VUZFIDBER_VALUE2", parentModelTableVUZFIDBER.VALUE2Column, Nothing, Nothing)
      Me.Columns.Add(_VUZFIDBER_VALUE2Column)
      _VUZFIDBER_VALUE3Column = New ModelColumn(Of String, String)("VUZFIDBER_VALUE3", parentModelTableVUZFIDBER.VALUE3Column, Nothing, Nothing)
      Me.Columns.Add(_VUZFIDBER_VALUE3Column)
      _VUZFIDBER_VALUE4Column = New ModelColumn(Of String, String)("VUZFIDBER_VALUE4", parentModelTableVUZFIDBER.VALUE4Column, Nothing, Nothing)
      Me.Columns.Add(_VUZFIDBER_VALUE4Column)
      _VUZFIDBER_VALUE5Column = New ModelColumn(Of String, String)("VUZFIDBER_VALUE5", parentModelTableVUZFIDBER.VALUE5Column, Nothing, Nothing)
      Me.Columns.Add(_VUZFIDBER_VALUE5Column)
      _VUZFIDBER_VALUE6Column = New ModelColumn(Of String, String)("VUZFIDBER_VALUE6", parentModelTableVUZFIDBER.VALUE6Column, Nothing, Nothing)
      Me.Columns.Add(_VUZFIDBER_VALUE6Column)
      _VUZFIDBER_VALUE7Column = New ModelColumn(Of String, String)("VUZFIDBER_VALUE7", parentModelTableVUZFIDBER.VALUE7Column, Nothing, Nothing)
      Me.Columns.Add(_VUZFIDBER_VALUE7Column)
      _VUZFIDBER_VALUE8Column = New ModelColumn(Of String, String)("VUZFIDBER_VALUE8", parentModelTableVUZFIDBER.VALUE8Column, Nothing, Nothing)
      Me.Columns.Add(_VUZFIDBER_VALUE8Column)
      _VUZFIDBER_VALUE9Column = New ModelColumn(Of String, String)("VUZFIDBER_VALUE9", parentModelTableVUZFIDBER.VALUE9Column, Nothing, Nothing)
      Me.Columns.Add(_VUZFIDBER_VALUE9Column)
      _VUZFIDBER_VALUE10Column = New ModelColumn(Of String, String)("VUZFIDBER_VALUE10", parentModelTableVUZFIDBER.VALUE10Column, Nothing, Nothing)
      Me.Columns.Add(_VUZFIDBER_VALUE10Column)
      _VUZFIDBER_VALUE11Column = New ModelColumn(Of String, String)("VUZFIDBER_VALUE11", parentModelTableVUZFIDBER.VALUE11Column, Nothing, Nothing)
      Me.Columns.Add(_VUZFIDBER_VALUE11Column)
      _VUZFIDBER_VALUE12Column = New ModelColumn(Of String, String)("VUZFIDBER_VALUE12", parentModelTableVUZFIDBER.VALUE12Column, Nothing, Nothing)
      Me.Columns.Add(_VUZFIDBER_VALUE12Column)
      _VUZFIDBER_VALUE13Column = New ModelColumn(Of String, String)("VUZFIDBER_VALUE13", parentModelTableVUZFIDBER.VALUE13Column, Nothing, Nothing)
      Me.Columns.Add(_VUZFIDBER_VALUE13Column)
      ' VUZUEBBER columns: just the shared five.
      _VUZUEBBER_VALUEColumn = New ModelColumn(Of String, String)("VUZUEBBER_VALUE", parentModelTableVUZUEBBER.VALUEColumn, Nothing, Nothing)
      Me.Columns.Add(_VUZUEBBER_VALUEColumn)
      _VUZUEBBER_VALUEFICColumn = New ModelColumn(Of String, String)("VUZUEBBER_VALUEFIC", parentModelTableVUZUEBBER.VALUEFICColumn, Nothing, Nothing)
      Me.Columns.Add(_VUZUEBBER_VALUEFICColumn)
      _VUZUEBBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("VUZUEBBER_VALUEQMODE", parentModelTableVUZUEBBER.VALUEQMODEColumn, Nothing, Nothing)
      Me.Columns.Add(_VUZUEBBER_VALUEQMODEColumn)
      _VUZUEBBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("VUZUEBBER_VALUEINFOCONDPARAM", parentModelTableVUZUEBBER.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
      Me.Columns.Add(_VUZUEBBER_VALUEINFOCONDPARAMColumn)
      _VUZUEBBER_VALUEDBColumn = New ModelColumn(Of String, String)("VUZUEBBER_VALUEDB", parentModelTableVUZUEBBER.VALUEDBColumn, Nothing, Nothing)
      Me.Columns.Add(_VUZUEBBER_VALUEDBColumn)
      ' VUZUIDBER columns: the shared five plus VALUE1.
      _VUZUIDBER_VALUEColumn = New ModelColumn(Of String, String)("VUZUIDBER_VALUE", parentModelTableVUZUIDBER.VALUEColumn, Nothing, Nothing)
      Me.Columns.Add(_VUZUIDBER_VALUEColumn)
      _VUZUIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("VUZUIDBER_VALUEFIC", parentModelTableVUZUIDBER.VALUEFICColumn, Nothing, Nothing)
      Me.Columns.Add(_VUZUIDBER_VALUEFICColumn)
      _VUZUIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("VUZUIDBER_VALUEQMODE", parentModelTableVUZUIDBER.VALUEQMODEColumn, Nothing, Nothing)
      Me.Columns.Add(_VUZUIDBER_VALUEQMODEColumn)
      _VUZUIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("VUZUIDBER_VALUEINFOCONDPARAM", parentModelTableVUZUIDBER.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
      Me.Columns.Add(_VUZUIDBER_VALUEINFOCONDPARAMColumn)
      _VUZUIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("VUZUIDBER_VALUEDB", parentModelTableVUZUIDBER.VALUEDBColumn, Nothing, Nothing)
      Me.Columns.Add(_VUZUIDBER_VALUEDBColumn)
      _VUZUIDBER_VALUE1Column = New ModelColumn(Of String, String)("VUZUIDBER_VALUE1", parentModelTableVUZUIDBER.VALUE1Column, Nothing, Nothing)
      Me.Columns.Add(_VUZUIDBER_VALUE1Column)
      ' VUZSUBBER columns: just the shared five.
      _VUZSUBBER_VALUEColumn = New ModelColumn(Of String, String)("VUZSUBBER_VALUE", parentModelTableVUZSUBBER.VALUEColumn, Nothing, Nothing)
      Me.Columns.Add(_VUZSUBBER_VALUEColumn)
      _VUZSUBBER_VALUEFICColumn = New ModelColumn(Of String, String)("VUZSUBBER_VALUEFIC", parentModelTableVUZSUBBER.VALUEFICColumn, Nothing, Nothing)
      Me.Columns.Add(_VUZSUBBER_VALUEFICColumn)
      _VUZSUBBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("VUZSUBBER_VALUEQMODE", parentModelTableVUZSUBBER.VALUEQMODEColumn, Nothing, Nothing)
      Me.Columns.Add(_VUZSUBBER_VALUEQMODEColumn)
      _VUZSUBBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("VUZSUBBER_VALUEINFOCONDPARAM", parentModelTableVUZSUBBER.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
      Me.Columns.Add(_VUZSUBBER_VALUEINFOCONDPARAMColumn)
      _VUZSUBBER_VALUEDBColumn = New ModelColumn(Of String, String)("VUZSUBBER_VALUEDB", parentModelTableVUZSUBBER.VALUEDBColumn, Nothing, Nothing)
      Me.Columns.Add(_VUZSUBBER_VALUEDBColumn)
      ' VUZSUBMUIDBER columns close the list with the shared five plus VALUE1, which brings the
      ' total to 52.
      _VUZSUBMUIDBER_VALUEColumn = New ModelColumn(Of String, String)("VUZSUBMUIDBER_VALUE", parentModelTableVUZSUBMUIDBER.VALUEColumn, Nothing, Nothing)
      Me.Columns.Add(_VUZSUBMUIDBER_VALUEColumn)
      _VUZSUBMUIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("VUZSUBMUIDBER_VALUEFIC", parentModelTableVUZSUBMUIDBER.VALUEFICColumn, Nothing, Nothing)
      Me.Columns.Add(_VUZSUBMUIDBER_VALUEFICColumn)
      _VUZSUBMUIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("VUZSUBMUIDBER_VALUEQMODE", parentModelTableVUZSUBMUIDBER.VALUEQMODEColumn, Nothing, Nothing)
      Me.Columns.Add(_VUZSUBMUIDBER_VALUEQMODEColumn)
      _VUZSUBMUIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("VUZSUBMUIDBER_VALUEINFOCONDPARAM", parentModelTableVUZSUBMUIDBER.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
      Me.Columns.Add(_VUZSUBMUIDBER_VALUEINFOCONDPARAMColumn)
      _VUZSUBMUIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("VUZSUBMUIDBER_VALUEDB", parentModelTableVUZSUBMUIDBER.VALUEDBColumn, Nothing, Nothing)
      Me.Columns.Add(_VUZSUBMUIDBER_VALUEDBColumn)
      _VUZSUBMUIDBER_VALUE1Column = New ModelColumn(Of String, String)("VUZSUBMUIDBER_VALUE1", parentModelTableVUZSUBMUIDBER.VALUE1Column, Nothing, Nothing)
      Me.Columns.Add(_VUZSUBMUIDBER_VALUE1Column)
    End Sub

    ''' <summary>
    ''' Read-only accessors that return the backing fields. Each returns Nothing if read before
    ''' CreateColumns has run. The row view's typed properties go through these accessors rather
    ''' than the fields.
    ''' </summary>
    Public ReadOnly Property [VUZBER_VALUEColumn]() As ModelColumn(Of String, String)
      Get
        Return _VUZBER_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property [VUZBER_VALUEFICColumn]() As ModelColumn(Of String, String)
      Get
        Return _VUZBER_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property [VUZBER_VALUEQMODEColumn]() As ModelColumn(Of String, String)
      Get
        Return _VUZBER_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property [VUZBER_VALUEINFOCONDPARAMColumn]() As ModelColumn(Of String, String)
      Get
        Return _VUZBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property [VUZBER_VALUEDBColumn]() As ModelColumn(Of String, String)
      Get
        Return _VUZBER_VALUEDBColumn
      End Get
    End Property

    ''' <summary>
    ''' Accessors for the VUZLDBER group, in the same order as CreateColumns.
    ''' </summary>
    Public ReadOnly Property [VUZLDBER_VALUEColumn]() As ModelColumn(Of String, String)
      Get
        Return _VUZLDBER_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property [VUZLDBER_VALUEFICColumn]() As ModelColumn(Of String, String)
      Get
        Return _VUZLDBER_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property [VUZLDBER_VALUEQMODEColumn]() As ModelColumn(Of String, String)
      Get
        Return _VUZLDBER_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property [VUZLDBER_VALUEINFOCONDPARAMColumn]() As ModelColumn(Of String, String)
      Get
        Return _VUZLDBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property [VUZLDBER_VALUEDBColumn]() As ModelColumn(Of String, String)
      Get
        Return _VUZLDBER_VALUEDBColumn
      End Get
    End Property

    Public ReadOnly Property [VUZLDBER_VALUE1Column]() As ModelColumn(Of String, String)
      Get
        Return _VUZLDBER_VALUE1Column
      End Get
    End Property

    Public ReadOnly Property [VUZLDBER_VALUE2Column]() As ModelColumn(Of String, String)
      Get
        Return _VUZLDBER_VALUE2Column
      End Get
    End Property

    ''' <summary>
    ''' Accessors for the eighteen VUZFIDBER columns, the shared five first and then VALUE1 to
    ''' VALUE13.
    ''' </summary>
    Public ReadOnly Property [VUZFIDBER_VALUEColumn]() As ModelColumn(Of String, String)
      Get
        Return _VUZFIDBER_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property [VUZFIDBER_VALUEFICColumn]() As ModelColumn(Of String, String)
      Get
        Return _VUZFIDBER_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property [VUZFIDBER_VALUEQMODEColumn]() As ModelColumn(Of String, String)
      Get
        Return _VUZFIDBER_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property [VUZFIDBER_VALUEINFOCONDPARAMColumn]() As ModelColumn(Of String, String)
      Get
        Return _VUZFIDBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property [VUZFIDBER_VALUEDBColumn]() As ModelColumn(Of String, String)
      Get
        Return _VUZFIDBER_VALUEDBColumn
      End Get
    End Property

    Public ReadOnly Property [VUZFIDBER_VALUE1Column]() As ModelColumn(Of String, String)
      Get
        Return _VUZFIDBER_VALUE1Column
      End Get
    End Property

    Public ReadOnly Property [VUZFIDBER_VALUE2Column]() As ModelColumn(Of String, String)
      Get
        Return _VUZFIDBER_VALUE2Column
      End Get
    End Property

    Public ReadOnly Property [VUZFIDBER_VALUE3Column]() As ModelColumn(Of String, String)
      Get
        Return _VUZFIDBER_VALUE3Column
      End Get
    End Property

    Public ReadOnly Property [VUZFIDBER_VALUE4Column]() As ModelColumn(Of String, String)
      Get
        Return _VUZFIDBER_VALUE4Column
      End Get
    End Property

    Public ReadOnly Property [VUZFIDBER_VALUE5Column]() As ModelColumn(Of String, String)
      Get
        Return _VUZFIDBER_VALUE5Column
      End Get
    End Property

    Public ReadOnly Property [VUZFIDBER_VALUE6Column]() As ModelColumn(Of String, String)
      Get
        Return _VUZFIDBER_VALUE6Column
      End Get
    End Property

    Public ReadOnly Property [VUZFIDBER_VALUE7Column]() As ModelColumn(Of String, String)
      Get
        Return _VUZFIDBER_VALUE7Column
      End Get
    End Property

    Public ReadOnly Property [VUZFIDBER_VALUE8Column]() As ModelColumn(Of String, String)
      Get
        Return _VUZFIDBER_VALUE8Column
      End Get
    End Property

    Public ReadOnly Property [VUZFIDBER_VALUE9Column]() As ModelColumn(Of String, String)
      Get
        Return _VUZFIDBER_VALUE9Column
      End Get
    End Property

    Public ReadOnly Property [VUZFIDBER_VALUE10Column]() As ModelColumn(Of String, String)
      Get
        Return _VUZFIDBER_VALUE10Column
      End Get
    End Property

    Public ReadOnly Property [VUZFIDBER_VALUE11Column]() As ModelColumn(Of String, String)
      Get
        Return _VUZFIDBER_VALUE11Column
      End Get
    End Property

    Public ReadOnly Property [VUZFIDBER_VALUE12Column]() As ModelColumn(Of String, String)
      Get
        Return _VUZFIDBER_VALUE12Column
      End Get
    End Property

    Public ReadOnly Property [VUZFIDBER_VALUE13Column]() As ModelColumn(Of String, String)
      Get
        Return _VUZFIDBER_VALUE13Column
      End Get
    End Property

    ''' <summary>
    ''' Accessors for the VUZUEBBER group.
    ''' </summary>
    Public ReadOnly Property [VUZUEBBER_VALUEColumn]() As ModelColumn(Of String, String)
      Get
        Return _VUZUEBBER_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property [VUZUEBBER_VALUEFICColumn]() As ModelColumn(Of String, String)
      Get
        Return _VUZUEBBER_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property [VUZUEBBER_VALUEQMODEColumn]() As ModelColumn(Of String, String)
      Get
        Return _VUZUEBBER_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property [VUZUEBBER_VALUEINFOCONDPARAMColumn]() As ModelColumn(Of String, String)
      Get
        Return _VUZUEBBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property [VUZUEBBER_VALUEDBColumn]() As ModelColumn(Of String, String)
      Get
        Return _VUZUEBBER_VALUEDBColumn
      End Get
    End Property

    ''' <summary>
    ''' Accessors for the VUZUIDBER group, ending with VALUE1.
    ''' </summary>
    Public ReadOnly Property [VUZUIDBER_VALUEColumn]() As ModelColumn(Of String, String)
      Get
        Return _VUZUIDBER_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property [VUZUIDBER_VALUEFICColumn]() As ModelColumn(Of String, String)
      Get
        Return _VUZUIDBER_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property [VUZUIDBER_VALUEQMODEColumn]() As ModelColumn(Of String, String)
      Get
        Return _VUZUIDBER_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property [VUZUIDBER_VALUEINFOCONDPARAMColumn]() As ModelColumn(Of String, String)
      Get
        Return _VUZUIDBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property [VUZUIDBER_VALUEDBColumn]() As ModelColumn(Of String, String)
      Get
        Return _VUZUIDBER_VALUEDBColumn
      End Get
    End Property

    Public ReadOnly Property [VUZUIDBER_VALUE1Column]() As ModelColumn(Of String, String)
      Get
        Return _VUZUIDBER_VALUE1Column
      End Get
    End Property

    ''' <summary>
    ''' Accessors for the VUZSUBBER group.
    ''' </summary>
    Public ReadOnly Property [VUZSUBBER_VALUEColumn]() As ModelColumn(Of String, String)
      Get
        Return _VUZSUBBER_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property [VUZSUBBER_VALUEFICColumn]() As ModelColumn(Of String, String)
      Get
        Return _VUZSUBBER_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property [VUZSUBBER_VALUEQMODEColumn]() As ModelColumn(Of String, String)
      Get
        Return _VUZSUBBER_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property [VUZSUBBER_VALUEINFOCONDPARAMColumn]() As ModelColumn(Of String, String)
      Get
        Return _VUZSUBBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property [VUZSUBBER_VALUEDBColumn]() As ModelColumn(Of String, String)
      Get
        Return _VUZSUBBER_VALUEDBColumn
      End Get
    End Property

    ''' <summary>
    ''' Accessors for the VUZSUBMUIDBER group, the last block.
    ''' </summary>
    Public ReadOnly Property [VUZSUBMUIDBER_VALUEColumn]() As ModelColumn(Of String, String)
      Get
        Return _VUZSUBMUIDBER_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property [VUZSUBMUIDBER_VALUEFICColumn]() As ModelColumn(Of String, String)
      Get
        Return _VUZSUBMUIDBER_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property [VUZSUBMUIDBER_VALUEQMODEColumn]() As ModelColumn(Of String, String)
      Get
        Return _VUZSUBMUIDBER_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property [VUZSUBMUIDBER_VALUEINFOCONDPARAMColumn]() As ModelColumn(Of String, String)
      Get
        Return _VUZSUBMUIDBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property [VUZSUBMUIDBER_VALUEDBColumn]() As ModelColumn(Of String, String)
      Get
        Return _VUZSUBMUIDBER_VALUEDBColumn
      End Get
    End Property

    Public ReadOnly Property [VUZSUBMUIDBER_VALUE1Column]() As ModelColumn(Of String, String)
      Get
        Return _VUZSUBMUIDBER_VALUE1Column
      End Get
    End Property

#End Region

    ''' <summary>
    ''' Wraps each inner row in a BV_VUZBERRowView and passes Me with it. The row view's properties
    ''' then cast _container to BV_VUZBERView to find their columns.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      Return New BV_VUZBERRowView(Me, innerRow)
    End Function

    ''' <summary>
    ''' Reports BV_VUZBERRowView, the same type NewRow creates.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(BV_VUZBERRowView)
      End Get
    End Property

#Region "View Row definition"

    Partial Public Class BV_VUZBERRowView
      Inherits ObroFen.Data.ModelRowView

#Region "Typed columns"

      ''' <summary>
      ''' VALUE column of the VUZBER child, labelled VUZBER_DESC, the same text that
      ''' BV_VUZBERRow.VUZ_DESC returns. Every property in this class uses the same cast, so a row
      ''' whose container is not a BV_VUZBERView throws InvalidCastException.
      ''' </summary>
      <System.ComponentModel.DisplayName("VUZBER_DESC")> _
      Public Property VUZBER_VALUE() As String
        Get
          ' The value comes from the view column built over the VUZBER table's VALUE column in
          ' CreateColumns.
          Return [Get](Of String)(CType(_container, BV_VUZBERView).VUZBER_VALUEColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(CType(_container, BV_VUZBERView).VUZBER_VALUEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The display name equals the property name. In each group only VALUE (as _DESC) and VALUEDB
      ''' (as the bare child name) get different labels.
      ''' </summary>
      <System.ComponentModel.DisplayName("VUZBER_VALUEFIC")> _
      Public Property VUZBER_VALUEFIC() As String
        Get
          Return [Get](Of String)(CType(_container, BV_VUZBERView).VUZBER_VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(CType(_container, BV_VUZBERView).VUZBER_VALUEFICColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Nothing in BV_VUZBERRow writes this column, so it keeps its content when the VUZ code
      ''' changes.
      ''' </summary>
      <System.ComponentModel.DisplayName("VUZBER_VALUEQMODE")> _
      Public Property VUZBER_VALUEQMODE() As String
        Get
          Return [Get](Of String)(CType(_container, BV_VUZBERView).VUZBER_VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(CType(_container, BV_VUZBERView).VUZBER_VALUEQMODEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Like VALUEQMODE, this column is left alone by the code setters in BV_VUZBERRow.
      ''' </summary>
      <System.ComponentModel.DisplayName("VUZBER_VALUEINFOCONDPARAM")> _
      Public Property VUZBER_VALUEINFOCONDPARAM() As String
        Get
          Return [Get](Of String)(CType(_container, BV_VUZBERView).VUZBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(CType(_container, BV_VUZBERView).VUZBER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Labelled with the bare child name VUZBER. This is the code column that BV_VUZBERRow.VUZ
      ''' reads and writes.
      ''' </summary>
      <System.ComponentModel.DisplayName("VUZBER")> _
      Public Property VUZBER_VALUEDB() As String
        Get
          Return [Get](Of String)(CType(_container, BV_VUZBERView).VUZBER_VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          ' This setter only calls [Set] on this one column. The copy of the code into VALUE
          ' happens in BV_VUZBERRow.VUZ.
          [Set](Of String)(CType(_container, BV_VUZBERView).VUZBER_VALUEDBColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The VUZLDBER group starts here with its VALUE column, labelled VUZLDBER_DESC, which
      ''' BV_VUZBERRow.VUZLD_DESC also returns.
      ''' </summary>
      <System.ComponentModel.DisplayName("VUZLDBER_DESC")> _
      Public Property VUZLDBER_VALUE() As String
        Get
          Return [Get](Of String)(CType(_container, BV_VUZBERView).VUZLDBER_VALUEColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(CType(_container, BV_VUZBERView).VUZLDBER_VALUEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' This column is not written by the VUZLD setter.
      ''' </summary>
      <System.ComponentModel.DisplayName("VUZLDBER_VALUEFIC")> _
      Public Property VUZLDBER_VALUEFIC() As String
        Get
          Return [Get](Of String)(CType(_container, BV_VUZBERView).VUZLDBER_VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(CType(_container, BV_VUZBERView).VUZLDBER_VALUEFICColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The VUZLD setter leaves this column alone as well.
      ''' </summary>
      <System.ComponentModel.DisplayName("VUZLDBER_VALUEQMODE")> _
      Public Property VUZLDBER_VALUEQMODE() As String
        Get
          Return [Get](Of String)(CType(_container, BV_VUZBERView).VUZLDBER_VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(CType(_container, BV_VUZBERView).VUZLDBER_VALUEQMODEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' This column is likewise untouched by BV_VUZBERRow code setters.
      ''' </summary>
      <System.ComponentModel.DisplayName("VUZLDBER_VALUEINFOCONDPARAM")> _
      Public Property VUZLDBER_VALUEINFOCONDPARAM() As String
        Get
          Return [Get](Of String)(CType(_container, BV_VUZBERView).VUZLDBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(CType(_container, BV_VUZBERView).VUZLDBER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Code column for VUZLDBER, labelled VUZLDBER. It matches BV_VUZBERRow.VUZLD.
      ''' </summary>
      <System.ComponentModel.DisplayName("VUZLDBER")> _
      Public Property VUZLDBER_VALUEDB() As String
        Get
          Return [Get](Of String)(CType(_container, BV_VUZBERView).VUZLDBER_VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          ' This setter writes only VALUEDB. The copy into VALUE and the reset of VALUE1 and
          ' VALUE2 happen only in BV_VUZBERRow.VUZLD.
          [Set](Of String)(CType(_container, BV_VUZBERView).VUZLDBER_VALUEDBColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The first of the two columns that VUZLD resets to Nothing when the code changes.
      ''' </summary>
      <System.ComponentModel.DisplayName("VUZLDBER_VALUE1")> _
      Public Property VUZLDBER_VALUE1() As String
        Get
          Return [Get](Of String)(CType(_container, BV_VUZBERView).VUZLDBER_VALUE1Column)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(CType(_container, BV_VUZBERView).VUZLDBER_VALUE1Column, value)
        End Set
      End Property

      ''' <summary>
      ''' The second column that VUZLD resets. A value written here survives only until the next
      ''' real code change made through that setter.
      ''' </summary>
      <System.ComponentModel.DisplayName("VUZLDBER_VALUE2")> _
      Public Property VUZLDBER_VALUE2() As String
        Get
          Return [Get](Of String)(CType(_container, BV_VUZBERView).VUZLDBER_VALUE2Column)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(CType(_container, BV_VUZBERView).VUZLDBER_VALUE2Column, value)
        End Set
      End Property

      ''' <summary>
      ''' The VUZFIDBER group starts here with its VALUE column, labelled VUZFIDBER_DESC, which
      ''' VUZF_DESC also returns.
      ''' </summary>
      <System.ComponentModel.DisplayName("VUZFIDBER_DESC")> _
      Public Property VUZFIDBER_VALUE() As String
        Get
          Return [Get](Of String)(CType(_container, BV_VUZBERView).VUZFIDBER_VALUEColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(CType(_container, BV_VUZBERView).VUZFIDBER_VALUEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The VUZF setter does not write this column.
      ''' </summary>
      <System.ComponentModel.DisplayName("VUZFIDBER_VALUEFIC")> _
      Public Property VUZFIDBER_VALUEFIC() As String
        Get
          Return [Get](Of String)(CType(_container, BV_VUZBERView).VUZFIDBER_VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(CType(_container, BV_VUZBERView).VUZFIDBER_VALUEFICColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The VUZF setter leaves this column alone too.
      ''' </summary>
      <System.ComponentModel.DisplayName("VUZFIDBER_VALUEQMODE")> _
      Public Property VUZFIDBER_VALUEQMODE() As String
        Get
          Return [Get](Of String)(CType(_container, BV_VUZBERView).VUZFIDBER_VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(CType(_container, BV_VUZBERView).VUZFIDBER_VALUEQMODEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' This column is untouched by BV_VUZBERRow code setters.
      ''' </summary>
      <System.ComponentModel.DisplayName("VUZFIDBER_VALUEINFOCONDPARAM")> _
      Public Property VUZFIDBER_VALUEINFOCONDPARAM() As String
        Get
          Return [Get](Of String)(CType(_container, BV_VUZBERView).VUZFIDBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(CType(_container, BV_VUZBERView).VUZFIDBER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Code column for VUZFIDBER, labelled VUZFIDBER. It matches BV_VUZBERRow.VUZF.
      ''' </summary>
      <System.ComponentModel.DisplayName("VUZFIDBER")> _
      Public Property VUZFIDBER_VALUEDB() As String
        Get
          Return [Get](Of String)(CType(_container, BV_VUZBERView).VUZFIDBER_VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          ' This setter writes only VALUEDB. Copying into VALUE and clearing VALUE1 to VALUE13
          ' belong to BV_VUZBERRow.VUZF.
          [Set](Of String)(CType(_container, BV_VUZBERView).VUZFIDBER_VALUEDBColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' VALUE1 to VALUE13 of this group are the thirteen columns that BV_VUZBERRow.VUZF resets to
      ''' Nothing when the code really changes.
      ''' </summary>
      <System.ComponentModel.DisplayName("VUZFIDBER_VALUE1")> _
      Public Property VUZFIDBER_VALUE1() As String
        Get
          Return [Get](Of String)(CType(_container, BV_VUZBERView).VUZFIDBER_VALUE1Column)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(CType(_container, BV_VUZBERView).VUZFIDBER_VALUE1Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VUZFIDBER_VALUE2")> _
      Public Property VUZFIDBER_VALUE2() As String
        Get
          Return [Get](Of String)(CType(_container, BV_VUZBERView).VUZFIDBER_VALUE2Column)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(CType(_container, BV_VUZBERView).VUZFIDBER_VALUE2Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VUZFIDBER_VALUE3")> _
      Public Property VUZFIDBER_VALUE3() As String
        Get
          Return [Get](Of String)(CType(_container, BV_VUZBERView).VUZFIDBER_VALUE3Column)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(CType(_container, BV_VUZBERView).VUZFIDBER_VALUE3Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VUZFIDBER_VALUE4")> _
      Public Property VUZFIDBER_VALUE4() As String
        Get
          Return [Get](Of String)(CType(_container, BV_VUZBERView).VUZFIDBER_VALUE4Column)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(CType(_container, BV_VUZBERView).VUZFIDBER_VALUE4Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VUZFIDBER_VALUE5")> _
      Public Property VUZFIDBER_VALUE5() As String
        Get
          Return [Get](Of String)(CType(_container, BV_VUZBERView).VUZFIDBER_VALUE5Column)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(CType(_container, BV_VUZBERView).VUZFIDBER_VALUE5Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VUZFIDBER_VALUE6")> _
      Public Property VUZFIDBER_VALUE6() As String
        Get
          Return [Get](Of String)(CType(_container, BV_VUZBERView).VUZFIDBER_VALUE6Column)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(CType(_container, BV_VUZBERView).VUZFIDBER_VALUE6Column, value)
        End Set
      End Property

      ''' <summary>
      ''' VALUE7 is in the middle of that cleared range, and its setter, like the others, writes one
      ''' column only.
      ''' </summary>
      <System.ComponentModel.DisplayName("VUZFIDBER_VALUE7")> _
      Public Property VUZFIDBER_VALUE7() As String
        Get
          Return [Get](Of String)(CType(_container, BV_VUZBERView).VUZFIDBER_VALUE7Column)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(CType(_container, BV_VUZBERView).VUZFIDBER_VALUE7Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VUZFIDBER_VALUE8")> _
      Public Property VUZFIDBER_VALUE8() As String
        Get
          Return [Get](Of String)(CType(_container, BV_VUZBERView).VUZFIDBER_VALUE8Column)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(CType(_container, BV_VUZBERView).VUZFIDBER_VALUE8Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VUZFIDBER_VALUE9")> _
      Public Property VUZFIDBER_VALUE9() As String
        Get
          Return [Get](Of String)(CType(_container, BV_VUZBERView).VUZFIDBER_VALUE9Column)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(CType(_container, BV_VUZBERView).VUZFIDBER_VALUE9Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VUZFIDBER_VALUE10")> _
      Public Property VUZFIDBER_VALUE10() As String
        Get
          Return [Get](Of String)(CType(_container, BV_VUZBERView).VUZFIDBER_VALUE10Column)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(CType(_container, BV_VUZBERView).VUZFIDBER_VALUE10Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VUZFIDBER_VALUE11")> _
      Public Property VUZFIDBER_VALUE11() As String
        Get
          Return [Get](Of String)(CType(_container, BV_VUZBERView).VUZFIDBER_VALUE11Column)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(CType(_container, BV_VUZBERView).VUZFIDBER_VALUE11Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VUZFIDBER_VALUE12")> _
      Public Property VUZFIDBER_VALUE12() As String
        Get
          Return [Get](Of String)(CType(_container, BV_VUZBERView).VUZFIDBER_VALUE12Column)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(CType(_container, BV_VUZBERView).VUZFIDBER_VALUE12Column, value)
        End Set
      End Property

      ''' <summary>
      ''' VALUE13 is the last column in the cleared range and the last VUZFIDBER property.
      ''' </summary>
      <System.ComponentModel.DisplayName("VUZFIDBER_VALUE13")> _
      Public Property VUZFIDBER_VALUE13() As String
        Get
          Return [Get](Of String)(CType(_container, BV_VUZBERView).VUZFIDBER_VALUE13Column)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(CType(_container, BV_VUZBERView).VUZFIDBER_VALUE13Column, value)
        End Set
      End Property

      ''' <summary>
      ''' The VUZUEBBER group starts here with its VALUE column, labelled VUZUEBBER_DESC, which
      ''' VUZUEB_DESC also returns.
      ''' </summary>
      <System.ComponentModel.DisplayName("VUZUEBBER_DESC")> _
      Public Property VUZUEBBER_VALUE() As String
        Get
          Return [Get](Of String)(CType(_container, BV_VUZBERView).VUZUEBBER_VALUEColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(CType(_container, BV_VUZBERView).VUZUEBBER_VALUEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The VUZUEB setter does not touch this column.
      ''' </summary>
      <System.ComponentModel.DisplayName("VUZUEBBER_VALUEFIC")> _
      Public Property VUZUEBBER_VALUEFIC() As String
        Get
          Return [Get](Of String)(CType(_container, BV_VUZBERView).VUZUEBBER_VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(CType(_container, BV_VUZBERView).VUZUEBBER_VALUEFICColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' This column is left alone by the VUZUEB setter.
      ''' </summary>
      <System.ComponentModel.DisplayName("VUZUEBBER_VALUEQMODE")> _
      Public Property VUZUEBBER_VALUEQMODE() As String
        Get
          Return [Get](Of String)(CType(_container, BV_VUZBERView).VUZUEBBER_VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(CType(_container, BV_VUZBERView).VUZUEBBER_VALUEQMODEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' No BV_VUZBERRow code setter writes this column.
      ''' </summary>
      <System.ComponentModel.DisplayName("VUZUEBBER_VALUEINFOCONDPARAM")> _
      Public Property VUZUEBBER_VALUEINFOCONDPARAM() As String
        Get
          Return [Get](Of String)(CType(_container, BV_VUZBERView).VUZUEBBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(CType(_container, BV_VUZBERView).VUZUEBBER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Code column for VUZUEBBER, labelled VUZUEBBER. It matches BV_VUZBERRow.VUZUEB.
      ''' </summary>
      <System.ComponentModel.DisplayName("VUZUEBBER")> _
      Public Property VUZUEBBER_VALUEDB() As String
        Get
          Return [Get](Of String)(CType(_container, BV_VUZBERView).VUZUEBBER_VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          ' Only VALUEDB is written here. The copy into VALUE is made by BV_VUZBERRow.VUZUEB, and
          ' this child has no VALUEn columns to clear.
          [Set](Of String)(CType(_container, BV_VUZBERView).VUZUEBBER_VALUEDBColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The VUZUIDBER group starts here with its VALUE column, labelled VUZUIDBER_DESC, which
      ''' VUZU_DESC also returns.
      ''' </summary>
      <System.ComponentModel.DisplayName("VUZUIDBER_DESC")> _
      Public Property VUZUIDBER_VALUE() As String
        Get
          Return [Get](Of String)(CType(_container, BV_VUZBERView).VUZUIDBER_VALUEColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(CType(_container, BV_VUZBERView).VUZUIDBER_VALUEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The VUZU setter does not touch this column.
      ''' </summary>
      <System.ComponentModel.DisplayName("VUZUIDBER_VALUEFIC")> _
      Public Property VUZUIDBER_VALUEFIC() As String
        Get
          Return [Get](Of String)(CType(_container, BV_VUZBERView).VUZUIDBER_VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(CType(_container, BV_VUZBERView).VUZUIDBER_VALUEFICColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' This column is left alone by the VUZU setter.
      ''' </summary>
      <System.ComponentModel.DisplayName("VUZUIDBER_VALUEQMODE")> _
      Public Property VUZUIDBER_VALUEQMODE() As String
        Get
          Return [Get](Of String)(CType(_container, BV_VUZBERView).VUZUIDBER_VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(CType(_container, BV_VUZBERView).VUZUIDBER_VALUEQMODEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' No BV_VUZBERRow code setter writes this column.
      ''' </summary>
      <System.ComponentModel.DisplayName("VUZUIDBER_VALUEINFOCONDPARAM")> _
      Public Property VUZUIDBER_VALUEINFOCONDPARAM() As String
        Get
          Return [Get](Of String)(CType(_container, BV_VUZBERView).VUZUIDBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(CType(_container, BV_VUZBERView).VUZUIDBER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Code column for VUZUIDBER, labelled VUZUIDBER. It matches BV_VUZBERRow.VUZU.
      ''' </summary>
      <System.ComponentModel.DisplayName("VUZUIDBER")> _
      Public Property VUZUIDBER_VALUEDB() As String
        Get
          Return [Get](Of String)(CType(_container, BV_VUZBERView).VUZUIDBER_VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          ' Only VALUEDB is written here. BV_VUZBERRow.VUZU is what also copies into VALUE and
          ' clears VALUE1.
          [Set](Of String)(CType(_container, BV_VUZBERView).VUZUIDBER_VALUEDBColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The single extra column of this child, which the VUZU setter resets to Nothing on a code
      ''' change.
      ''' </summary>
      <System.ComponentModel.DisplayName("VUZUIDBER_VALUE1")> _
      Public Property VUZUIDBER_VALUE1() As String
        Get
          Return [Get](Of String)(CType(_container, BV_VUZBERView).VUZUIDBER_VALUE1Column)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(CType(_container, BV_VUZBERView).VUZUIDBER_VALUE1Column, value)
        End Set
      End Property

      ''' <summary>
      ''' The VUZSUBBER group starts here with its VALUE column, labelled VUZSUBBER_DESC, which
      ''' VUZSUB_DESC also returns.
      ''' </summary>
      <System.ComponentModel.DisplayName("VUZSUBBER_DESC")> _
      Public Property VUZSUBBER_VALUE() As String
        Get
          Return [Get](Of String)(CType(_container, BV_VUZBERView).VUZSUBBER_VALUEColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(CType(_container, BV_VUZBERView).VUZSUBBER_VALUEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The VUZSUB setter does not touch this column.
      ''' </summary>
      <System.ComponentModel.DisplayName("VUZSUBBER_VALUEFIC")> _
      Public Property VUZSUBBER_VALUEFIC() As String
        Get
          Return [Get](Of String)(CType(_container, BV_VUZBERView).VUZSUBBER_VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(CType(_container, BV_VUZBERView).VUZSUBBER_VALUEFICColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' This column is left alone by the VUZSUB setter.
      ''' </summary>
      <System.ComponentModel.DisplayName("VUZSUBBER_VALUEQMODE")> _
      Public Property VUZSUBBER_VALUEQMODE() As String
        Get
          Return [Get](Of String)(CType(_container, BV_VUZBERView).VUZSUBBER_VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(CType(_container, BV_VUZBERView).VUZSUBBER_VALUEQMODEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' No BV_VUZBERRow code setter writes this column.
      ''' </summary>
      <System.ComponentModel.DisplayName("VUZSUBBER_VALUEINFOCONDPARAM")> _
      Public Property VUZSUBBER_VALUEINFOCONDPARAM() As String
        Get
          Return [Get](Of String)(CType(_container, BV_VUZBERView).VUZSUBBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(CType(_container, BV_VUZBERView).VUZSUBBER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Code column for VUZSUBBER, labelled VUZSUBBER. It matches BV_VUZBERRow.VUZSUB.
      ''' </summary>
      <System.ComponentModel.DisplayName("VUZSUBBER")> _
      Public Property VUZSUBBER_VALUEDB() As String
        Get
          Return [Get](Of String)(CType(_container, BV_VUZBERView).VUZSUBBER_VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          ' Only VALUEDB is written here. The copy into VALUE is made by BV_VUZBERRow.VUZSUB.
          [Set](Of String)(CType(_container, BV_VUZBERView).VUZSUBBER_VALUEDBColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The VUZSUBMUIDBER group starts here with its VALUE column, labelled VUZSUBMUIDBER_DESC,
      ''' which VUZSUBMU_DESC also returns.
      ''' </summary>
      <System.ComponentModel.DisplayName("VUZSUBMUIDBER_DESC")> _
      Public Property VUZSUBMUIDBER_VALUE() As String
        Get
          Return [Get](Of String)(CType(_container, BV_VUZBERView).VUZSUBMUIDBER_VALUEColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(CType(_container, BV_VUZBERView).VUZSUBMUIDBER_VALUEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The VUZSUBMU setter does not touch this column.
      ''' </summary>
      <System.ComponentModel.DisplayName("VUZSUBMUIDBER_VALUEFIC")> _
      Public Property VUZSUBMUIDBER_VALUEFIC() As String
        Get
          Return [Get](Of String)(CType(_container, BV_VUZBERView).VUZSUBMUIDBER_VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(CType(_container, BV_VUZBERView).VUZSUBMUIDBER_VALUEFICColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' This column is left alone by the VUZSUBMU setter.
      ''' </summary>
      <System.ComponentModel.DisplayName("VUZSUBMUIDBER_VALUEQMODE")> _
      Public Property VUZSUBMUIDBER_VALUEQMODE() As String
        Get
          Return [Get](Of String)(CType(_container, BV_VUZBERView).VUZSUBMUIDBER_VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(CType(_container, BV_VUZBERView).VUZSUBMUIDBER_VALUEQMODEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' No BV_VUZBERRow code setter writes this column.
      ''' </summary>
      <System.ComponentModel.DisplayName("VUZSUBMUIDBER_VALUEINFOCONDPARAM")> _
      Public Property VUZSUBMUIDBER_VALUEINFOCONDPARAM() As String
        Get
          Return [Get](Of String)(CType(_container, BV_VUZBERView).VUZSUBMUIDBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(CType(_container, BV_VUZBERView).VUZSUBMUIDBER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Code column for VUZSUBMUIDBER, labelled VUZSUBMUIDBER. It matches BV_VUZBERRow.VUZSUBMU.
      ''' </summary>
      <System.ComponentModel.DisplayName("VUZSUBMUIDBER")> _
      Public Property VUZSUBMUIDBER_VALUEDB() As String
        Get
          Return [Get](Of String)(CType(_container, BV_VUZBERView).VUZSUBMUIDBER_VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          ' Only VALUEDB is written here. BV_VUZBERRow.VUZSUBMU is what also copies into VALUE and
          ' clears VALUE1.
          [Set](Of String)(CType(_container, BV_VUZBERView).VUZSUBMUIDBER_VALUEDBColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The last column of the view, which the VUZSUBMU setter resets to Nothing when the code
      ''' changes.
      ''' </summary>
      <System.ComponentModel.DisplayName("VUZSUBMUIDBER_VALUE1")> _
      Public Property VUZSUBMUIDBER_VALUE1() As String
        Get
          Return [Get](Of String)(CType(_container, BV_VUZBERView).VUZSUBMUIDBER_VALUE1Column)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(CType(_container, BV_VUZBERView).VUZSUBMUIDBER_VALUE1Column, value)
        End Set
      End Property

#End Region

    End Class

#End Region

  End Class

End Namespace
