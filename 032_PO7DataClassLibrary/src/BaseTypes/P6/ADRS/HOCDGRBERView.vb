' Defines a detail table of eight typed columns, its row class, and a view that exposes five of
' those columns through typed row-view properties. The table is created under an ADRS parent
' table. New rows pass through NewRow and then InitRow, and CreateView picks a view constructor by
' the runtime type of the parent row. On the view side, CreateColumns finds the table under the
' key "HOCDGRBER", the same name the table passes to its base constructor, so the two strings must
' stay equal. NewRow wraps each inner table row in a HOCDGRBERRowView, whose properties read and
' write through the view columns built there.
Option Explicit On
Option Strict Off
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Interfaces
Imports ObroFen.Caching
Imports ObroFen.Common
Imports ObroFen.Collections.Generic
Imports ObroFen.Cloning
Imports ObroFen.Helper

Imports PO7DataClassLibrary.BaseTypes.P6.ADRS


Namespace BaseTypes.P6.ADRS


  Partial Public Class HOCDGRBERView
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' Storage side of the view: it owns the column objects, and the view and row classes reach
    ''' them by casting their container back to this type.
    ''' </summary>
    Public Class HOCDGRBERTable
      Inherits ObroFen.Data.Specialized.ModelTable
      ' Define the fields
      Protected Sub New()
        ' The column fields are created by their inline initializers after this base call returns,
        ' so AddColumns finds them non-null. The same holds for the other constructor.
        MyBase.New("HOCDGRBER")
        AddColumns()
        Me.InitClass()
      End Sub
      ''' <summary>
      ''' Initializes a new instance of the <see cref="HOCDGRBERTable"/> class.
      ''' </summary>
      ''' <param name="parentTable">The parent table.</param>
      Public Sub New(ByVal parentTable As ADRSView.ADRSTable)
        ' This constructor links the table to its ADRS parent. The parameterless one above is only
        ' reachable from inside the class, as Clone does.
        MyBase.New("HOCDGRBER", parentTable)
        AddColumns()
        Me.InitClass()
      End Sub
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' The clone is built with the parameterless constructor, so it starts with its own fresh
        ' column set and no parent table before InitClone works on it.
        Return InitClone(New HOCDGRBERView.HOCDGRBERTable)
      End Function
      ''' <summary>
      ''' PKEY is the only column flagged IsPKey, so it is the one InitRow fills for each new row.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
      ''' <summary>
      ''' IDX is the only non-string column; its default is 0, while every string column defaults to
      ''' Nothing.
      ''' </summary>
      Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
      Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)


      ''' <summary>
      ''' Columns are added in declaration order. PKEY goes in first and VALUEDB eighth, so anything
      ''' that depends on column position follows this sequence.
      ''' </summary>
      Protected Sub AddColumns()
        Me.Columns.Add(Me.PKEYColumn)
        Me.Columns.Add(Me.REFPKEYColumn)
        Me.Columns.Add(Me.IDXColumn)
        Me.Columns.Add(Me.VALUEColumn)
        Me.Columns.Add(Me.VALUEFICColumn)
        Me.Columns.Add(Me.VALUEQMODEColumn)
        Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(Me.VALUEDBColumn)
      End Sub

      ''' <summary>
      ''' Picks the view constructor matching the parent row's runtime type. Any other type falls
      ''' through to the base implementation. A null parentRow gives a root view over this table and
      ''' ignores parentRelation.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
        If parentRow Is Nothing Then
          ' No parent row is given, so the view wraps the whole table instead of a relation slice.
          Return New HOCDGRBERView(Me)
        ElseIf TypeOf parentRow Is ADRSView.ADRSRowView Then
          Return New HOCDGRBERView(CType(parentRow, ADRSView.ADRSRowView), parentRelation)
        ElseIf TypeOf parentRow Is ADRSView.ADRSTable.ADRSRow Then
          Return New HOCDGRBERView(CType(parentRow, ADRSView.ADRSTable.ADRSRow), parentRelation)
        ElseIf TypeOf parentRow Is HOCDGRBERRowView Then
          Return New HOCDGRBERView(CType(parentRow, HOCDGRBERRowView), parentRelation)
        ElseIf TypeOf parentRow Is HOCDGRBERTable.HOCDGRBERRow Then
          Return New HOCDGRBERView(CType(parentRow, HOCDGRBERTable.HOCDGRBERRow), parentRelation)
        End If
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function


      ''' <summary>
      ''' Stamps the row's RowIdentifier into the primary key column, so a row from NewRow never
      ''' starts with a Nothing key.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        ' Every row made through the table gets its key from InitRow before the caller sees it.
        Return InitRow(New HOCDGRBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(HOCDGRBERTable.HOCDGRBERRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          ' Marks this table as a detail table, which matches its construction under an ADRS
          ' parent table.
          Return PatConstants.enumTableKind.Detail
        End Get
      End Property

      ''' <summary>
      ''' Typed row: each property casts the row's container to HOCDGRBERTable to find its column. A
      ''' row held by any other container type fails at the cast.
      ''' </summary>
      Public Class HOCDGRBERRow
        Inherits ObroFen.Data.ModelRow
        Public Sub New(ByVal table As HOCDGRBERTable)
          MyBase.New(table)
        End Sub
        Public Property PKEY() As String
          Get
            ' With Option Strict Off, the value returned by Get is converted implicitly to the
            ' property's declared type.
            Return Me.Get(CType(_container, HOCDGRBERTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, HOCDGRBERTable).PKEYColumn, value)
          End Set
        End Property
        Public Property REFPKEY() As String
          Get
            Return Me.Get(CType(_container, HOCDGRBERTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, HOCDGRBERTable).REFPKEYColumn, value)
          End Set
        End Property
        Public Property IDX() As Integer
          Get
            ' IDX reads back as an Integer. A row whose IDX was never set yields the column
            ' default of 0.
            Return Me.Get(CType(_container, HOCDGRBERTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(CType(_container, HOCDGRBERTable).IDXColumn, value)
          End Set
        End Property
        Public Property VALUE() As String
          Get
            Return Me.Get(CType(_container, HOCDGRBERTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, HOCDGRBERTable).VALUEColumn, value)
          End Set
        End Property
        Public Property VALUEFIC() As String
          Get
            Return Me.Get(CType(_container, HOCDGRBERTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, HOCDGRBERTable).VALUEFICColumn, value)
          End Set
        End Property
        Public Property VALUEQMODE() As String
          Get
            Return Me.Get(CType(_container, HOCDGRBERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, HOCDGRBERTable).VALUEQMODEColumn, value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.Get(CType(_container, HOCDGRBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, HOCDGRBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        Public Property VALUEDB() As String
          Get
            Return Me.Get(CType(_container, HOCDGRBERTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, HOCDGRBERTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class

    End Class

    ''' <summary>
    ''' Every view constructor uses the view name "ADRS_HOCDGRBER"; only the parent argument differs
    ''' between them.
    ''' </summary>
    Public Sub New(ByVal mt As HOCDGRBERTable)
      MyBase.New("ADRS_HOCDGRBER", mt)
    End Sub

    'constructor per relazioni 
    Public Sub New(ByVal parentRow As ADRSView.ADRSRowView, ByVal relation As ModelRelation)
      ' The four relation constructors match the four branches of HOCDGRBERTable.CreateView one
      ' for one.
      MyBase.New("ADRS_HOCDGRBER", parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As ADRSView.ADRSTable.ADRSRow, ByVal relation As ModelRelation)
      MyBase.New("ADRS_HOCDGRBER", parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As HOCDGRBERView.HOCDGRBERRowView, ByVal relation As ModelRelation)
      MyBase.New("ADRS_HOCDGRBER", parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As HOCDGRBERView.HOCDGRBERTable.HOCDGRBERRow, ByVal relation As ModelRelation)
      MyBase.New("ADRS_HOCDGRBER", parentRow, relation)
    End Sub


    ''' <summary>
    ''' Builds the view's columns over the underlying table's columns. PKEY, REFPKEY and IDX get no
    ''' view column, so a row view cannot reach them through typed properties.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      ' Requires _tables to be a PeerToPeerDictionary holding a HOCDGRBERTable under "HOCDGRBER".
      ' If the key is missing or the type differs, this lookup or its casts fail.
      Dim mt As HOCDGRBERTable = CType(CType(Me._tables, PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("HOCDGRBER"), HOCDGRBERTable)
      ' Adds HOCDGRBERView columns.
      _HOCDGRBER_VALUEColumn = New ModelColumn(Of String, String)("HOCDGRBER_VALUE", mt.VALUEColumn, Nothing, Nothing)
      Me.Columns.Add(_HOCDGRBER_VALUEColumn)
      ' Adds HOCDGRBERView columns.
      _HOCDGRBER_VALUEFICColumn = New ModelColumn(Of String, String)("HOCDGRBER_VALUEFIC", mt.VALUEFICColumn, Nothing, Nothing)
      Me.Columns.Add(_HOCDGRBER_VALUEFICColumn)
      ' Adds HOCDGRBERView columns.
      _HOCDGRBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("HOCDGRBER_VALUEQMODE", mt.VALUEQMODEColumn, Nothing, Nothing)
      Me.Columns.Add(_HOCDGRBER_VALUEQMODEColumn)
      ' Adds HOCDGRBERView columns.
      _HOCDGRBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("HOCDGRBER_VALUEINFOCONDPARAM", mt.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
      Me.Columns.Add(_HOCDGRBER_VALUEINFOCONDPARAMColumn)
      ' Adds HOCDGRBERView columns.
      _HOCDGRBER_VALUEDBColumn = New ModelColumn(Of String, String)("HOCDGRBER_VALUEDB", mt.VALUEDBColumn, Nothing, Nothing)
      Me.Columns.Add(_HOCDGRBER_VALUEDBColumn)
    End Sub

#Region " Columns "

    ''' <summary>
    ''' This field is only assigned in CreateColumns. Until that runs, it and the property below
    ''' return Nothing, and so do the other four view-column fields.
    ''' </summary>
    Protected _HOCDGRBER_VALUEColumn As ModelColumn(Of String, String)
    Public ReadOnly Property HOCDGRBER_VALUEColumn() As ModelColumn(Of String, String)
      Get
        Return _HOCDGRBER_VALUEColumn
      End Get
    End Property

    Protected _HOCDGRBER_VALUEFICColumn As ModelColumn(Of String, String)
    Public ReadOnly Property HOCDGRBER_VALUEFICColumn() As ModelColumn(Of String, String)
      Get
        Return _HOCDGRBER_VALUEFICColumn
      End Get
    End Property

    Protected _HOCDGRBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Public ReadOnly Property HOCDGRBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
      Get
        Return _HOCDGRBER_VALUEQMODEColumn
      End Get
    End Property

    Protected _HOCDGRBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Public ReadOnly Property HOCDGRBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
      Get
        Return _HOCDGRBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Protected _HOCDGRBER_VALUEDBColumn As ModelColumn(Of String, String)
    Public ReadOnly Property HOCDGRBER_VALUEDBColumn() As ModelColumn(Of String, String)
      Get
        Return _HOCDGRBER_VALUEDBColumn
      End Get
    End Property

#End Region

    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      ' Wraps an inner table row in a row view. The cast requires the inner row to be a
      ' HOCDGRBERRow, such as one created by the table's NewRow.
      Return New HOCDGRBERView.HOCDGRBERRowView(Me, CType(innerRow, HOCDGRBERView.HOCDGRBERTable.HOCDGRBERRow))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        ' The reported row type is the view's wrapper, while the table reports HOCDGRBERRow for
        ' its own rows.
        Return GetType(HOCDGRBERView.HOCDGRBERRowView)
      End Get
    End Property

    Partial Public Class HOCDGRBERRowView
      Inherits ModelRowView

      ''' <summary>
      ''' The display name differs from the property name. Binding consumers that use DisplayName
      ''' show this property as HOCDGRBER_DESC.
      ''' </summary>
      <System.ComponentModel.DisplayName("HOCDGRBER_DESC")> _
      Public Property HOCDGRBER_VALUE() As String
        Get
          ' Reaches the column through the owning view, so the row view must belong to a
          ' HOCDGRBERView whose CreateColumns has already run.
          Return Me.Get(CType(Me._container, HOCDGRBERView).HOCDGRBER_VALUEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(Me._container, HOCDGRBERView).HOCDGRBER_VALUEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VALUEFIC")> _
      Public Property HOCDGRBER_VALUEFIC() As String
        Get
          Return Me.Get(CType(Me._container, HOCDGRBERView).HOCDGRBER_VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(Me._container, HOCDGRBERView).HOCDGRBER_VALUEFICColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VALUEQMODE")> _
      Public Property HOCDGRBER_VALUEQMODE() As String
        Get
          Return Me.Get(CType(Me._container, HOCDGRBERView).HOCDGRBER_VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(Me._container, HOCDGRBERView).HOCDGRBER_VALUEQMODEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")> _
      Public Property HOCDGRBER_VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(CType(Me._container, HOCDGRBERView).HOCDGRBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(Me._container, HOCDGRBERView).HOCDGRBER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' This property is displayed under the bare name HOCDGRBER while it reads the VALUEDB
      ''' column.
      ''' </summary>
      <System.ComponentModel.DisplayName("HOCDGRBER")> _
      Public Property HOCDGRBER_VALUEDB() As String
        Get
          ' Reads through the view column that CreateColumns built from the table's VALUEDBColumn.
          Return Me.Get(CType(Me._container, HOCDGRBERView).HOCDGRBER_VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(Me._container, HOCDGRBERView).HOCDGRBER_VALUEDBColumn, value)
        End Set
      End Property


    End Class

  End Class

End Namespace
