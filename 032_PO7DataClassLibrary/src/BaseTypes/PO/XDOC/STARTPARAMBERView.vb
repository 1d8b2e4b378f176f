' Gives typed access to STARTPARAMBER rows, both as a raw table and as a view that exposes five
' string fields under names prefixed with STARTPARAMBER_. STARTPARAMBERTable holds eight columns,
' builds STARTPARAMBERRow objects whose key is filled from the row identifier, and picks a view
' constructor in CreateView from the parent row's type. CreateColumns in the view pairs each view
' column with a table column, and NewRow wraps each table row in a STARTPARAMBERRowView. That row
' view reads and writes through those view columns, so its properties depend on CreateColumns
' having filled the fields.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Collections.Generic
Imports ObroFen.Data.Generic
Namespace BaseTypes.PO.XDOC
Partial Public Class STARTPARAMBERView
  Inherits ObroFen.Data.Specialized.ModelView

  ''' <summary>
  ''' These five fields are assigned only in CreateColumns, so they and the matching public
  ''' properties are Nothing until it has run.
  ''' </summary>
  Protected _STARTPARAMBER_VALUEColumn As ModelColumn(Of String, String)
  Protected _STARTPARAMBER_VALUEFICColumn As ModelColumn(Of String, String)
  Protected _STARTPARAMBER_VALUEQMODEColumn As ModelColumn(Of String, String)
  Protected _STARTPARAMBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
  Protected _STARTPARAMBER_VALUEDBColumn As ModelColumn(Of String, String)

  ''' <summary>
  ''' Builds a top-level view directly over a table; every constructor passes the same view name,
  ''' XDOC_STARTPARAMBER, to the base.
  ''' </summary>
  Sub New(mt As STARTPARAMBERTable)
    MyBase.New("XDOC_STARTPARAMBER", mt)
  End Sub

  ''' <summary>
  ''' The four parent-row overloads below build a child view reached through a relation; they match
  ''' the row types that CreateView checks.
  ''' </summary>
  Sub New(parentRow As XDOCView.XDOCRowView, relation As ModelRelation)
    MyBase.New("XDOC_STARTPARAMBER", parentRow, relation)
  End Sub
  Sub New(parentRow As XDOCView.XDOCTable.XDOCRow, relation As ModelRelation)
    MyBase.New("XDOC_STARTPARAMBER", parentRow, relation)
  End Sub
  Sub New(parentRow As STARTPARAMBERRowView, relation As ModelRelation)
    MyBase.New("XDOC_STARTPARAMBER", parentRow, relation)
  End Sub
  Sub New(parentRow As STARTPARAMBERTable.STARTPARAMBERRow, relation As ModelRelation)
    MyBase.New("XDOC_STARTPARAMBER", parentRow, relation)
  End Sub

  Protected Overrides Sub CreateColumns()
    ' The key matches the name the table passes to its base constructor; if the entry holds
    ' another table type, CType throws InvalidCastException.
    Dim mt = CType(_tables("STARTPARAMBER"), STARTPARAMBERTable)
    ' Each view column pairs a prefixed name with the table column it reads, so PKEY, REFPKEY and
    ' IDX are not exposed by the view.
    _STARTPARAMBER_VALUEColumn = New ModelColumn(Of String, String)("STARTPARAMBER_VALUE", mt.VALUEColumn)
    Columns.Add(_STARTPARAMBER_VALUEColumn)
    _STARTPARAMBER_VALUEFICColumn = New ModelColumn(Of String, String)("STARTPARAMBER_VALUEFIC", mt.VALUEFICColumn)
    Columns.Add(_STARTPARAMBER_VALUEFICColumn)
    _STARTPARAMBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("STARTPARAMBER_VALUEQMODE", mt.VALUEQMODEColumn)
    Columns.Add(_STARTPARAMBER_VALUEQMODEColumn)
    _STARTPARAMBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("STARTPARAMBER_VALUEINFOCONDPARAM", mt.VALUEINFOCONDPARAMColumn)
    Columns.Add(_STARTPARAMBER_VALUEINFOCONDPARAMColumn)
    _STARTPARAMBER_VALUEDBColumn = New ModelColumn(Of String, String)("STARTPARAMBER_VALUEDB", mt.VALUEDBColumn)
    Columns.Add(_STARTPARAMBER_VALUEDBColumn)
  End Sub

  Public ReadOnly Property STARTPARAMBER_VALUEColumn As ModelColumn(Of String, String)
    Get
      Return _STARTPARAMBER_VALUEColumn
    End Get
  End Property
  Public ReadOnly Property STARTPARAMBER_VALUEFICColumn As ModelColumn(Of String, String)
    Get
      Return _STARTPARAMBER_VALUEFICColumn
    End Get
  End Property
  Public ReadOnly Property STARTPARAMBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Get
      Return _STARTPARAMBER_VALUEQMODEColumn
    End Get
  End Property
  Public ReadOnly Property STARTPARAMBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Get
      Return _STARTPARAMBER_VALUEINFOCONDPARAMColumn
    End Get
  End Property
  Public ReadOnly Property STARTPARAMBER_VALUEDBColumn As ModelColumn(Of String, String)
    Get
      Return _STARTPARAMBER_VALUEDBColumn
    End Get
  End Property

  ''' <summary>
  ''' Wraps an inner table row in its typed row view; any row that is not a STARTPARAMBERRow makes
  ''' the cast throw InvalidCastException.
  ''' </summary>
  Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
    Return New STARTPARAMBERRowView(Me, CType(innerRow, STARTPARAMBERTable.STARTPARAMBERRow))
  End Function

  Public Overrides ReadOnly Property RowType As Type
    Get
      Return GetType(STARTPARAMBERRowView)
    End Get
  End Property

  ''' <summary>
  ''' Table type holding the stored fields, including the key, reference key and index that the view
  ''' leaves out.
  ''' </summary>
  Public Class STARTPARAMBERTable
    Inherits ObroFen.Data.Specialized.ModelTable

    ' row fields -------------------
    Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
    ''' <summary>
    ''' PKEYColumn above is the only column flagged IsPKey; REFPKEY and IDX are plain data columns
    ''' here.
    ''' </summary>
    Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
    Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
    Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
    Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
    Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
    Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
    Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")

    ''' <summary>
    ''' Columns are registered before InitClass runs; this parameterless form creates a table
    ''' without a parent and is what Clone uses.
    ''' </summary>
    Protected Sub New()
      MyBase.New("STARTPARAMBER")
      AddColumns()
      InitClass()
    End Sub
    Sub New(parentTable As XDOCView.XDOCTable)
      MyBase.New("STARTPARAMBER", parentTable)
      AddColumns()
      InitClass()
    End Sub

    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      ' Hands a fresh, parentless table to InitClone, which fills it from this one.
      Return InitClone(New STARTPARAMBERTable())
    End Function

    ''' <summary>
    ''' The order of the Add calls sets the column order: PKEY first, then REFPKEY, IDX and the five
    ''' value columns.
    ''' </summary>
    Protected Sub AddColumns()
      Columns.Add(PKEYColumn)
      Columns.Add(REFPKEYColumn)
      Columns.Add(IDXColumn)
      Columns.Add(VALUEColumn)
      Columns.Add(VALUEFICColumn)
      Columns.Add(VALUEQMODEColumn)
      Columns.Add(VALUEINFOCONDPARAMColumn)
      Columns.Add(VALUEDBColumn)
    End Sub

    ''' <summary>
    ''' Without a parent row the result is a top-level view; otherwise the first matching branch
    ''' wins, and unknown row types fall back to the base. For example, an XDOCRowView parent fails
    ''' the Nothing test, matches the second branch and gets the overload that takes an XDOCRowView
    ''' and the relation.
    ''' </summary>
    Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
      If parentRow Is Nothing Then
        Return New STARTPARAMBERView(Me)
      ElseIf TypeOf parentRow Is XDOCView.XDOCRowView Then
        Return New STARTPARAMBERView(CType(parentRow, XDOCView.XDOCRowView), parentRelation)
      ElseIf TypeOf parentRow Is XDOCView.XDOCTable.XDOCRow Then
        Return New STARTPARAMBERView(CType(parentRow, XDOCView.XDOCTable.XDOCRow), parentRelation)
      ElseIf TypeOf parentRow Is STARTPARAMBERRowView Then
        Return New STARTPARAMBERView(CType(parentRow, STARTPARAMBERRowView), parentRelation)
      ElseIf TypeOf parentRow Is STARTPARAMBERTable.STARTPARAMBERRow Then
        Return New STARTPARAMBERView(CType(parentRow, STARTPARAMBERTable.STARTPARAMBERRow), parentRelation)
      Else
        Return MyBase.CreateView(parentRelation, parentRow)
      End If
    End Function

    Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      ' Copies the row identifier into the primary key column, so each new row starts with a key
      ' equal to its identifier.
      result(PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function

    Public Overrides Function NewRow() As ModelRowBase
      ' The new row passes through InitRow before it is returned, so callers get it with its key
      ' already set.
      Return InitRow(New STARTPARAMBERRow(Me))
    End Function
    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(STARTPARAMBERRow)
      End Get
    End Property

    ''' <summary>
    ''' Marks this as a table, as distinct from other table kinds in the enumeration.
    ''' </summary>
    Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
      Get
        Return PatConstants.enumTableKind.Table
      End Get
    End Property

    ''' <summary>
    ''' Typed row: every property casts _container to STARTPARAMBERTable on each access, so a row
    ''' held by another table type throws on get or set.
    ''' </summary>
    Public Class STARTPARAMBERRow
      Inherits ObroFen.Data.ModelRow

      Public Sub New(table As STARTPARAMBERTable)
        MyBase.New(table)
      End Sub

      Public Property PKEY As String
        Get
          Return Me.Get(CType(_container, STARTPARAMBERTable).PKEYColumn)
        End Get
        Set(value As String)
          Me.Set(CType(_container, STARTPARAMBERTable).PKEYColumn, value)
        End Set
      End Property

      Public Property REFPKEY As String
        Get
          Return Me.Get(CType(_container, STARTPARAMBERTable).REFPKEYColumn)
        End Get
        Set(value As String)
          Me.Set(CType(_container, STARTPARAMBERTable).REFPKEYColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' IDX is the only integer field; every other field is a string.
      ''' </summary>
      Public Property IDX As Integer
        Get
          Return Me.Get(CType(_container, STARTPARAMBERTable).IDXColumn)
        End Get
        Set(value As Integer)
          Me.Set(CType(_container, STARTPARAMBERTable).IDXColumn, value)
        End Set
      End Property
      Public Property VALUE As String
        Get
          Return Me.Get(CType(_container, STARTPARAMBERTable).VALUEColumn)
        End Get
        Set(value As String)
          Me.Set(CType(_container, STARTPARAMBERTable).VALUEColumn, value)
        End Set
      End Property

      Public Property VALUEFIC As String
        Get
          Return Me.Get(CType(_container, STARTPARAMBERTable).VALUEFICColumn)
        End Get
        Set(value As String)
          Me.Set(CType(_container, STARTPARAMBERTable).VALUEFICColumn, value)
        End Set
      End Property

      Public Property VALUEQMODE As String
        Get
          Return Me.Get(CType(_container, STARTPARAMBERTable).VALUEQMODEColumn)
        End Get
        Set(value As String)
          Me.Set(CType(_container, STARTPARAMBERTable).VALUEQMODEColumn, value)
        End Set
      End Property

      Public Property VALUEINFOCONDPARAM As String
        Get
          Return Me.Get(CType(_container, STARTPARAMBERTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          Me.Set(CType(_container, STARTPARAMBERTable).VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      Public Property VALUEDB As String
        Get
          Return Me.Get(CType(_container, STARTPARAMBERTable).VALUEDBColumn)
        End Get
        Set(value As String)
          Me.Set(CType(_container, STARTPARAMBERTable).VALUEDBColumn, value)
        End Set
      End Property

    End Class
  End Class

  Partial Public Class STARTPARAMBERRowView
    Inherits ObroFen.Data.ModelRowView

    ''' <summary>
    ''' The display name here differs from the property name, as it does for STARTPARAMBER_VALUEDB
    ''' below, while the other three show the bare table column name.
    ''' </summary>
    <System.ComponentModel.DisplayName("STARTPARAMBER_DESC")>
    Public Property STARTPARAMBER_VALUE As String
      Get
        ' Looks up the view column on the container view and casts it to ModelColumn(Of String)
        ' before reading; the container must be a STARTPARAMBERView or the outer cast throws.
        Return Me.Get(CType(CType(_container, STARTPARAMBERView).STARTPARAMBER_VALUEColumn, ModelColumn(Of String)))
      End Get
      Set(value As String)
        ' Writes go through the same view column as reads, and so reach the table's VALUE column
        ' that CreateColumns linked to it.
        Me.Set(CType(CType(_container, STARTPARAMBERView).STARTPARAMBER_VALUEColumn, ModelColumn(Of String)), value)
      End Set
    End Property
    <System.ComponentModel.DisplayName("VALUEFIC")>
    Public Property STARTPARAMBER_VALUEFIC As String
      Get
        Return Me.Get(CType(CType(_container, STARTPARAMBERView).STARTPARAMBER_VALUEFICColumn, ModelColumn(Of String)))
      End Get
      Set(value As String)
        Me.Set(CType(CType(_container, STARTPARAMBERView).STARTPARAMBER_VALUEFICColumn, ModelColumn(Of String)), value)
      End Set
    End Property
    <System.ComponentModel.DisplayName("VALUEQMODE")>
    Public Property STARTPARAMBER_VALUEQMODE As String
      Get
        Return Me.Get(CType(CType(_container, STARTPARAMBERView).STARTPARAMBER_VALUEQMODEColumn, ModelColumn(Of String)))
      End Get
      Set(value As String)
        Me.Set(CType(CType(_container, STARTPARAMBERView).STARTPARAMBER_VALUEQMODEColumn, ModelColumn(Of String)), value)
      End Set
    End Property
    <System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")>
    Public Property STARTPARAMBER_VALUEINFOCONDPARAM As String
      Get
        Return Me.Get(CType(CType(_container, STARTPARAMBERView).STARTPARAMBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
      End Get
      Set(value As String)
        Me.Set(CType(CType(_container, STARTPARAMBERView).STARTPARAMBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
      End Set
    End Property
    ''' <summary>
    ''' STARTPARAMBER_VALUEDB shows as STARTPARAMBER and reads the table's VALUEDB column, following
    ''' the pairing set up in CreateColumns.
    ''' </summary>
    <System.ComponentModel.DisplayName("STARTPARAMBER")>
    Public Property STARTPARAMBER_VALUEDB As String
      Get
        Return Me.Get(CType(CType(_container, STARTPARAMBERView).STARTPARAMBER_VALUEDBColumn, ModelColumn(Of String)))
      End Get
      Set(value As String)
        Me.Set(CType(CType(_container, STARTPARAMBERView).STARTPARAMBER_VALUEDBColumn, ModelColumn(Of String)), value)
      End Set
    End Property
  End Class

End Class
End Namespace
