' Defines a list-kind model table with eight typed columns, its row class, and a view that exposes
' five of those columns under prefixed names for display. The table registers its columns in each
' constructor and then calls InitClass, and every new row gets its primary key from its own row
' identifier. CreateView picks a view constructor from the runtime type of the parent row and
' otherwise falls back to the base class. The view builds its own columns in CreateColumns by
' wrapping the columns of the table registered as "KRESEKTIONBER". Row views read and write
' through those wrapped columns.
Option Explicit On
Option Strict On
Option Infer Off

Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic
Imports ObroFen.Interfaces

Imports PatConstants
Imports ColumnInfosDump

Namespace BaseTypes.PW.ADRS

  ''' <summary>
  ''' Every constructor of this view passes the same view name, "P5ADRS_KRESEKTIONBER", to the base
  ''' class, whether it is built over the whole table or below a parent row.
  ''' </summary>
  Public Class KRESEKTIONBERView
    Inherits ObroFen.Data.Specialized.ModelView


#Region "Table and Row classes"


    ''' <summary>
    ''' Storage table. Each instance owns its own set of column objects, because the column fields
    ''' below are instance fields.
    ''' </summary>
    Public Class KRESEKTIONBERTable : Inherits ObroFen.Data.Specialized.ModelTable


      ''' <summary>
      ''' Parameterless constructor, used by Clone. It attaches no parent table.
      ''' </summary>
      Protected Sub New()
        MyBase.New("KRESEKTIONBER")

        ' In VB, instance field initializers run right after MyBase.New, so the column fields are
        ' already created when AddColumns adds them. Columns are added before InitClass runs.
        Me.AddColumns()

        Me.InitClass()

      End Sub

      ''' <summary>
      ''' Public constructor that ties the table to a P5ADRS parent table. It uses the same column
      ''' setup as the protected one.
      ''' </summary>
      Public Sub New(ByVal parentTable As P5ADRSView.P5ADRSTable)
        MyBase.New("KRESEKTIONBER", parentTable)

        Me.AddColumns()

        Me.InitClass()

      End Sub

      ''' <summary>
      ''' The clone comes from the parameterless constructor, so it has no parent table link. Only
      ''' Expressions and ExtendedProperties are copied here, and no rows are copied.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Dim result As New KRESEKTIONBERTable

        Me.Expressions.CopyTo(result.Expressions)
        Me.ExtendedProperties.CopyTo(result.ExtendedProperties)

        Return result
      End Function


      ''' <summary>
      ''' The call order fixes the column order in Columns: PKEY first, VALUEDB last.
      ''' </summary>
      Protected Sub AddColumns()
        MyBase.Columns.Add(Me.PKEYColumn)
        MyBase.Columns.Add(Me.REFPKEYColumn)
        MyBase.Columns.Add(Me.IDXColumn)
        MyBase.Columns.Add(Me.VALUEColumn)
        MyBase.Columns.Add(Me.VALUEFICColumn)
        MyBase.Columns.Add(Me.VALUEQMODEColumn)
        MyBase.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
        MyBase.Columns.Add(Me.VALUEDBColumn)
      End Sub


      ''' <summary>
      ''' Chooses the view from the parent row's runtime type. Row views are tested before raw rows
      ''' of the same table, and a KRESEKTIONBER parent is also accepted.
      ''' </summary>
      Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
        If parentRow Is Nothing Then
          ' With no parent row, the view spans the whole table.
          Return New KRESEKTIONBERView(Me)
        ElseIf TypeOf parentRow Is P5ADRSView.P5ADRSRowView Then
          Return New KRESEKTIONBERView(DirectCast(parentRow, P5ADRSView.P5ADRSRowView), parentRelation)
        ElseIf TypeOf parentRow Is P5ADRSView.P5ADRSTable.P5ADRSRow Then
          Return New KRESEKTIONBERView(DirectCast(parentRow, P5ADRSView.P5ADRSTable.P5ADRSRow), parentRelation)
        ElseIf TypeOf parentRow Is KRESEKTIONBERView.KRESEKTIONBERRowView Then
          Return New KRESEKTIONBERView(DirectCast(parentRow, KRESEKTIONBERView.KRESEKTIONBERRowView), parentRelation)
        ElseIf TypeOf parentRow Is KRESEKTIONBERView.KRESEKTIONBERTable.KRESEKTIONBERRow Then
          Return New KRESEKTIONBERView(DirectCast(parentRow, KRESEKTIONBERView.KRESEKTIONBERTable.KRESEKTIONBERRow), parentRelation)
        Else
          ' Any other parent type is left to the base implementation.
          Return MyBase.CreateView(parentRelation, parentRow)
        End If
      End Function


      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' Writes the row's identifier into the table's primary key column. A new row therefore
        ' starts with a key without the caller having to assign one.
        result(Me.PrimaryKeyColumn) = result.RowIdentifier

        Return result
      End Function


      Public Overrides Function NewRow() As ModelRowBase
        ' Builds the typed row and sends it through InitRow, so rows from this method always carry
        ' an initial key.
        Return Me.InitRow(New KRESEKTIONBERRow(Me))
      End Function


      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(KRESEKTIONBERRow)
        End Get
      End Property


      Public Overrides ReadOnly Property TableKind() As enumTableKind
        Get
          ' Marks the table as a list-kind table.
          Return enumTableKind.List
        End Get
      End Property


      ''' <summary>
      ''' Typed row. Each property reads or writes one column of the owning table.
      ''' </summary>
      Public Class KRESEKTIONBERRow : Inherits ObroFen.Data.ModelRow


        Public Sub New(ByVal table As KRESEKTIONBERView.KRESEKTIONBERTable)
          MyBase.New(table)
        End Sub


        Public Property PKEY As String
          Get
            ' The container is cast to KRESEKTIONBERTable, so using this row with another
            ' container type throws InvalidCastException.
            Return [Get](Of String)(CType(_container, KRESEKTIONBERView.KRESEKTIONBERTable).PKEYColumn)
          End Get
          Set(value As String)
            [Set](Of String)(CType(_container, KRESEKTIONBERView.KRESEKTIONBERTable).PKEYColumn, value)
          End Set
        End Property


        Public Property REFPKEY As String
          Get
            Return [Get](Of String)(CType(_container, KRESEKTIONBERView.KRESEKTIONBERTable).REFPKEYColumn)
          End Get
          Set(value As String)
            [Set](Of String)(CType(_container, KRESEKTIONBERView.KRESEKTIONBERTable).REFPKEYColumn, value)
          End Set
        End Property


        ''' <summary>
        ''' The only Integer column. All other row fields are strings.
        ''' </summary>
        Public Property IDX As Integer
          Get
            Return CInt([Get](Of Integer)(CType(_container, KRESEKTIONBERView.KRESEKTIONBERTable).IDXColumn))
          End Get
          Set(value As Integer)
            [Set](Of Integer)(CType(_container, KRESEKTIONBERView.KRESEKTIONBERTable).IDXColumn, value)
          End Set
        End Property


        Public Property VALUE As String
          Get
            Return [Get](Of String)(CType(_container, KRESEKTIONBERView.KRESEKTIONBERTable).VALUEColumn)
          End Get
          Set(value As String)
            [Set](Of String)(CType(_container, KRESEKTIONBERView.KRESEKTIONBERTable).VALUEColumn, value)
          End Set
        End Property


        Public Property VALUEFIC As String
          Get
            Return [Get](Of String)(CType(_container, KRESEKTIONBERView.KRESEKTIONBERTable).VALUEFICColumn)
          End Get
          Set(value As String)
            [Set](Of String)(CType(_container, KRESEKTIONBERView.KRESEKTIONBERTable).VALUEFICColumn, value)
          End Set
        End Property


        Public Property VALUEQMODE As String
          Get
            Return [Get](Of String)(CType(_container, KRESEKTIONBERView.KRESEKTIONBERTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            [Set](Of String)(CType(_container, KRESEKTIONBERView.KRESEKTIONBERTable).VALUEQMODEColumn, value)
          End Set
        End Property


        Public Property VALUEINFOCONDPARAM As String
          Get
            Return [Get](Of String)(CType(_container, KRESEKTIONBERView.KRESEKTIONBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            [Set](Of String)(CType(_container, KRESEKTIONBERView.KRESEKTIONBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property


        Public Property VALUEDB As String
          Get
            Return [Get](Of String)(CType(_container, KRESEKTIONBERView.KRESEKTIONBERTable).VALUEDBColumn)
          End Get
          Set(value As String)
            [Set](Of String)(CType(_container, KRESEKTIONBERView.KRESEKTIONBERTable).VALUEDBColumn, value)
          End Set
        End Property


      End Class

      ''' <summary>
      ''' Only PKEY is flagged as the key. The second constructor argument is Nothing for every
      ''' column.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
      Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", Nothing)
      Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)

    End Class

    Partial Public Class KRESEKTIONBERRowView : Inherits ModelRowView


      ''' <summary>
      ''' DisplayName from System.ComponentModel sets the label that binding and grid components
      ''' show. This property shows as "KRESEKTIONBER_DESC".
      ''' </summary>
      <DisplayName("KRESEKTIONBER_DESC")> _
      Public Property KRESEKTIONBER_VALUE As String
        Get
          ' The view column it reads from is created only in CreateColumns, so the view must have
          ' built its columns before this property is used.
          Return [Get](Of String)(CType(_container, KRESEKTIONBERView).KRESEKTIONBER_VALUEColumn)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, KRESEKTIONBERView).KRESEKTIONBER_VALUEColumn, value)
        End Set
      End Property


      ''' <summary>
      ''' The display names of the three properties that follow match the table column names without
      ''' the prefix.
      ''' </summary>
      <DisplayName("VALUEFIC")> _
      Public Property KRESEKTIONBER_VALUEFIC As String
        Get
          Return [Get](Of String)(CType(_container, KRESEKTIONBERView).KRESEKTIONBER_VALUEFICColumn)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, KRESEKTIONBERView).KRESEKTIONBER_VALUEFICColumn, value)
        End Set
      End Property


      <DisplayName("VALUEQMODE")> _
      Public Property KRESEKTIONBER_VALUEQMODE As String
        Get
          Return [Get](Of String)(CType(_container, KRESEKTIONBERView).KRESEKTIONBER_VALUEQMODEColumn)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, KRESEKTIONBERView).KRESEKTIONBER_VALUEQMODEColumn, value)
        End Set
      End Property


      <DisplayName("VALUEINFOCONDPARAM")> _
      Public Property KRESEKTIONBER_VALUEINFOCONDPARAM As String
        Get
          Return [Get](Of String)(CType(_container, KRESEKTIONBERView).KRESEKTIONBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, KRESEKTIONBERView).KRESEKTIONBER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' The VALUEDB column is displayed under the table's own name, "KRESEKTIONBER".
      ''' </summary>
      <DisplayName("KRESEKTIONBER")> _
      Public Property KRESEKTIONBER_VALUEDB As String
        Get
          Return [Get](Of String)(CType(_container, KRESEKTIONBERView).KRESEKTIONBER_VALUEDBColumn)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, KRESEKTIONBERView).KRESEKTIONBER_VALUEDBColumn, value)
        End Set
      End Property

    End Class


#End Region


    ''' <summary>
    ''' View over the table itself, with no parent row.
    ''' </summary>
    Public Sub New(mt As KRESEKTIONBERTable)
      MyBase.New("P5ADRS_KRESEKTIONBER", mt)
    End Sub


    ''' <summary>
    ''' View of the rows that belong to a P5ADRS row view, through the given relation.
    ''' </summary>
    Public Sub New(ByVal parentRow As P5ADRSView.P5ADRSRowView, ByVal relation As ModelRelation)
      MyBase.New("P5ADRS_KRESEKTIONBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Same as above, but the parent is a raw P5ADRS row.
    ''' </summary>
    Public Sub New(ByVal parentRow As P5ADRSView.P5ADRSTable.P5ADRSRow, ByVal relation As ModelRelation)
      MyBase.New("P5ADRS_KRESEKTIONBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' The parent can also be a row view of this same table, for a relation of the table to itself.
    ''' </summary>
    Public Sub New(ByVal parentRow As KRESEKTIONBERRowView, ByVal relation As ModelRelation)
      MyBase.New("P5ADRS_KRESEKTIONBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Raw-row form of the self-referencing parent.
    ''' </summary>
    Public Sub New(ByVal parentRow As KRESEKTIONBERTable.KRESEKTIONBERRow, ByVal relation As ModelRelation)
      MyBase.New("P5ADRS_KRESEKTIONBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Only VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB are exposed. PKEY, REFPKEY
    ''' and IDX stay on the table.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      ' DirectCast throws if the table registered under "KRESEKTIONBER" is not a
      ' KRESEKTIONBERTable.
      Dim t As KRESEKTIONBERTable = DirectCast(_tables.Value("KRESEKTIONBER"), KRESEKTIONBERTable)

      ' Each view column gets a prefixed name and the table column it wraps. For example,
      ' KRESEKTIONBER_VALUE maps to VALUE.
      _KRESEKTIONBER_VALUEColumn = New ModelColumn(Of String, String)("KRESEKTIONBER_VALUE", t.VALUEColumn, Nothing, Nothing)
      ' Adding right after creation keeps the view's column order the same as the order of these
      ' statements.
      MyBase.Columns.Add(_KRESEKTIONBER_VALUEColumn)
      _KRESEKTIONBER_VALUEFICColumn = New ModelColumn(Of String, String)("KRESEKTIONBER_VALUEFIC", t.VALUEFICColumn, Nothing, Nothing)
      MyBase.Columns.Add(_KRESEKTIONBER_VALUEFICColumn)
      _KRESEKTIONBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("KRESEKTIONBER_VALUEQMODE", t.VALUEQMODEColumn, Nothing, Nothing)
      MyBase.Columns.Add(_KRESEKTIONBER_VALUEQMODEColumn)
      _KRESEKTIONBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("KRESEKTIONBER_VALUEINFOCONDPARAM", t.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
      MyBase.Columns.Add(_KRESEKTIONBER_VALUEINFOCONDPARAMColumn)
      _KRESEKTIONBER_VALUEDBColumn = New ModelColumn(Of String, String)("KRESEKTIONBER_VALUEDB", t.VALUEDBColumn, Nothing, Nothing)
      MyBase.Columns.Add(_KRESEKTIONBER_VALUEDBColumn)


    End Sub


    ''' <summary>
    ''' The backing fields are Nothing until CreateColumns has run. The read-only properties below
    ''' only return them.
    ''' </summary>
    Protected _KRESEKTIONBER_VALUEColumn As ModelColumn(Of String, String)
    Public ReadOnly Property KRESEKTIONBER_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _KRESEKTIONBER_VALUEColumn
      End Get
    End Property

    Protected _KRESEKTIONBER_VALUEFICColumn As ModelColumn(Of String, String)
    Public ReadOnly Property KRESEKTIONBER_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _KRESEKTIONBER_VALUEFICColumn
      End Get
    End Property

    Protected _KRESEKTIONBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Public ReadOnly Property KRESEKTIONBER_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _KRESEKTIONBER_VALUEQMODEColumn
      End Get
    End Property

    Protected _KRESEKTIONBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Public ReadOnly Property KRESEKTIONBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _KRESEKTIONBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    Protected _KRESEKTIONBER_VALUEDBColumn As ModelColumn(Of String, String)
    Public ReadOnly Property KRESEKTIONBER_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _KRESEKTIONBER_VALUEDBColumn
      End Get
    End Property

    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      ' Wraps a table row in its row view. The DirectCast fails if the inner row is not a
      ' KRESEKTIONBERRow.
      Return New KRESEKTIONBERRowView(Me, DirectCast(innerRow, KRESEKTIONBERTable.KRESEKTIONBERRow))
    End Function

    ''' <summary>
    ''' Reports the row-view type, while the table's RowType reports the raw row type.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As Type
      Get
        Return GetType(KRESEKTIONBERRowView)
      End Get
    End Property


  End Class


End Namespace
