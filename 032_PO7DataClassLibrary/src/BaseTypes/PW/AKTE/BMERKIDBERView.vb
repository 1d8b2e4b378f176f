' Defines a typed table of thirteen columns and a view over it that exposes ten of them under a
' BMERKIDBER_ prefix, with typed row and row-view classes for reading and writing values. The
' table builds its columns in its constructors, registers them with AddColumns and, in InitRow,
' fills each new row's primary key from its row identifier. CreateView chooses a view constructor
' from the parent row's runtime type. The view's CreateColumns then finds the table by name and
' binds each view column to the matching table column. Row and row-view properties reach their
' columns by casting their owning container, so each must live in the matching table or view.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic
Imports System
Imports PatConstants
Imports ObroFen.Collections.Generic

Namespace BaseTypes.PW.AKTE

  ''' <summary>
  ''' Every constructor passes the same name, P5AKTE_BMERKIDBER, to the base. They differ only in
  ''' whether the view covers a whole table or sits under a parent row through a relation.
  ''' </summary>
  Public Class BMERKIDBERView
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' These backing fields stay Nothing until CreateColumns assigns them, and the public column
    ''' properties below return them directly.
    ''' </summary>
    Protected _BMERKIDBER_IDColumn As ModelColumn(Of String, String)
    Protected _BMERKIDBER_IDFICColumn As ModelColumn(Of String, String)
    Protected _BMERKIDBER_IDQMODEColumn As ModelColumn(Of String, String)
    Protected _BMERKIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _BMERKIDBER_IDDBColumn As ModelColumn(Of String, String)
    Protected _BMERKIDBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _BMERKIDBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _BMERKIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _BMERKIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _BMERKIDBER_VALUEDBColumn As ModelColumn(Of String, String)

    ''' <summary>
    ''' Builds a top-level view over a table with no parent row; CreateView uses this when parentRow
    ''' is Nothing.
    ''' </summary>
    Public Sub New(ByVal mt As BMERKIDBERTable)
      MyBase.New("P5AKTE_BMERKIDBER", mt)
    End Sub


    ''' <summary>
    ''' The four child-view overloads accept a parent row of this type or of P5AKTE, as a row view
    ''' or a raw row, and pass it on with the relation unchanged. CreateView picks among them by the
    ''' parent's runtime type.
    ''' </summary>
    Public Sub New(ByVal parentRow As BMERKIDBERView.BMERKIDBERRowView, ByVal relation As ModelRelation)
      MyBase.New("P5AKTE_BMERKIDBER", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As P5AKTEView.P5AKTERowView, ByVal relation As ModelRelation)
      MyBase.New("P5AKTE_BMERKIDBER", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As P5AKTEView.P5AKTETable.P5AKTERow, ByVal relation As ModelRelation)
      MyBase.New("P5AKTE_BMERKIDBER", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As BMERKIDBERView.BMERKIDBERTable.BMERKIDBERRow, ByVal relation As ModelRelation)
      MyBase.New("P5AKTE_BMERKIDBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Builds the view's columns from the table stored under the key BMERKIDBER. Only the ten ID
    ''' and VALUE columns are exposed; PKEY, REFPKEY and IDX are reachable only through the table
    ''' row. Each view column name carries the BMERKIDBER_ prefix, while the bound table column
    ''' keeps its plain name, so BMERKIDBER_VALUE wraps VALUE.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      ' CType throws InvalidCastException if the shared table collection is not a
      ' PeerToPeerDictionary or if the entry found is not a BMERKIDBERTable.
      Dim t = CType(CType(_tables, PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("BMERKIDBER"), BMERKIDBERView.BMERKIDBERTable)
      ' Each column is stored in its field before it is added, so the matching public property
      ' returns the same instance that MyBase.Columns holds.
      Me._BMERKIDBER_IDColumn = New ModelColumn(Of String, String)("BMERKIDBER_ID", t.IDColumn, Nothing, Nothing)
      MyBase.Columns.Add(Me._BMERKIDBER_IDColumn)
      Me._BMERKIDBER_IDFICColumn = New ModelColumn(Of String, String)("BMERKIDBER_IDFIC", t.IDFICColumn, Nothing, Nothing)
      MyBase.Columns.Add(Me._BMERKIDBER_IDFICColumn)
      Me._BMERKIDBER_IDQMODEColumn = New ModelColumn(Of String, String)("BMERKIDBER_IDQMODE", t.IDQMODEColumn, Nothing, Nothing)
      MyBase.Columns.Add(Me._BMERKIDBER_IDQMODEColumn)
      Me._BMERKIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BMERKIDBER_IDINFOCONDPARAM", t.IDINFOCONDPARAMColumn, Nothing, Nothing)
      MyBase.Columns.Add(Me._BMERKIDBER_IDINFOCONDPARAMColumn)
      Me._BMERKIDBER_IDDBColumn = New ModelColumn(Of String, String)("BMERKIDBER_IDDB", t.IDDBColumn, Nothing, Nothing)
      MyBase.Columns.Add(Me._BMERKIDBER_IDDBColumn)
      Me._BMERKIDBER_VALUEColumn = New ModelColumn(Of String, String)("BMERKIDBER_VALUE", t.VALUEColumn, Nothing, Nothing)
      MyBase.Columns.Add(Me._BMERKIDBER_VALUEColumn)
      Me._BMERKIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("BMERKIDBER_VALUEFIC", t.VALUEFICColumn, Nothing, Nothing)
      MyBase.Columns.Add(Me._BMERKIDBER_VALUEFICColumn)
      Me._BMERKIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("BMERKIDBER_VALUEQMODE", t.VALUEQMODEColumn, Nothing, Nothing)
      MyBase.Columns.Add(Me._BMERKIDBER_VALUEQMODEColumn)
      Me._BMERKIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BMERKIDBER_VALUEINFOCONDPARAM", t.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
      MyBase.Columns.Add(Me._BMERKIDBER_VALUEINFOCONDPARAMColumn)
      Me._BMERKIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("BMERKIDBER_VALUEDB", t.VALUEDBColumn, Nothing, Nothing)
      MyBase.Columns.Add(Me._BMERKIDBER_VALUEDBColumn)
    End Sub

    ''' <summary>
    ''' The row view's properties read and write through these accessors. Replacing a field after
    ''' CreateColumns would leave the property pointing at a column that is not in MyBase.Columns.
    ''' </summary>
    Public ReadOnly Property BMERKIDBER_IDColumn() As ModelColumn(Of String, String)
      Get
        Return Me._BMERKIDBER_IDColumn
      End Get
    End Property

    Public ReadOnly Property BMERKIDBER_IDFICColumn() As ModelColumn(Of String, String)
      Get
        Return Me._BMERKIDBER_IDFICColumn
      End Get
    End Property

    Public ReadOnly Property BMERKIDBER_IDQMODEColumn() As ModelColumn(Of String, String)
      Get
        Return Me._BMERKIDBER_IDQMODEColumn
      End Get
    End Property

    Public ReadOnly Property BMERKIDBER_IDINFOCONDPARAMColumn() As ModelColumn(Of String, String)
      Get
        Return Me._BMERKIDBER_IDINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property BMERKIDBER_IDDBColumn() As ModelColumn(Of String, String)
      Get
        Return Me._BMERKIDBER_IDDBColumn
      End Get
    End Property

    Public ReadOnly Property BMERKIDBER_VALUEColumn() As ModelColumn(Of String, String)
      Get
        Return Me._BMERKIDBER_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property BMERKIDBER_VALUEFICColumn() As ModelColumn(Of String, String)
      Get
        Return Me._BMERKIDBER_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property BMERKIDBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
      Get
        Return Me._BMERKIDBER_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property BMERKIDBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
      Get
        Return Me._BMERKIDBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property BMERKIDBER_VALUEDBColumn() As ModelColumn(Of String, String)
      Get
        Return Me._BMERKIDBER_VALUEDBColumn
      End Get
    End Property

    ''' <summary>
    ''' Wraps an underlying table row in a typed row view. The inner row must be a BMERKIDBERRow or
    ''' the CType throws; rows made by BMERKIDBERTable.NewRow meet this.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
      Return New BMERKIDBERRowView(Me, CType(innerRow, BMERKIDBERView.BMERKIDBERTable.BMERKIDBERRow))
    End Function

    ''' <summary>
    ''' Reports the same row-view type that NewRow produces.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(BMERKIDBERView.BMERKIDBERRowView)
      End Get
    End Property

    Partial Public Class BMERKIDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' The column fields are ReadOnly, so Visual Basic lets only constructors assign them. This
      ''' is why both constructors repeat the full set of assignments instead of calling a shared
      ''' helper.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      ''' <summary>
      ''' IDX is the only Integer column and is declared with a default of 0; every other column
      ''' defaults to Nothing.
      ''' </summary>
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)
      Public ReadOnly IDColumn As ModelColumn(Of String)
      Public ReadOnly IDFICColumn As ModelColumn(Of String)
      Public ReadOnly IDQMODEColumn As ModelColumn(Of String)
      Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String)
      Public ReadOnly IDDBColumn As ModelColumn(Of String)
      Public ReadOnly VALUEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

      ''' <summary>
      ''' Clone uses this parameterless constructor, and it gives the table no parent. The columns
      ''' must exist before AddColumns runs, because AddColumns adds the field values and would add
      ''' Nothing if it ran first.
      ''' </summary>
      Protected Sub New()
        MyBase.New("BMERKIDBER")

        ' PKEY is the only column flagged as a primary key.
        Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        Me.IDColumn = New ModelColumn(Of String)("ID", Nothing)
        Me.IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
        Me.IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
        Me.IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
        Me.IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
        Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

        ' Columns are registered before InitClass is called, so they are already in MyBase.Columns
        ' when it runs.
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Builds a table nested under a P5AKTE table. Apart from passing the parent to the base, it
      ''' creates the same thirteen columns in the same order as the parameterless constructor, so
      ''' any change to the column set must be made in both.
      ''' </summary>
      Public Sub New(ByVal parentTable As P5AKTEView.P5AKTETable)
        MyBase.New("BMERKIDBER", parentTable)

        Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        Me.IDColumn = New ModelColumn(Of String)("ID", Nothing)
        Me.IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
        Me.IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
        Me.IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
        Me.IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
        Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Produces a new table with no parent and the same columns, then copies over expressions and
      ''' extended properties. No rows are copied here, and the parent table is not carried over.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Dim newTab As ObroFen.Data.ModelTable = New BMERKIDBERTable
        MyBase.Expressions.CopyTo(newTab.Expressions)
        ' ExtendedProperties is reached through ModelRowContainer because newTab is typed as the
        ' base ModelTable.
        MyBase.ExtendedProperties.CopyTo(CType(newTab, ModelRowContainer).ExtendedProperties)
        Return newTab
      End Function

      ''' <summary>
      ''' The order of these Add calls sets the column order in MyBase.Columns: PKEY, REFPKEY and
      ''' IDX first, then the five ID columns and the five VALUE columns.
      ''' </summary>
      Protected Sub AddColumns()
        MyBase.Columns.Add(Me.PKEYColumn)
        MyBase.Columns.Add(Me.REFPKEYColumn)
        MyBase.Columns.Add(Me.IDXColumn)
        MyBase.Columns.Add(Me.IDColumn)
        MyBase.Columns.Add(Me.IDFICColumn)
        MyBase.Columns.Add(Me.IDQMODEColumn)
        MyBase.Columns.Add(Me.IDINFOCONDPARAMColumn)
        MyBase.Columns.Add(Me.IDDBColumn)
        MyBase.Columns.Add(Me.VALUEColumn)
        MyBase.Columns.Add(Me.VALUEFICColumn)
        MyBase.Columns.Add(Me.VALUEQMODEColumn)
        MyBase.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
        MyBase.Columns.Add(Me.VALUEDBColumn)
      End Sub

      ''' <summary>
      ''' Picks the view constructor from the runtime type of parentRow. With parentRow Nothing, the
      ''' view covers the whole table. A P5AKTE or BMERKIDBER row, as a row view or a raw row, gives
      ''' a child view through parentRelation, and any other row type falls through to the base
      ''' implementation. For example, a P5AKTERowView parent takes the second branch and yields a
      ''' view named P5AKTE_BMERKIDBER bound to that row.
      ''' </summary>
      Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
        Dim view As ObroFen.Data.ModelView
        If parentRow Is Nothing Then
          view = New BMERKIDBERView(Me)
        ElseIf TypeOf parentRow Is P5AKTEView.P5AKTERowView Then
          view = New BMERKIDBERView(CType(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
        ElseIf TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow Then
          view = New BMERKIDBERView(CType(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
        ElseIf TypeOf parentRow Is BMERKIDBERView.BMERKIDBERRowView Then
          view = New BMERKIDBERView(CType(parentRow, BMERKIDBERView.BMERKIDBERRowView), parentRelation)
        ElseIf TypeOf parentRow Is BMERKIDBERView.BMERKIDBERTable.BMERKIDBERRow Then
          view = New BMERKIDBERView(CType(parentRow, BMERKIDBERView.BMERKIDBERTable.BMERKIDBERRow), parentRelation)
        Else
          view = MyBase.CreateView(parentRelation, parentRow)
        End If
        Return view
      End Function

      ''' <summary>
      ''' Writes the row's RowIdentifier into the base class's primary key column, so a new row has
      ''' a key value before the caller sets anything else. The same row instance is returned.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(MyBase.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        ' Every row created here passes through InitRow, so rows from NewRow start with their key
        ' already set.
        Return InitRow(New BMERKIDBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(BMERKIDBERRow)
        End Get
      End Property

      ''' <summary>
      ''' Reports enumTableKind.BaseTable for every instance of this table.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return enumTableKind.BaseTable
        End Get
      End Property

      ''' <summary>
      ''' Each property of this typed row casts _container to BMERKIDBERTable and reads or writes
      ''' through the matching column field. The row must therefore belong to a BMERKIDBERTable, or
      ''' every accessor throws InvalidCastException.
      ''' </summary>
      Public Class BMERKIDBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As BMERKIDBERTable)
          MyBase.New(table)
        End Sub

        ''' <summary>
        ''' InitRow fills PKEY for rows created through NewRow, so setting it here replaces that
        ''' value.
        ''' </summary>
        Public Property PKEY() As String
          Get
            Return Me.Get(CType(Me._container, BMERKIDBERTable).PKEYColumn)
          End Get
          Set(value As String)
            Me.Set(CType(Me._container, BMERKIDBERTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY() As String
          Get
            Return Me.Get(CType(Me._container, BMERKIDBERTable).REFPKEYColumn)
          End Get
          Set(value As String)
            Me.Set(CType(Me._container, BMERKIDBERTable).REFPKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' IDX is the only Integer-typed property, and its column is declared with a default of 0.
        ''' </summary>
        Public Property IDX() As Integer
          Get
            Return Me.Get(CType(Me._container, BMERKIDBERTable).IDXColumn)
          End Get
          Set(value As Integer)
            Me.Set(CType(Me._container, BMERKIDBERTable).IDXColumn, value)
          End Set
        End Property

        Public Property ID() As String
          Get
            Return Me.Get(CType(Me._container, BMERKIDBERTable).IDColumn)
          End Get
          Set(value As String)
            Me.Set(CType(Me._container, BMERKIDBERTable).IDColumn, value)
          End Set
        End Property

        Public Property IDFIC() As String
          Get
            Return Me.Get(CType(Me._container, BMERKIDBERTable).IDFICColumn)
          End Get
          Set(value As String)
            Me.Set(CType(Me._container, BMERKIDBERTable).IDFICColumn, value)
          End Set
        End Property

        Public Property IDQMODE() As String
          Get
            Return Me.Get(CType(Me._container, BMERKIDBERTable).IDQMODEColumn)
          End Get
          Set(value As String)
            Me.Set(CType(Me._container, BMERKIDBERTable).IDQMODEColumn, value)
          End Set
        End Property

        Public Property IDINFOCONDPARAM() As String
          Get
            Return Me.Get(CType(Me._container, BMERKIDBERTable).IDINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.Set(CType(Me._container, BMERKIDBERTable).IDINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property IDDB() As String
          Get
            Return Me.Get(CType(Me._container, BMERKIDBERTable).IDDBColumn)
          End Get
          Set(value As String)
            Me.Set(CType(Me._container, BMERKIDBERTable).IDDBColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' The setter parameter is named value, the same as the property when case is ignored.
        ''' Inside the Set, the identifier refers to the parameter, so the incoming value is what
        ''' gets stored.
        ''' </summary>
        Public Property VALUE() As String
          Get
            Return Me.Get(CType(Me._container, BMERKIDBERTable).VALUEColumn)
          End Get
          Set(value As String)
            Me.Set(CType(Me._container, BMERKIDBERTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC() As String
          Get
            Return Me.Get(CType(Me._container, BMERKIDBERTable).VALUEFICColumn)
          End Get
          Set(value As String)
            Me.Set(CType(Me._container, BMERKIDBERTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE() As String
          Get
            Return Me.Get(CType(Me._container, BMERKIDBERTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            Me.Set(CType(Me._container, BMERKIDBERTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.Get(CType(Me._container, BMERKIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.Set(CType(Me._container, BMERKIDBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property VALUEDB() As String
          Get
            Return Me.Get(CType(Me._container, BMERKIDBERTable).VALUEDBColumn)
          End Get
          Set(value As String)
            Me.Set(CType(Me._container, BMERKIDBERTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class

    End Class

    Partial Public Class BMERKIDBERRowView
      Inherits ObroFen.Data.ModelRowView

      ''' <summary>
      ''' Row-view properties go through the view's BMERKIDBER_-prefixed columns, which
      ''' CreateColumns bound to the table columns. The cast requires the row view to belong to a
      ''' BMERKIDBERView. DisplayName supplies the label that System.ComponentModel-based binding
      ''' shows, and for most columns that label drops the prefix.
      ''' </summary>
      <System.ComponentModel.DisplayName("ID")>
      Public Property BMERKIDBER_ID() As String
        Get
          Return Me.Get(CType(Me._container, BMERKIDBERView).BMERKIDBER_IDColumn)
        End Get
        Set(value As String)
          Me.Set(CType(Me._container, BMERKIDBERView).BMERKIDBER_IDColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("IDFIC")>
      Public Property BMERKIDBER_IDFIC() As String
        Get
          Return Me.Get(CType(Me._container, BMERKIDBERView).BMERKIDBER_IDFICColumn)
        End Get
        Set(value As String)
          Me.Set(CType(Me._container, BMERKIDBERView).BMERKIDBER_IDFICColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("IDQMODE")>
      Public Property BMERKIDBER_IDQMODE() As String
        Get
          Return Me.Get(CType(Me._container, BMERKIDBERView).BMERKIDBER_IDQMODEColumn)
        End Get
        Set(value As String)
          Me.Set(CType(Me._container, BMERKIDBERView).BMERKIDBER_IDQMODEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("IDINFOCONDPARAM")>
      Public Property BMERKIDBER_IDINFOCONDPARAM() As String
        Get
          Return Me.Get(CType(Me._container, BMERKIDBERView).BMERKIDBER_IDINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          Me.Set(CType(Me._container, BMERKIDBERView).BMERKIDBER_IDINFOCONDPARAMColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("IDDB")>
      Public Property BMERKIDBER_IDDB() As String
        Get
          Return Me.Get(CType(Me._container, BMERKIDBERView).BMERKIDBER_IDDBColumn)
        End Get
        Set(value As String)
          Me.Set(CType(Me._container, BMERKIDBERView).BMERKIDBER_IDDBColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The label for this property is BMERKIDBER_DESC, not VALUE, so any UI that reads
      ''' DisplayName shows that text for this column.
      ''' </summary>
      <System.ComponentModel.DisplayName("BMERKIDBER_DESC")>
      Public Property BMERKIDBER_VALUE() As String
        Get
          Return Me.Get(CType(Me._container, BMERKIDBERView).BMERKIDBER_VALUEColumn)
        End Get
        Set(value As String)
          Me.Set(CType(Me._container, BMERKIDBERView).BMERKIDBER_VALUEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VALUEFIC")>
      Public Property BMERKIDBER_VALUEFIC() As String
        Get
          Return Me.Get(CType(Me._container, BMERKIDBERView).BMERKIDBER_VALUEFICColumn)
        End Get
        Set(value As String)
          Me.Set(CType(Me._container, BMERKIDBERView).BMERKIDBER_VALUEFICColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VALUEQMODE")>
      Public Property BMERKIDBER_VALUEQMODE() As String
        Get
          Return Me.Get(CType(Me._container, BMERKIDBERView).BMERKIDBER_VALUEQMODEColumn)
        End Get
        Set(value As String)
          Me.Set(CType(Me._container, BMERKIDBERView).BMERKIDBER_VALUEQMODEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")>
      Public Property BMERKIDBER_VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(CType(Me._container, BMERKIDBERView).BMERKIDBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          Me.Set(CType(Me._container, BMERKIDBERView).BMERKIDBER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' VALUEDB is labelled BMERKIDBER, the bare table name, rather than its column name.
      ''' </summary>
      <System.ComponentModel.DisplayName("BMERKIDBER")>
      Public Property BMERKIDBER_VALUEDB() As String
        Get
          Return Me.Get(CType(Me._container, BMERKIDBERView).BMERKIDBER_VALUEDBColumn)
        End Get
        Set(value As String)
          Me.Set(CType(Me._container, BMERKIDBERView).BMERKIDBER_VALUEDBColumn, value)
        End Set
      End Property

    End Class

  End Class


End Namespace
