' Defines a typed view over the VIELZWIDBER table for the RENNETO model, together with the table
' itself, its row class and its row-view class. The nested VIELZWIDBERTable creates sixteen typed
' columns and marks PKEY as the primary key. When it creates a row, it copies the row identifier
' into the base's primary-key column. Its CreateView picks one of the view's constructors by the
' runtime type of the parent row, and each view it builds this way is named RENNETO_VIELZWIDBER.
' The view finds the table by name and wraps thirteen of its columns, all except PKEY, REFPKEY and
' IDX, under names prefixed with VIELZWIDBER_. Callers get rows either as VIELZWIDBERRow, whose
' properties go straight to the table columns, or as VIELZWIDBERRowView, whose properties go
' through the view columns and carry display names.
Imports System.ComponentModel
Imports ObroFen.Data
Imports PatConstants
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Interfaces
Imports ObroFen.Modelling

Namespace BaseTypes.P6.RENNETO
  Partial Public Class VIELZWIDBERView
    Inherits ObroFen.Data.Specialized.ModelView

    'Table columns...
#Region "Table column declarations..."

    ''' <summary>
    ''' Each view-column field below stays Nothing until CreateColumns runs. After that it points at
    ''' the table column with the same suffix; for example, _VIELZWIDBER_IDColumn wraps the table's
    ''' IDColumn.
    ''' </summary>
    Protected _VIELZWIDBER_IDColumn As ModelColumn(Of String, String)

    Protected _VIELZWIDBER_IDFICColumn As ModelColumn(Of String, String)

    Protected _VIELZWIDBER_IDQMODEColumn As ModelColumn(Of String, String)

    Protected _VIELZWIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)

    Protected _VIELZWIDBER_IDDBColumn As ModelColumn(Of String, String)

    Protected _VIELZWIDBER_VALUEColumn As ModelColumn(Of String, String)

    Protected _VIELZWIDBER_VALUEFICColumn As ModelColumn(Of String, String)

    Protected _VIELZWIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)

    Protected _VIELZWIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)

    Protected _VIELZWIDBER_VALUEDBColumn As ModelColumn(Of String, String)

    Protected _VIELZWIDBER_ID1Column As ModelColumn(Of String, String)

    ''' <summary>
    ''' ID2 is the only numeric view column. It is typed Double on both sides, matching ID2Column in
    ''' the table.
    ''' </summary>
    Protected _VIELZWIDBER_ID2Column As ModelColumn(Of Double, Double)

    Protected _VIELZWIDBER_ID3Column As ModelColumn(Of String, String)

#End Region

    'Constructors...
#Region "Constructors..."

    ''' <summary>
    ''' Every constructor passes the same view name "RENNETO_VIELZWIDBER", whatever the parent.
    ''' </summary>
    Public Sub New(ByVal mt As VIELZWIDBERTable)
      ' This is the parent-less form: the view is built directly over the given table, and
      ' CreateView uses it when no parent row is supplied.
      MyBase.New("RENNETO_VIELZWIDBER", CType(mt, ObroFen.Data.Specialized.ModelTable))

    End Sub

    ''' <summary>
    ''' Used when the parent is a RENNETO row view. The relation is passed on unchanged to the base
    ''' together with the parent row.
    ''' </summary>
    Public Sub New(ByVal parentRow As RENNETOView.RENNETORowView, ByVal relation As ModelRelation)
      MyBase.New("RENNETO_VIELZWIDBER", CType(parentRow, ModelRowBase), relation)

    End Sub

    ''' <summary>
    ''' Same as the previous constructor, but for a plain RENNETO table row instead of its row view.
    ''' </summary>
    Public Sub New(ByVal parentRow As RENNETOView.RENNETOTable.RENNETORow, ByVal relation As ModelRelation)
      MyBase.New("RENNETO_VIELZWIDBER", CType(parentRow, ModelRowBase), relation)

    End Sub

    ''' <summary>
    ''' A row view of this same table can also be the parent, so VIELZWIDBER rows can be nested
    ''' under one another through a relation.
    ''' </summary>
    Public Sub New(ByVal parentRow As VIELZWIDBERRowView, ByVal relation As ModelRelation)
      MyBase.New("RENNETO_VIELZWIDBER", CType(parentRow, ModelRowBase), relation)

    End Sub

    ''' <summary>
    ''' Counterpart of the previous constructor for a plain VIELZWIDBER table row rather than its
    ''' row view.
    ''' </summary>
    Public Sub New(ByVal parentRow As VIELZWIDBERTable.VIELZWIDBERRow, ByVal relation As ModelRelation)
      MyBase.New("RENNETO_VIELZWIDBER", CType(parentRow, ModelRowBase), relation)

    End Sub

#End Region

    'Initialisation...
#Region "Internal initialisation..."

    ''' <summary>
    ''' Builds the view's column set from the underlying table. Each column is kept in its field for
    ''' the typed accessors and also added to Columns.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      ' The lookup key is the same literal that VIELZWIDBERTable passes to its base constructor.
      ' CType throws InvalidCastException if the entry is another table type. A Nothing entry
      ' would fail with NullReferenceException at the first column access below.
      Dim tbaseTable As VIELZWIDBERTable = CType(_tables.Value("VIELZWIDBER"), VIELZWIDBERTable)

      ' Each view column takes a view-side name, the table column it wraps, and two more arguments
      ' left as Nothing here. The view name is the table column name with the VIELZWIDBER_ prefix,
      ' so ID becomes VIELZWIDBER_ID.
      _VIELZWIDBER_IDColumn = New ModelColumn(Of String, String)("VIELZWIDBER_ID", tbaseTable.IDColumn, Nothing, Nothing)
      Columns.Add(_VIELZWIDBER_IDColumn)

      _VIELZWIDBER_IDFICColumn = New ModelColumn(Of String, String)("VIELZWIDBER_IDFIC", tbaseTable.IDFICColumn, Nothing, Nothing)
      Columns.Add(_VIELZWIDBER_IDFICColumn)

      _VIELZWIDBER_IDQMODEColumn = New ModelColumn(Of String, String)("VIELZWIDBER_IDQMODE", tbaseTable.IDQMODEColumn, Nothing, Nothing)
      Columns.Add(_VIELZWIDBER_IDQMODEColumn)

      _VIELZWIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("VIELZWIDBER_IDINFOCONDPARAM", tbaseTable.IDINFOCONDPARAMColumn, Nothing, Nothing)
      Columns.Add(_VIELZWIDBER_IDINFOCONDPARAMColumn)

      _VIELZWIDBER_IDDBColumn = New ModelColumn(Of String, String)("VIELZWIDBER_IDDB", tbaseTable.IDDBColumn, Nothing, Nothing)
      Columns.Add(_VIELZWIDBER_IDDBColumn)

      ' VALUE appears under the display name VIELZWIDBER_DESC in VIELZWIDBERRowView, although this
      ' view column keeps the name VIELZWIDBER_VALUE.
      _VIELZWIDBER_VALUEColumn = New ModelColumn(Of String, String)("VIELZWIDBER_VALUE", tbaseTable.VALUEColumn, Nothing, Nothing)
      Columns.Add(_VIELZWIDBER_VALUEColumn)

      _VIELZWIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("VIELZWIDBER_VALUEFIC", tbaseTable.VALUEFICColumn, Nothing, Nothing)
      Columns.Add(_VIELZWIDBER_VALUEFICColumn)

      _VIELZWIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("VIELZWIDBER_VALUEQMODE", tbaseTable.VALUEQMODEColumn, Nothing, Nothing)
      Columns.Add(_VIELZWIDBER_VALUEQMODEColumn)

      _VIELZWIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("VIELZWIDBER_VALUEINFOCONDPARAM", tbaseTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
      Columns.Add(_VIELZWIDBER_VALUEINFOCONDPARAMColumn)

      ' The row-view property for VALUEDB is labelled simply VIELZWIDBER instead of VALUEDB.
      _VIELZWIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("VIELZWIDBER_VALUEDB", tbaseTable.VALUEDBColumn, Nothing, Nothing)
      Columns.Add(_VIELZWIDBER_VALUEDBColumn)

      ' ID1 is the column the table tags with the ColFunction extended property in AddColumns.
      ' Nothing here sets that property on the view column.
      _VIELZWIDBER_ID1Column = New ModelColumn(Of String, String)("VIELZWIDBER_ID1", tbaseTable.ID1Column, Nothing, Nothing)
      Columns.Add(_VIELZWIDBER_ID1Column)

      ' ID2 differs from the rest: it is the single Double column, and its last argument is 0
      ' where the string columns pass Nothing.
      _VIELZWIDBER_ID2Column = New ModelColumn(Of Double, Double)("VIELZWIDBER_ID2", tbaseTable.ID2Column, Nothing, 0)
      Columns.Add(_VIELZWIDBER_ID2Column)

      ' The view columns are added in the same relative order as the table's AddColumns, except
      ' that PKEY, REFPKEY and IDX are missing.
      _VIELZWIDBER_ID3Column = New ModelColumn(Of String, String)("VIELZWIDBER_ID3", tbaseTable.ID3Column, Nothing, Nothing)
      Columns.Add(_VIELZWIDBER_ID3Column)

    End Sub

#End Region

#Region "Typed accessors..."

    ''' <summary>
    ''' The typed accessors return the fields set in CreateColumns. The row-view properties read
    ''' through them, so those properties find Nothing if they are used before the columns are
    ''' created.
    ''' </summary>
    Public ReadOnly Property VIELZWIDBER_IDColumn As ModelColumn(Of String, String)
      Get
        Return _VIELZWIDBER_IDColumn
      End Get
    End Property

    Public ReadOnly Property VIELZWIDBER_IDFICColumn As ModelColumn(Of String, String)
      Get
        Return _VIELZWIDBER_IDFICColumn
      End Get
    End Property

    Public ReadOnly Property VIELZWIDBER_IDQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _VIELZWIDBER_IDQMODEColumn
      End Get
    End Property

    Public ReadOnly Property VIELZWIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _VIELZWIDBER_IDINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property VIELZWIDBER_IDDBColumn As ModelColumn(Of String, String)
      Get
        Return _VIELZWIDBER_IDDBColumn
      End Get
    End Property

    Public ReadOnly Property VIELZWIDBER_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _VIELZWIDBER_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property VIELZWIDBER_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _VIELZWIDBER_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property VIELZWIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _VIELZWIDBER_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property VIELZWIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _VIELZWIDBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property VIELZWIDBER_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _VIELZWIDBER_VALUEDBColumn
      End Get
    End Property

    Public ReadOnly Property VIELZWIDBER_ID1Column As ModelColumn(Of String, String)
      Get
        Return _VIELZWIDBER_ID1Column
      End Get
    End Property

    Public ReadOnly Property VIELZWIDBER_ID2Column As ModelColumn(Of Double, Double)
      Get
        Return _VIELZWIDBER_ID2Column
      End Get
    End Property

    Public ReadOnly Property VIELZWIDBER_ID3Column As ModelColumn(Of String, String)
      Get
        Return _VIELZWIDBER_ID3Column
      End Get
    End Property

    ''' <summary>
    ''' The base calls this to wrap an inner row, and the table row is turned into a
    ''' VIELZWIDBERRowView bound to this view. If the inner row is not a VIELZWIDBERRow, CType
    ''' throws InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      Return New VIELZWIDBERRowView(Me, CType(innerRow, VIELZWIDBERTable.VIELZWIDBERRow))
    End Function

    ''' <summary>
    ''' Reports the row-view type, which matches what NewRow produces.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(VIELZWIDBERRowView)
      End Get
    End Property

    ''' <summary>
    ''' Nested table type that holds the stored columns. Besides the thirteen columns the view
    ''' exposes, it has PKEY, REFPKEY and IDX, which the view leaves out.
    ''' </summary>
    Public Class VIELZWIDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

#Region "Table columns..."

      ''' <summary>
      ''' The columns are ReadOnly fields, so they can only be assigned inside a constructor. That
      ''' is why both constructors repeat the full list of assignments instead of sharing a helper
      ''' method.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      ''' <summary>
      ''' IDX is the only Integer column, and ID2 is the only Double one. Every other column holds
      ''' strings.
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
      Public ReadOnly ID1Column As ModelColumn(Of String)
      Public ReadOnly ID2Column As ModelColumn(Of Double)
      Public ReadOnly ID3Column As ModelColumn(Of String)

#End Region

      ''' <summary>
      ''' This protected parameterless form is the one Clone uses. It gives the base only the table
      ''' name and no parent table.
      ''' </summary>
      Protected Sub New()
        MyBase.New("VIELZWIDBER")
        PKEYColumn = New ModelColumn(Of String)("PKEY")
        ' PKEY is the one column flagged as primary key by these constructors.
        PKEYColumn.IsPKey = True

        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")

        IDXColumn = New ModelColumn(Of Integer)("IDX")

        IDColumn = New ModelColumn(Of String)("ID")

        IDFICColumn = New ModelColumn(Of String)("IDFIC")

        IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")

        IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")

        IDDBColumn = New ModelColumn(Of String)("IDDB")

        VALUEColumn = New ModelColumn(Of String)("VALUE")

        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")

        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")

        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")

        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

        ID1Column = New ModelColumn(Of String)("ID1")

        ID2Column = New ModelColumn(Of Double)("ID2")

        ID3Column = New ModelColumn(Of String)("ID3")

        ' AddColumns must come after every column field is assigned, because it adds each field to
        ' Columns. InitClass runs only once the column set is complete.
        AddColumns()
        InitClass()

      End Sub

      ''' <summary>
      ''' This constructor hands the parent RENNETO table to the base. Apart from that, it builds
      ''' exactly the same columns as the parameterless one.
      ''' </summary>
      Public Sub New(ByVal parentTable As RENNETOView.RENNETOTable)
        ' Any change to the column list has to be made in both constructors, because each one
        ' assigns the ReadOnly fields on its own.
        MyBase.New("VIELZWIDBER", CType(parentTable, ObroFen.Data.Specialized.ModelTable))
        PKEYColumn = New ModelColumn(Of String)("PKEY")
        PKEYColumn.IsPKey = True

        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")

        IDXColumn = New ModelColumn(Of Integer)("IDX")

        IDColumn = New ModelColumn(Of String)("ID")

        IDFICColumn = New ModelColumn(Of String)("IDFIC")

        IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")

        IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")

        IDDBColumn = New ModelColumn(Of String)("IDDB")

        VALUEColumn = New ModelColumn(Of String)("VALUE")

        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")

        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")

        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")

        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

        ID1Column = New ModelColumn(Of String)("ID1")

        ID2Column = New ModelColumn(Of Double)("ID2")

        ID3Column = New ModelColumn(Of String)("ID3")

        AddColumns()
        InitClass()

      End Sub

      ''' <summary>
      ''' The copy is built with the parameterless constructor, so a parent table given to the other
      ''' constructor is not handed to the copy's base. InitClone receives a new table that already
      ''' has all sixteen columns added.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New VIELZWIDBERTable)

      End Function

      ''' <summary>
      ''' Adds the columns in declaration order, which sets the table's column order: PKEY first,
      ''' ID3 last. ID1 is the only column here that also gets an extended property.
      ''' </summary>
      Protected Sub AddColumns()
        Columns.Add(PKEYColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(IDXColumn)
        Columns.Add(IDColumn)
        Columns.Add(IDFICColumn)
        Columns.Add(IDQMODEColumn)
        Columns.Add(IDINFOCONDPARAMColumn)
        Columns.Add(IDDBColumn)
        Columns.Add(VALUEColumn)
        Columns.Add(VALUEFICColumn)
        Columns.Add(VALUEQMODEColumn)
        Columns.Add(VALUEINFOCONDPARAMColumn)
        Columns.Add(VALUEDBColumn)
        Columns.Add(ID1Column)
        ID1Column.ExtendedProperties("ColFunction") = "GALBETO"
        Columns.Add(ID2Column)
        Columns.Add(ID3Column)

      End Sub

      ''' <summary>
      ''' With no parent row, the view covers the whole table. Known parent types, either an RENNETO
      ''' row or a row of this same table, get a view tied to that row through the relation. Any
      ''' other row type is left to the base class.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
        If (parentRow Is Nothing) Then
          Return New VIELZWIDBERView(Me)

        ElseIf (TypeOf (parentRow) Is RENNETOView.RENNETORowView) Then
          ' For example, a RENNETORowView parent selects the constructor that takes that row-view
          ' type, and the relation is passed on as given.
          Return New VIELZWIDBERView(CType(parentRow, RENNETOView.RENNETORowView), parentRelation)

        ElseIf (TypeOf (parentRow) Is RENNETOView.RENNETOTable.RENNETORow) Then
          Return New VIELZWIDBERView(CType(parentRow, RENNETOView.RENNETOTable.RENNETORow), parentRelation)

        ElseIf (TypeOf (parentRow) Is VIELZWIDBERRowView) Then
          ' A row of this same table as parent produces a VIELZWIDBER view nested under another
          ' VIELZWIDBER row. This applies to both its row-view and plain-row forms.
          Return New VIELZWIDBERView(CType(parentRow, VIELZWIDBERRowView), parentRelation)

        ElseIf (TypeOf (parentRow) Is VIELZWIDBERTable.VIELZWIDBERRow) Then
          Return New VIELZWIDBERView(CType(parentRow, VIELZWIDBERTable.VIELZWIDBERRow), parentRelation)

        Else
          Return MyBase.CreateView(parentRelation, parentRow)
        End If

      End Function

      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' Each row NewRow creates comes through here. The row's RowIdentifier is copied into the
        ' base's primary-key column before the row is returned, so a new row starts with a key
        ' value.
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        ' NewRow always routes its row through InitRow, so the row comes back with its key already
        ' filled in.
        Return InitRow(New VIELZWIDBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(VIELZWIDBERRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return enumTableKind.FIC
        End Get
      End Property

      ''' <summary>
      ''' Typed row over a VIELZWIDBERTable. Each property casts its container to VIELZWIDBERTable
      ''' to find the column, so a row whose container is another type throws InvalidCastException
      ''' on first property access.
      ''' </summary>
      Public Class VIELZWIDBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As VIELZWIDBERTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY As String
          Get
            ' PKEY holds the value InitRow copies from the row identifier when the row is created.
            ' Setting it through this property replaces that value.
            Return [Get](CType(_container, VIELZWIDBERTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, VIELZWIDBERTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return [Get](CType(_container, VIELZWIDBERTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, VIELZWIDBERTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX As Integer
          Get
            ' IDX is typed Integer, unlike the string columns around it. The view has no column
            ' for it.
            Return [Get](CType(_container, VIELZWIDBERTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            [Set](CType(_container, VIELZWIDBERTable).IDXColumn, value)
          End Set
        End Property

        Public Property ID As String
          Get
            Return [Get](CType(_container, VIELZWIDBERTable).IDColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, VIELZWIDBERTable).IDColumn, value)
          End Set
        End Property

        Public Property IDFIC As String
          Get
            Return [Get](CType(_container, VIELZWIDBERTable).IDFICColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, VIELZWIDBERTable).IDFICColumn, value)
          End Set
        End Property

        Public Property IDQMODE As String
          Get
            Return [Get](CType(_container, VIELZWIDBERTable).IDQMODEColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, VIELZWIDBERTable).IDQMODEColumn, value)
          End Set
        End Property

        Public Property IDINFOCONDPARAM As String
          Get
            Return [Get](CType(_container, VIELZWIDBERTable).IDINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, VIELZWIDBERTable).IDINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property IDDB As String
          Get
            Return [Get](CType(_container, VIELZWIDBERTable).IDDBColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, VIELZWIDBERTable).IDDBColumn, value)
          End Set
        End Property

        Public Property VALUE As String
          Get
            Return [Get](CType(_container, VIELZWIDBERTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, VIELZWIDBERTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return [Get](CType(_container, VIELZWIDBERTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, VIELZWIDBERTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE As String
          Get
            Return [Get](CType(_container, VIELZWIDBERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, VIELZWIDBERTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
          Get
            Return [Get](CType(_container, VIELZWIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, VIELZWIDBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property VALUEDB As String
          Get
            Return [Get](CType(_container, VIELZWIDBERTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, VIELZWIDBERTable).VALUEDBColumn, value)
          End Set
        End Property

        Public Property ID1 As String
          Get
            Return [Get](CType(_container, VIELZWIDBERTable).ID1Column)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, VIELZWIDBERTable).ID1Column, value)
          End Set
        End Property

        Public Property ID2 As Double
          Get
            ' ID2 is the Double column. Reading or writing it here goes to the table column
            ' directly, without passing through the view.
            Return [Get](CType(_container, VIELZWIDBERTable).ID2Column)
          End Get
          Set(ByVal value As Double)
            [Set](CType(_container, VIELZWIDBERTable).ID2Column, value)
          End Set
        End Property

        Public Property ID3 As String
          Get
            Return [Get](CType(_container, VIELZWIDBERTable).ID3Column)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, VIELZWIDBERTable).ID3Column, value)
          End Set
        End Property

      End Class

    End Class

    Partial Public Class VIELZWIDBERRowView
      Inherits ModelRowView

      ''' <summary>
      ''' Row view over one VIELZWIDBERRow. Each property casts its container to VIELZWIDBERView and
      ''' goes through that view's column, so it only works for rows handed out by a
      ''' VIELZWIDBERView. The DisplayName attributes supply the labels that System.ComponentModel
      ''' consumers such as property grids show.
      ''' </summary>
      <DisplayName("ID")>
      Public Property VIELZWIDBER_ID As String
        Get
          Return [Get](CType(_container, VIELZWIDBERView).VIELZWIDBER_IDColumn)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, VIELZWIDBERView).VIELZWIDBER_IDColumn, value)
        End Set
      End Property

      <DisplayName("IDFIC")>
      Public Property VIELZWIDBER_IDFIC As String
        Get
          Return [Get](CType(_container, VIELZWIDBERView).VIELZWIDBER_IDFICColumn)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, VIELZWIDBERView).VIELZWIDBER_IDFICColumn, value)
        End Set
      End Property

      <DisplayName("IDQMODE")>
      Public Property VIELZWIDBER_IDQMODE As String
        Get
          Return [Get](CType(_container, VIELZWIDBERView).VIELZWIDBER_IDQMODEColumn)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, VIELZWIDBERView).VIELZWIDBER_IDQMODEColumn, value)
        End Set
      End Property

      <DisplayName("IDINFOCONDPARAM")>
      Public Property VIELZWIDBER_IDINFOCONDPARAM As String
        Get
          Return [Get](CType(_container, VIELZWIDBERView).VIELZWIDBER_IDINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, VIELZWIDBERView).VIELZWIDBER_IDINFOCONDPARAMColumn, value)
        End Set
      End Property

      <DisplayName("IDDB")>
      Public Property VIELZWIDBER_IDDB As String
        Get
          Return [Get](CType(_container, VIELZWIDBERView).VIELZWIDBER_IDDBColumn)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, VIELZWIDBERView).VIELZWIDBER_IDDBColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The display label here is VIELZWIDBER_DESC, not the property name. Anything that lists
      ''' columns by DisplayName shows this value under that label.
      ''' </summary>
      <DisplayName("VIELZWIDBER_DESC")>
      Public Property VIELZWIDBER_VALUE As String
        Get
          Return [Get](CType(_container, VIELZWIDBERView).VIELZWIDBER_VALUEColumn)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, VIELZWIDBERView).VIELZWIDBER_VALUEColumn, value)
        End Set
      End Property

      <DisplayName("VALUEFIC")>
      Public Property VIELZWIDBER_VALUEFIC As String
        Get
          Return [Get](CType(_container, VIELZWIDBERView).VIELZWIDBER_VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, VIELZWIDBERView).VIELZWIDBER_VALUEFICColumn, value)
        End Set
      End Property

      <DisplayName("VALUEQMODE")>
      Public Property VIELZWIDBER_VALUEQMODE As String
        Get
          Return [Get](CType(_container, VIELZWIDBERView).VIELZWIDBER_VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, VIELZWIDBERView).VIELZWIDBER_VALUEQMODEColumn, value)
        End Set
      End Property

      <DisplayName("VALUEINFOCONDPARAM")>
      Public Property VIELZWIDBER_VALUEINFOCONDPARAM As String
        Get
          Return [Get](CType(_container, VIELZWIDBERView).VIELZWIDBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, VIELZWIDBERView).VIELZWIDBER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' VALUEDB is labelled VIELZWIDBER, the table's own name, rather than VALUEDB.
      ''' </summary>
      <DisplayName("VIELZWIDBER")>
      Public Property VIELZWIDBER_VALUEDB As String
        Get
          Return [Get](CType(_container, VIELZWIDBERView).VIELZWIDBER_VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, VIELZWIDBERView).VIELZWIDBER_VALUEDBColumn, value)
        End Set
      End Property

      <DisplayName("ID1")>
      Public Property VIELZWIDBER_ID1 As String
        Get
          Return [Get](CType(_container, VIELZWIDBERView).VIELZWIDBER_ID1Column)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, VIELZWIDBERView).VIELZWIDBER_ID1Column, value)
        End Set
      End Property

      ''' <summary>
      ''' This is the only Double property of the row view. It reads through VIELZWIDBER_ID2Column,
      ''' the view column created with 0 as its last argument.
      ''' </summary>
      <DisplayName("ID2")>
      Public Property VIELZWIDBER_ID2 As Double
        Get
          Return [Get](CType(_container, VIELZWIDBERView).VIELZWIDBER_ID2Column)
        End Get
        Set(ByVal value As Double)
          [Set](CType(_container, VIELZWIDBERView).VIELZWIDBER_ID2Column, value)
        End Set
      End Property

      ''' <summary>
      ''' ID3 is the last of the thirteen row-view properties. PKEY, REFPKEY and IDX have no
      ''' counterpart here, so they can only be reached through VIELZWIDBERRow.
      ''' </summary>
      <DisplayName("ID3")>
      Public Property VIELZWIDBER_ID3 As String
        Get
          Return [Get](CType(_container, VIELZWIDBERView).VIELZWIDBER_ID3Column)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, VIELZWIDBERView).VIELZWIDBER_ID3Column, value)
        End Set
      End Property

    End Class

#End Region

  End Class ' of VIELZWIDBERView

End Namespace
