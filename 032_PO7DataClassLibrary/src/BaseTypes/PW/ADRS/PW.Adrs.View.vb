' Defines a typed table for ARTKENNZANZIDBER records and a model view over it that exposes ten of
' the table's string columns under names prefixed with ARTKENNZANZIDBER_. The table declares
' thirteen columns: a primary key, a parent reference, an integer index and ten strings. It
' registers them in a fixed order and stamps each new row's primary key with that row's
' identifier. A view is built either directly over a table or under a parent row plus a relation,
' and the table's CreateView picks the matching view constructor from the parent row's runtime
' type. Table rows read and write through the table's column fields, while row views go through
' the view's columns, so each typed property relies on its container being of the expected class.
Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Generic

Namespace BaseTypes.PW.ADRS

  ''' <summary>
  ''' Every constructor passes the same view name, P5ADRS_ARTKENNZANZIDBER, so a view over a bare
  ''' table and a view under any kind of parent row carry one name; only the source of rows differs.
  ''' </summary>
  Public Class ARTKENNZANZIDBERView
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' Top-level view directly over the given table with no parent row; CreateView uses this one
    ''' when it receives Nothing as the parent.
    ''' </summary>
    Public Sub New(mt As ARTKENNZANZIDBERTable)
      MyBase.New("P5ADRS_ARTKENNZANZIDBER", mt)
    End Sub

    ''' <summary>
    ''' This constructor and the three after it accept the four parent types that CreateView tells
    ''' apart, so each parent is passed through with its own static type. The four types are a
    ''' P5ADRS row view, a P5ADRS table row, and a row view or table row of this same record type.
    ''' </summary>
    Public Sub New(parentRow As P5ADRSView.P5ADRSRowView, relation As ModelRelation)
      MyBase.New("P5ADRS_ARTKENNZANZIDBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Same as the previous constructor, but the parent is the raw P5ADRS table row rather than its
    ''' row view.
    ''' </summary>
    Public Sub New(parentRow As P5ADRSView.P5ADRSTable.P5ADRSRow, relation As ModelRelation)
      MyBase.New("P5ADRS_ARTKENNZANZIDBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' A row view of this same type as parent lets the view nest under one of its own records
    ''' through the given relation.
    ''' </summary>
    Public Sub New(parentRow As ARTKENNZANZIDBERRowView, relation As ModelRelation)
      MyBase.New("P5ADRS_ARTKENNZANZIDBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Same nesting as the previous constructor, starting from the raw ARTKENNZANZIDBER table row
    ''' instead of its row view.
    ''' </summary>
    Public Sub New(parentRow As ARTKENNZANZIDBERTable.ARTKENNZANZIDBERRow, relation As ModelRelation)
      MyBase.New("P5ADRS_ARTKENNZANZIDBER", parentRow, relation)
    End Sub

#Region "Columns"

    ''' <summary>
    ''' Looks the table up under the key ARTKENNZANZIDBER, the same name both table constructors
    ''' pass to their base; CType throws if that entry is not an ARTKENNZANZIDBERTable. Each view
    ''' column wraps one table column under a prefixed name: the table's VALUE becomes
    ''' ARTKENNZANZIDBER_VALUE. PKEY, REFPKEY and IDX get no view column, so the row view never
    ''' exposes them.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      Dim table = CType(_tables.Value("ARTKENNZANZIDBER"), ARTKENNZANZIDBERTable)

      ' The two Nothing arguments are passed identically for all ten columns; only the name and
      ' the wrapped table column vary.
      _ARTKENNZANZIDBER_IDColumn = New ModelColumn(Of String, String)("ARTKENNZANZIDBER_ID", table.IDColumn, Nothing, Nothing)
      ' Columns are added in the same order as the table's string columns, so view column order
      ' follows table column order with the first three table columns left out.
      MyBase.Columns.Add(_ARTKENNZANZIDBER_IDColumn)
      _ARTKENNZANZIDBER_IDFICColumn = New ModelColumn(Of String, String)("ARTKENNZANZIDBER_IDFIC", table.IDFICColumn, Nothing, Nothing)
      MyBase.Columns.Add(_ARTKENNZANZIDBER_IDFICColumn)
      _ARTKENNZANZIDBER_IDQMODEColumn = New ModelColumn(Of String, String)("ARTKENNZANZIDBER_IDQMODE", table.IDQMODEColumn, Nothing, Nothing)
      MyBase.Columns.Add(_ARTKENNZANZIDBER_IDQMODEColumn)
      _ARTKENNZANZIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ARTKENNZANZIDBER_IDINFOCONDPARAM", table.IDINFOCONDPARAMColumn, Nothing, Nothing)
      MyBase.Columns.Add(_ARTKENNZANZIDBER_IDINFOCONDPARAMColumn)
      _ARTKENNZANZIDBER_IDDBColumn = New ModelColumn(Of String, String)("ARTKENNZANZIDBER_IDDB", table.IDDBColumn, Nothing, Nothing)
      MyBase.Columns.Add(_ARTKENNZANZIDBER_IDDBColumn)
      _ARTKENNZANZIDBER_VALUEColumn = New ModelColumn(Of String, String)("ARTKENNZANZIDBER_VALUE", table.VALUEColumn, Nothing, Nothing)
      MyBase.Columns.Add(_ARTKENNZANZIDBER_VALUEColumn)
      _ARTKENNZANZIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("ARTKENNZANZIDBER_VALUEFIC", table.VALUEFICColumn, Nothing, Nothing)
      MyBase.Columns.Add(_ARTKENNZANZIDBER_VALUEFICColumn)
      _ARTKENNZANZIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("ARTKENNZANZIDBER_VALUEQMODE", table.VALUEQMODEColumn, Nothing, Nothing)
      MyBase.Columns.Add(_ARTKENNZANZIDBER_VALUEQMODEColumn)
      _ARTKENNZANZIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ARTKENNZANZIDBER_VALUEINFOCONDPARAM", table.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
      MyBase.Columns.Add(_ARTKENNZANZIDBER_VALUEINFOCONDPARAMColumn)
      _ARTKENNZANZIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("ARTKENNZANZIDBER_VALUEDB", table.VALUEDBColumn, Nothing, Nothing)
      MyBase.Columns.Add(_ARTKENNZANZIDBER_VALUEDBColumn)
    End Sub

    ''' <summary>
    ''' These fields are Protected, so derived views can reach them. They stay Nothing until
    ''' CreateColumns assigns them, and every row view accessor reads them through the matching
    ''' property.
    ''' </summary>
    Protected _ARTKENNZANZIDBER_IDColumn As ModelColumn(Of String, String)
    Public ReadOnly Property ARTKENNZANZIDBER_IDColumn As ModelColumn(Of String, String)
      Get
        Return _ARTKENNZANZIDBER_IDColumn
      End Get
    End Property
    Protected _ARTKENNZANZIDBER_IDFICColumn As ModelColumn(Of String, String)
    Public ReadOnly Property ARTKENNZANZIDBER_IDFICColumn As ModelColumn(Of String, String)
      Get
        Return _ARTKENNZANZIDBER_IDFICColumn
      End Get
    End Property
    Protected _ARTKENNZANZIDBER_IDQMODEColumn As ModelColumn(Of String, String)
    Public ReadOnly Property ARTKENNZANZIDBER_IDQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _ARTKENNZANZIDBER_IDQMODEColumn
      End Get
    End Property
    Protected _ARTKENNZANZIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Public ReadOnly Property ARTKENNZANZIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _ARTKENNZANZIDBER_IDINFOCONDPARAMColumn
      End Get
    End Property
    Protected _ARTKENNZANZIDBER_IDDBColumn As ModelColumn(Of String, String)
    Public ReadOnly Property ARTKENNZANZIDBER_IDDBColumn As ModelColumn(Of String, String)
      Get
        Return _ARTKENNZANZIDBER_IDDBColumn
      End Get
    End Property
    Protected _ARTKENNZANZIDBER_VALUEColumn As ModelColumn(Of String, String)
    Public ReadOnly Property ARTKENNZANZIDBER_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _ARTKENNZANZIDBER_VALUEColumn
      End Get
    End Property
    Protected _ARTKENNZANZIDBER_VALUEFICColumn As ModelColumn(Of String, String)
    Public ReadOnly Property ARTKENNZANZIDBER_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _ARTKENNZANZIDBER_VALUEFICColumn
      End Get
    End Property
    Protected _ARTKENNZANZIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Public ReadOnly Property ARTKENNZANZIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _ARTKENNZANZIDBER_VALUEQMODEColumn
      End Get
    End Property
    Protected _ARTKENNZANZIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Public ReadOnly Property ARTKENNZANZIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _ARTKENNZANZIDBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    Protected _ARTKENNZANZIDBER_VALUEDBColumn As ModelColumn(Of String, String)
    Public ReadOnly Property ARTKENNZANZIDBER_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _ARTKENNZANZIDBER_VALUEDBColumn
      End Get
    End Property

#End Region

    ''' <summary>
    ''' Wraps an inner table row in a typed row view bound to this view. DirectCast throws
    ''' InvalidCastException if the inner row is not an ARTKENNZANZIDBERRow, so only rows of this
    ''' table may arrive here.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
      Return New ARTKENNZANZIDBERRowView(Me, DirectCast(innerRow, ARTKENNZANZIDBERTable.ARTKENNZANZIDBERRow))
    End Function

    ''' <summary>
    ''' Reports the same type that NewRow above constructs, keeping the advertised row type and the
    ''' created rows in agreement.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(ARTKENNZANZIDBERRowView)
      End Get
    End Property

#Region "Table"
    Partial Public Class ARTKENNZANZIDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' PKEY is flagged as the primary key. InitRow writes each new row's RowIdentifier into it,
      ''' so callers of NewRow do not have to supply it.
      ''' </summary>
      Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      ''' <summary>
      ''' REFPKEY is a plain string column with no key flag; nothing in this table fills it
      ''' automatically.
      ''' </summary>
      Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
      ''' <summary>
      ''' IDX is the only non-string column and defaults to 0 rather than Nothing.
      ''' </summary>
      Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
      Public ReadOnly IDColumn As New ModelColumn(Of String)("ID", Nothing)
      Public ReadOnly IDFICColumn As New ModelColumn(Of String)("IDFIC", Nothing)
      Public ReadOnly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE", Nothing)
      Public ReadOnly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
      Public ReadOnly IDDBColumn As New ModelColumn(Of String)("IDDB", Nothing)
      Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
      Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
      Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
      Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

      ''' <summary>
      ''' This Protected, parentless constructor is the one Clone uses. It performs the same two
      ''' setup steps as the public constructor, in the same order: adding the columns, then calling
      ''' InitClass.
      ''' </summary>
      Protected Sub New()
        MyBase.New("ARTKENNZANZIDBER")
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Table attached to a P5ADRS parent table; the column setup is identical to the parentless
      ''' constructor.
      ''' </summary>
      Public Sub New(parentTable As P5ADRSView.P5ADRSTable)
        MyBase.New("ARTKENNZANZIDBER", parentTable)
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Builds a new parentless table of this type and copies only the expressions and extended
      ''' properties into it. This method copies neither rows nor the parent table link.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Dim cln As ObroFen.Data.ModelTable = New ARTKENNZANZIDBERTable()
        MyBase.Expressions.CopyTo(cln.Expressions)
        ' The clone is cast to ModelRowContainer to reach its ExtendedProperties, while the source
        ' side uses MyBase.
        MyBase.ExtendedProperties.CopyTo(CType(cln, ModelRowContainer).ExtendedProperties)
        Return cln
      End Function

#Region " Helper Procedures"
      ''' <summary>
      ''' Registers all thirteen columns in declaration order. The row accessors use these same
      ''' field instances, so a new column needs both a field above and a line here.
      ''' </summary>
      Protected Sub AddColumns()
        MyBase.Columns.Add(PKEYColumn)
        MyBase.Columns.Add(REFPKEYColumn)
        MyBase.Columns.Add(IDXColumn)
        MyBase.Columns.Add(IDColumn)
        MyBase.Columns.Add(IDFICColumn)
        MyBase.Columns.Add(IDQMODEColumn)
        MyBase.Columns.Add(IDINFOCONDPARAMColumn)
        MyBase.Columns.Add(IDDBColumn)
        MyBase.Columns.Add(VALUEColumn)
        MyBase.Columns.Add(VALUEFICColumn)
        MyBase.Columns.Add(VALUEQMODEColumn)
        MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
        MyBase.Columns.Add(VALUEDBColumn)
      End Sub

      ''' <summary>
      ''' Dispatches on the parent row's runtime type. Nothing yields a top-level view, each of the
      ''' four known parent types yields a child view under the relation, and anything else goes to
      ''' the base implementation. The Nothing test must stay first: TypeOf on Nothing is False, so
      ''' without it a missing parent would fall through to the base call.
      ''' </summary>
      Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
        If parentRow Is Nothing Then
          Return New ARTKENNZANZIDBERView(Me)
        ElseIf TypeOf parentRow Is P5ADRSView.P5ADRSRowView Then
          ' The DirectCast cannot fail here because the TypeOf test just above has confirmed the
          ' type; the same holds for the following branches.
          Return New ARTKENNZANZIDBERView(DirectCast(parentRow, P5ADRSView.P5ADRSRowView), parentRelation)
        ElseIf TypeOf parentRow Is P5ADRSView.P5ADRSTable.P5ADRSRow Then
          Return New ARTKENNZANZIDBERView(DirectCast(parentRow, P5ADRSView.P5ADRSTable.P5ADRSRow), parentRelation)
        ElseIf TypeOf parentRow Is ARTKENNZANZIDBERRowView Then
          Return New ARTKENNZANZIDBERView(DirectCast(parentRow, ARTKENNZANZIDBERRowView), parentRelation)
        ElseIf TypeOf parentRow Is ARTKENNZANZIDBERTable.ARTKENNZANZIDBERRow Then
          Return New ARTKENNZANZIDBERView(DirectCast(parentRow, ARTKENNZANZIDBERTable.ARTKENNZANZIDBERRow), parentRelation)
        Else
          ' Any parent row type not listed above is handed to the base table's CreateView
          ' unchanged.
          Return MyBase.CreateView(parentRelation, parentRow)
        End If
      End Function

      ''' <summary>
      ''' Copies the row's RowIdentifier into whichever column the base reports as primary key,
      ''' which is PKEY here. As a result, a row made through NewRow already has a PKEY equal to its
      ''' identifier when it is returned.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(MyBase.PrimaryKeyColumn) = CType(result, ModelRowBase).RowIdentifier
        Return result
      End Function

#End Region

      ''' <summary>
      ''' The row is constructed against this table and then passed through InitRow, so its primary
      ''' key is set before the caller ever sees the row.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New ARTKENNZANZIDBERRow(Me))
      End Function

      ''' <summary>
      ''' Matches the row class constructed in NewRow, so the reported type and the actual rows
      ''' agree.
      ''' </summary>
      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(ARTKENNZANZIDBERRow)
        End Get
      End Property

      ''' <summary>
      ''' Classifies this container as a plain data table.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.DataTable
        End Get
      End Property

#Region "Rows"

      ''' <summary>
      ''' Typed table row whose properties read and write through the owning table's column fields.
      ''' Each accessor casts _container to ARTKENNZANZIDBERTable, so using a row whose container is
      ''' any other class throws InvalidCastException.
      ''' </summary>
      Public Class ARTKENNZANZIDBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As ARTKENNZANZIDBERTable)
          MyBase.New(table)
        End Sub

#Region "Fields"
        ''' <summary>
        ''' For rows created through NewRow this already holds the row identifier; assigning it
        ''' overwrites that value.
        ''' </summary>
        Public Property PKEY As String
          Get
            Return [Get](DirectCast(_container, ARTKENNZANZIDBERTable).PKEYColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, ARTKENNZANZIDBERTable).PKEYColumn, value)
          End Set
        End Property
        Public Property REFPKEY As String
          Get
            Return [Get](DirectCast(_container, ARTKENNZANZIDBERTable).REFPKEYColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, ARTKENNZANZIDBERTable).REFPKEYColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' IDX is read and written as Integer, matching its column, whose declared default is 0.
        ''' </summary>
        Public Property IDX As Integer
          Get
            Return [Get](DirectCast(_container, ARTKENNZANZIDBERTable).IDXColumn)
          End Get
          Set(value As Integer)
            [Set](DirectCast(_container, ARTKENNZANZIDBERTable).IDXColumn, value)
          End Set
        End Property
        Public Property ID As String
          Get
            Return [Get](DirectCast(_container, ARTKENNZANZIDBERTable).IDColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, ARTKENNZANZIDBERTable).IDColumn, value)
          End Set
        End Property
        Public Property IDFIC As String
          Get
            Return [Get](DirectCast(_container, ARTKENNZANZIDBERTable).IDFICColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, ARTKENNZANZIDBERTable).IDFICColumn, value)
          End Set
        End Property
        Public Property IDQMODE As String
          Get
            Return [Get](DirectCast(_container, ARTKENNZANZIDBERTable).IDQMODEColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, ARTKENNZANZIDBERTable).IDQMODEColumn, value)
          End Set
        End Property
        Public Property IDINFOCONDPARAM As String
          Get
            Return [Get](DirectCast(_container, ARTKENNZANZIDBERTable).IDINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, ARTKENNZANZIDBERTable).IDINFOCONDPARAMColumn, value)
          End Set
        End Property
        Public Property IDDB As String
          Get
            Return [Get](DirectCast(_container, ARTKENNZANZIDBERTable).IDDBColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, ARTKENNZANZIDBERTable).IDDBColumn, value)
          End Set
        End Property
        Public Property VALUE As String
          Get
            Return [Get](DirectCast(_container, ARTKENNZANZIDBERTable).VALUEColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, ARTKENNZANZIDBERTable).VALUEColumn, value)
          End Set
        End Property
        Public Property VALUEFIC As String
          Get
            Return [Get](DirectCast(_container, ARTKENNZANZIDBERTable).VALUEFICColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, ARTKENNZANZIDBERTable).VALUEFICColumn, value)
          End Set
        End Property
        Public Property VALUEQMODE As String
          Get
            Return [Get](DirectCast(_container, ARTKENNZANZIDBERTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, ARTKENNZANZIDBERTable).VALUEQMODEColumn, value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM As String
          Get
            Return [Get](DirectCast(_container, ARTKENNZANZIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, ARTKENNZANZIDBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        Public Property VALUEDB As String
          Get
            Return [Get](DirectCast(_container, ARTKENNZANZIDBERTable).VALUEDBColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, ARTKENNZANZIDBERTable).VALUEDBColumn, value)
          End Set
        End Property
#End Region

      End Class
#End Region

    End Class
#End Region

    ''' <summary>
    ''' Row view whose properties go through the view's prefixed columns rather than the table's.
    ''' Those columns must therefore have been created by CreateColumns before any property is used.
    ''' The DisplayName attributes supply the labels that property grids and data-bound controls
    ''' show through System.ComponentModel.
    ''' </summary>
    Public Class ARTKENNZANZIDBERRowView
      Inherits ModelRowView

#Region "Row"

      ''' <summary>
      ''' Most labels repeat the table column name without the ARTKENNZANZIDBER_ prefix, so bound
      ''' controls show short headers.
      ''' </summary>
      <DisplayName("ID")>
      Public Property ARTKENNZANZIDBER_ID As String
        Get
          Return [Get](DirectCast(_container, ARTKENNZANZIDBERView).ARTKENNZANZIDBER_IDColumn)
        End Get
        Set(value As String)
          [Set](DirectCast(_container, ARTKENNZANZIDBERView).ARTKENNZANZIDBER_IDColumn, value)
        End Set
      End Property
      <DisplayName("IDFIC")>
      Public Property ARTKENNZANZIDBER_IDFIC As String
        Get
          Return [Get](DirectCast(_container, ARTKENNZANZIDBERView).ARTKENNZANZIDBER_IDFICColumn)
        End Get
        Set(value As String)
          [Set](DirectCast(_container, ARTKENNZANZIDBERView).ARTKENNZANZIDBER_IDFICColumn, value)
        End Set
      End Property
      <DisplayName("IDQMODE")>
      Public Property ARTKENNZANZIDBER_IDQMODE As String
        Get
          Return [Get](DirectCast(_container, ARTKENNZANZIDBERView).ARTKENNZANZIDBER_IDQMODEColumn)
        End Get
        Set(value As String)
          [Set](DirectCast(_container, ARTKENNZANZIDBERView).ARTKENNZANZIDBER_IDQMODEColumn, value)
        End Set
      End Property
      <DisplayName("IDINFOCONDPARAM")>
      Public Property ARTKENNZANZIDBER_IDINFOCONDPARAM As String
        Get
          Return [Get](DirectCast(_container, ARTKENNZANZIDBERView).ARTKENNZANZIDBER_IDINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          [Set](DirectCast(_container, ARTKENNZANZIDBERView).ARTKENNZANZIDBER_IDINFOCONDPARAMColumn, value)
        End Set
      End Property
      <DisplayName("IDDB")>
      Public Property ARTKENNZANZIDBER_IDDB As String
        Get
          Return [Get](DirectCast(_container, ARTKENNZANZIDBERView).ARTKENNZANZIDBER_IDDBColumn)
        End Get
        Set(value As String)
          [Set](DirectCast(_container, ARTKENNZANZIDBERView).ARTKENNZANZIDBER_IDDBColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' Unlike its neighbors, VALUE is labeled ARTKENNZANZIDBER_DESC rather than with its column
      ''' name.
      ''' </summary>
      <DisplayName("ARTKENNZANZIDBER_DESC")>
      Public Property ARTKENNZANZIDBER_VALUE As String
        Get
          Return [Get](DirectCast(_container, ARTKENNZANZIDBERView).ARTKENNZANZIDBER_VALUEColumn)
        End Get
        Set(value As String)
          [Set](DirectCast(_container, ARTKENNZANZIDBERView).ARTKENNZANZIDBER_VALUEColumn, value)
        End Set
      End Property
      <DisplayName("VALUEFIC")>
      Public Property ARTKENNZANZIDBER_VALUEFIC As String
        Get
          Return [Get](DirectCast(_container, ARTKENNZANZIDBERView).ARTKENNZANZIDBER_VALUEFICColumn)
        End Get
        Set(value As String)
          [Set](DirectCast(_container, ARTKENNZANZIDBERView).ARTKENNZANZIDBER_VALUEFICColumn, value)
        End Set
      End Property
      <DisplayName("VALUEQMODE")>
      Public Property ARTKENNZANZIDBER_VALUEQMODE As String
        Get
          Return [Get](DirectCast(_container, ARTKENNZANZIDBERView).ARTKENNZANZIDBER_VALUEQMODEColumn)
        End Get
        Set(value As String)
          [Set](DirectCast(_container, ARTKENNZANZIDBERView).ARTKENNZANZIDBER_VALUEQMODEColumn, value)
        End Set
      End Property
      <DisplayName("VALUEINFOCONDPARAM")>
      Public Property ARTKENNZANZIDBER_VALUEINFOCONDPARAM As String
        Get
          Return [Get](DirectCast(_container, ARTKENNZANZIDBERView).ARTKENNZANZIDBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          [Set](DirectCast(_container, ARTKENNZANZIDBERView).ARTKENNZANZIDBER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' VALUEDB is labeled with the bare record name ARTKENNZANZIDBER instead of VALUEDB, so it is
      ''' the one column shown under the record's own name.
      ''' </summary>
      <DisplayName("ARTKENNZANZIDBER")>
      Public Property ARTKENNZANZIDBER_VALUEDB As String
        Get
          Return [Get](DirectCast(_container, ARTKENNZANZIDBERView).ARTKENNZANZIDBER_VALUEDBColumn)
        End Get
        Set(value As String)
          [Set](DirectCast(_container, ARTKENNZANZIDBERView).ARTKENNZANZIDBER_VALUEDBColumn, value)
        End Set
      End Property
#End Region

    End Class

  End Class

End Namespace
