' Defines a child table "FEGRUBER" hung under an ADRS table and a view named "ADRS_FEGRUBER" that
' exposes part of its columns. FEGRUBERTable declares eight typed columns, and its FEGRUBERRow
' reads and writes them through typed properties. The table also creates new rows with their key
' already set. FEGRUBERView looks that table up when building its own columns and wraps five of
' the value columns under "FEGRUBER_" names. Its FEGRUBERRowView wraps each table row, so bound
' code reaches the data through the view's prefixed properties. CreateView decides which view
' constructor to use from the runtime type of the parent row it is given.
Imports System.ComponentModel
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.PO.ADRS


  Partial Public Class FEGRUBERView
    Inherits Global.ObroFen.Data.Specialized.ModelView


    ''' <summary>
    ''' Holds the column definitions for the "FEGRUBER" rows; the view reaches them through its
    ''' table lookup under that same name.
    ''' </summary>
    Public Class FEGRUBERTable
      Inherits Global.ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' Only this column is flagged IsPKey, and it starts as Nothing until InitRow fills the key
      ''' of each new row.
      ''' </summary>
      Public ReadOnly PKEYColumn As _
        New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}

      ''' <summary>
      ''' Kept on the table but not mapped into the view, so it is reachable only through
      ''' FEGRUBERRow, not through the row view.
      ''' </summary>
      Public ReadOnly REFPKEYColumn As _
        New ModelColumn(Of String)("REFPKEY", Nothing)

      ''' <summary>
      ''' Defaults to 0 rather than Nothing because the column is Integer; like REFPKEY it has no
      ''' view column.
      ''' </summary>
      Public ReadOnly IDXColumn As _
        New ModelColumn(Of Integer)("IDX", 0)

      Public ReadOnly VALUEColumn As _
        New ModelColumn(Of String)("VALUE", Nothing)

      Public ReadOnly VALUEFICColumn As _
        New ModelColumn(Of String)("VALUEFIC", Nothing)

      Public ReadOnly VALUEQMODEColumn As _
        New ModelColumn(Of String)("VALUEQMODE", Nothing)

      Public ReadOnly VALUEINFOCONDPARAMColumn As _
        New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)

      Public ReadOnly VALUEDBColumn As _
        New ModelColumn(Of String)("VALUEDB", Nothing)

      ''' <summary>
      ''' Used by Clone to build an empty copy with no parent table. Field initializers run right
      ''' after MyBase.New, so the column fields exist before AddColumns adds them, and the columns
      ''' are in place before InitClass runs.
      ''' </summary>
      Protected Sub New()
        MyBase.New("FEGRUBER")
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Same setup as the protected constructor, but the table is attached to an ADRS parent
      ''' table.
      ''' </summary>
      Public Sub New(ByVal parentTable As ADRSView.ADRSTable)
        MyBase.New("FEGRUBER", parentTable)
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' InitClone receives a fresh table from the parameterless constructor, so the clone starts
      ''' without the parent table passed to the other constructor.
      ''' </summary>
      Public Overrides Function Clone() As Global.ObroFen.Data.ModelTable
        Return InitClone(New FEGRUBERTable)
      End Function

      ''' <summary>
      ''' Registers the eight column fields in declaration order. Calling it twice would add the
      ''' same column objects a second time, so each constructor calls it exactly once.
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

#Region "Create & Init rows"
      ''' <summary>
      ''' With no parent row, the result is an unfiltered view over this table. ADRS rows and row
      ''' views, and FEGRUBER rows and row views, get a view bound to that parent through
      ''' parentRelation. Any other parent type falls through to the base implementation.
      ''' </summary>
      Public Overrides Function CreateView(
              parentRelation As ModelRelation, parentRow As ModelRowBase) As Global.ObroFen.Data.ModelView
        If parentRow Is Nothing Then
          Return New FEGRUBERView(Me)
        ElseIf TypeOf parentRow Is ADRSView.ADRSRowView Then
          Return New FEGRUBERView(CType(parentRow, ADRSView.ADRSRowView), parentRelation)
        ElseIf TypeOf parentRow Is ADRSView.ADRSTable.ADRSRow Then
          Return New FEGRUBERView(CType(parentRow, ADRSView.ADRSTable.ADRSRow), parentRelation)
        ElseIf TypeOf parentRow Is FEGRUBERView.FEGRUBERRowView Then
          Return New FEGRUBERView(CType(parentRow, FEGRUBERView.FEGRUBERRowView), parentRelation)
        ElseIf TypeOf parentRow Is FEGRUBERView.FEGRUBERTable.FEGRUBERRow Then
          Return New FEGRUBERView(CType(parentRow, FEGRUBERView.FEGRUBERTable.FEGRUBERRow), parentRelation)
        End If
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function

      ''' <summary>
      ''' Copies the row's RowIdentifier into the primary key column, so a row from NewRow never has
      ''' a Nothing key.
      ''' </summary>
      Protected Overrides Function InitRow(result As Global.ObroFen.Data.ModelRow) As Global.ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Every row built here passes through InitRow before the caller sees it.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New FEGRUBERRow(Me))
      End Function
#End Region

      Public Overrides ReadOnly Property RowType As Global.System.Type
        Get
          Return GetType(FEGRUBERRow)
        End Get
      End Property
      ''' <summary>
      ''' Reports this table as me_subtable, in line with the ADRS parent table taken by the second
      ''' constructor.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As Global.PatConstants.enumTableKind
        Get
          Return Global.PatConstants.enumTableKind.me_subtable
        End Get
      End Property

      ''' <summary>
      ''' Each accessor casts _container to FEGRUBERTable to find its column, so a row held by any
      ''' other container type fails with InvalidCastException on first access.
      ''' </summary>
      Public Class FEGRUBERRow
        Inherits Global.ObroFen.Data.ModelRow

        Public Sub New(ByVal table As FEGRUBERTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY() As String
          Get
            Return Me.Get(Of String)(CType(_container, FEGRUBERTable).PKEYColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, FEGRUBERTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return Me.Get(Of String)(CType(_container, FEGRUBERTable).REFPKEYColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, FEGRUBERTable).REFPKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Uses Integer access to match IDXColumn, whose default is 0.
        ''' </summary>
        Public Property IDX() As Integer
          Get
            Return Me.Get(Of Integer)(CType(_container, FEGRUBERTable).IDXColumn)
          End Get
          Set(value As Integer)
            Me.Set(Of Integer)(CType(_container, FEGRUBERTable).IDXColumn, value)
          End Set
        End Property

        Public Property VALUE() As String
          Get
            Return Me.Get(Of String)(CType(_container, FEGRUBERTable).VALUEColumn)
          End Get
          Set(newValue As String)
            Me.Set(Of String)(CType(_container, FEGRUBERTable).VALUEColumn, newValue)
          End Set
        End Property
        Public Property VALUEFIC() As String
          Get
            Return Me.Get(Of String)(CType(_container, FEGRUBERTable).VALUEFICColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, FEGRUBERTable).VALUEFICColumn, value)
          End Set
        End Property
        Public Property VALUEQMODE() As String
          Get
            Return Me.Get(Of String)(CType(_container, FEGRUBERTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, FEGRUBERTable).VALUEQMODEColumn, value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.Get(Of String)(CType(_container, FEGRUBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, FEGRUBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        Public Property VALUEDB() As String
          Get
            Return Me.Get(Of String)(CType(_container, FEGRUBERTable).VALUEDBColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, FEGRUBERTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class

    End Class

  End Class

  Partial Public Class FEGRUBERView

    ''' <summary>
    ''' The five view column fields stay Nothing until CreateColumns runs, and their public
    ''' properties return them as they are.
    ''' </summary>
    Protected _FEGRUBER_VALUEColumn _
      As ModelColumn(Of String, String)

    Protected _FEGRUBER_VALUEFICColumn _
      As ModelColumn(Of String, String)

    Protected _FEGRUBER_VALUEQMODEColumn _
      As ModelColumn(Of String, String)

    Protected _FEGRUBER_VALUEINFOCONDPARAMColumn _
      As ModelColumn(Of String, String)

    Protected _FEGRUBER_VALUEDBColumn _
      As ModelColumn(Of String, String)

    ''' <summary>
    ''' Every constructor passes the same view name, "ADRS_FEGRUBER", and differs only in what it
    ''' binds the view to.
    ''' </summary>
    Public Sub New(ByVal mt As FEGRUBERTable)
      MyBase.New("ADRS_FEGRUBER", mt)
    End Sub

    ''' <summary>
    ''' Binds the view to one ADRS row view through the relation, so it covers that parent's
    ''' FEGRUBER rows.
    ''' </summary>
    Public Sub New(ByVal parentRow As ADRSView.ADRSRowView, ByVal relation As ModelRelation)
      MyBase.New("ADRS_FEGRUBER", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As ADRSView.ADRSTable.ADRSRow, ByVal relation As ModelRelation)
      MyBase.New("ADRS_FEGRUBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Accepts a FEGRUBER row as parent, matching the self-typed branches in CreateView.
    ''' </summary>
    Public Sub New(ByVal parentRow As FEGRUBERRowView, ByVal relation As ModelRelation)
      MyBase.New("ADRS_FEGRUBER", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As FEGRUBERTable.FEGRUBERRow, ByVal relation As ModelRelation)
      MyBase.New("ADRS_FEGRUBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Fetches the "FEGRUBER" table from _tables by name and casts it, so a different table under
    ''' that key would throw here. Each view column pairs a new "FEGRUBER_" name with the matching
    ''' table column as its source. PKEY, REFPKEY and IDX are left out.
    ''' </summary>
    Protected Overrides Sub CreateColumns()

      Dim mt As FEGRUBERTable = CType(_tables.Value("FEGRUBER"), FEGRUBERTable)

      ' The first type argument is the view value type and the second is the source column type;
      ' both are String here, so values pass through unchanged.
      _FEGRUBER_VALUEColumn = New ModelColumn(Of String, String)("FEGRUBER_VALUE", mt.VALUEColumn)
      Columns.Add(_FEGRUBER_VALUEColumn)

      _FEGRUBER_VALUEFICColumn = New ModelColumn(Of String, String)("FEGRUBER_VALUEFIC", mt.VALUEFICColumn)
      Columns.Add(_FEGRUBER_VALUEFICColumn)

      _FEGRUBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("FEGRUBER_VALUEQMODE", mt.VALUEQMODEColumn)
      Columns.Add(_FEGRUBER_VALUEQMODEColumn)

      _FEGRUBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("FEGRUBER_VALUEINFOCONDPARAM", mt.VALUEINFOCONDPARAMColumn)
      Columns.Add(_FEGRUBER_VALUEINFOCONDPARAMColumn)

      _FEGRUBER_VALUEDBColumn = New ModelColumn(Of String, String)("FEGRUBER_VALUEDB", mt.VALUEDBColumn)
      Columns.Add(_FEGRUBER_VALUEDBColumn)


    End Sub

    ''' <summary>
    ''' Returns Nothing if read before CreateColumns has populated the field.
    ''' </summary>
    Public ReadOnly Property FEGRUBER_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _FEGRUBER_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property FEGRUBER_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _FEGRUBER_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property FEGRUBER_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _FEGRUBER_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property FEGRUBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _FEGRUBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property FEGRUBER_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _FEGRUBER_VALUEDBColumn
      End Get
    End Property

    ''' <summary>
    ''' Wraps a table row in a row view tied to this view; an inner row that is not a FEGRUBERRow
    ''' makes the CType throw.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      Return New FEGRUBERRowView(Me, CType(innerRow, FEGRUBERTable.FEGRUBERRow))
    End Function

    ''' <summary>
    ''' Differs from the table's RowType, which is FEGRUBERRow, because consumers of the view see
    ''' row views.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Global.System.Type
      Get
        Return GetType(FEGRUBERRowView)
      End Get
    End Property

    Partial Public Class FEGRUBERRowView
      Inherits ModelRowView

      ''' <summary>
      ''' DisplayName sets the caption that component-model binding shows, so this property appears
      ''' as "FEGRUBER_DESC" rather than under its own name.
      ''' </summary>
      <DisplayName("FEGRUBER_DESC")>
      Public Property FEGRUBER_VALUE() As String
        Get
          ' Reads through the view column, which maps onto VALUEColumn of the wrapped table row,
          ' so the table row and the row view share one stored value.
          Return Me.Get(Of String)(CType(_container, FEGRUBERView).FEGRUBER_VALUEColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(_container, FEGRUBERView).FEGRUBER_VALUEColumn, value)
        End Set
      End Property
      <DisplayName("VALUEFIC")>
      Public Property FEGRUBER_VALUEFIC() As String
        Get
          Return Me.Get(Of String)(CType(_container, FEGRUBERView).FEGRUBER_VALUEFICColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(_container, FEGRUBERView).FEGRUBER_VALUEFICColumn, value)
        End Set
      End Property
      <DisplayName("VALUEQMODE")>
      Public Property FEGRUBER_VALUEQMODE() As String
        Get
          Return Me.Get(Of String)(CType(_container, FEGRUBERView).FEGRUBER_VALUEQMODEColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(_container, FEGRUBERView).FEGRUBER_VALUEQMODEColumn, value)
        End Set
      End Property
      <DisplayName("VALUEINFOCONDPARAM")>
      Public Property FEGRUBER_VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(Of String)(CType(_container, FEGRUBERView).FEGRUBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(_container, FEGRUBERView).FEGRUBER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' This property is captioned "FEGRUBER", the same text as the table name, while
      ''' FEGRUBER_VALUE shows as "FEGRUBER_DESC".
      ''' </summary>
      <DisplayName("FEGRUBER")>
      Public Property FEGRUBER_VALUEDB() As String
        Get
          Return Me.Get(Of String)(CType(_container, FEGRUBERView).FEGRUBER_VALUEDBColumn)
        End Get
        Set(value As String)
          ' Like the other setters, this writes through the view column that CreateColumns mapped
          ' onto the matching table column, here VALUEDBColumn.
          Me.Set(Of String)(CType(_container, FEGRUBERView).FEGRUBER_VALUEDBColumn, value)
        End Set
      End Property

    End Class

  End Class


End Namespace
