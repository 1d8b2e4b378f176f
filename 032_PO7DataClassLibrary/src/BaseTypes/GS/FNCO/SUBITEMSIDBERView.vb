' Defines a typed view over the SUBITEMSIDBER sub-table, together with the nested table and the
' row classes both of them hand out. The nested table declares thirteen columns with PKEY as the
' primary key, and NewRow writes each new row's identifier into that key. The view is registered
' under the name FNCO_SUBITEMSIDBER and is built either straight on a table or beneath a parent
' row through a relation. CreateView on the table picks the matching view constructor from the
' parent row's runtime type. CreateColumns finds the source table and binds ten view columns, one
' for each table column from ID to VALUEDB; PKEY, REFPKEY and IDX are left out of the view. The
' view's NewRow wraps each table row in a SUBITEMSIDBERRowView, whose properties reach the data
' through those view columns.
Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Interfaces

Namespace BaseTypes.GS.FNCO

  Partial Public Class SUBITEMSIDBERView
    Inherits ObroFen.Data.Specialized.ModelView

    'Columns
    Protected _SUBITEMSIDBER_IDColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' CreateColumns creates each of these view columns and binds it to the table column with the
    ''' same suffix. The read-only properties further down only return the fields.
    ''' </summary>
    Protected _SUBITEMSIDBER_IDFICColumn As ModelColumn(Of String, String)
    Protected _SUBITEMSIDBER_IDQMODEColumn As ModelColumn(Of String, String)
    Protected _SUBITEMSIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _SUBITEMSIDBER_IDDBColumn As ModelColumn(Of String, String)

    ''' <summary>
    ''' The VALUE group mirrors the ID group above. It uses the same five suffixes and binds them to
    ''' the table's VALUE-prefixed columns.
    ''' </summary>
    Protected _SUBITEMSIDBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _SUBITEMSIDBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _SUBITEMSIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _SUBITEMSIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _SUBITEMSIDBER_VALUEDBColumn As ModelColumn(Of String, String)

    ''' <summary>
    ''' Builds a root view straight on a table, with no parent row. CreateView takes this path when
    ''' parentRow is Nothing.
    ''' </summary>
    Public Sub New(mt As SUBITEMSIDBERTable)
      MyBase.New("FNCO_SUBITEMSIDBER", mt)
    End Sub

    ''' <summary>
    ''' Builds the view beneath a row of the FNCO view, where relation links that parent to this
    ''' sub-table. CreateView chooses it when parentRow is an FNCORowView.
    ''' </summary>
    Public Sub New(ByVal parentRow As FNCOView.FNCORowView, ByVal relation As ModelRelation)
      MyBase.New("FNCO_SUBITEMSIDBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Same as the FNCORowView overload, but the parent is a plain FNCO table row rather than its
    ''' row view.
    ''' </summary>
    Public Sub New(ByVal parentRow As FNCOView.FNCOTable.FNCORow, ByVal relation As ModelRelation)
      MyBase.New("FNCO_SUBITEMSIDBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Lets one of this view's own row views act as the parent, so SUBITEMSIDBER rows can nest
    ''' under SUBITEMSIDBER rows through relation.
    ''' </summary>
    Public Sub New(ByVal parentRow As SUBITEMSIDBERRowView, ByVal relation As ModelRelation)
      MyBase.New("FNCO_SUBITEMSIDBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Same as the row-view overload, but the parent is a plain SUBITEMSIDBER table row.
    ''' </summary>
    Public Sub New(ByVal parentRow As SUBITEMSIDBERTable.SUBITEMSIDBERRow, ByVal relation As ModelRelation)
      MyBase.New("FNCO_SUBITEMSIDBER", parentRow, relation)
    End Sub


    ''' <summary>
    ''' Binds one view column to each table column from ID through VALUEDB and names each with the
    ''' SUBITEMSIDBER_ prefix. The order of the Columns.Add calls sets the order of the view's
    ''' Columns collection, so a new column has to be added in the position it should take.
    ''' </summary>
    Protected Overrides Sub CreateColumns()

      ' The source table is looked up in _tables under the key SUBITEMSIDBER, the name the table
      ' passes to its base constructor. DirectCast throws InvalidCastException if the entry is
      ' another type. A Nothing entry makes the first t.IDColumn access throw
      ' NullReferenceException.
      Dim t As SUBITEMSIDBERTable = DirectCast(_tables("SUBITEMSIDBER"), SUBITEMSIDBERTable)


      ' Each ModelColumn(Of String, String) pairs a view column name with the typed table column
      ' it reads and writes. Here SUBITEMSIDBER_ID is backed by the table's ID column.
      _SUBITEMSIDBER_IDColumn = New ModelColumn(Of String, String)("SUBITEMSIDBER_ID", t.IDColumn)
      ' Adding the column here is what makes it part of the view's Columns set. Assigning the
      ' field alone would leave it out of that set.
      Columns.Add(_SUBITEMSIDBER_IDColumn)

      _SUBITEMSIDBER_IDFICColumn = New ModelColumn(Of String, String)("SUBITEMSIDBER_IDFIC", t.IDFICColumn)
      Columns.Add(_SUBITEMSIDBER_IDFICColumn)

      _SUBITEMSIDBER_IDQMODEColumn = New ModelColumn(Of String, String)("SUBITEMSIDBER_IDQMODE", t.IDQMODEColumn)
      Columns.Add(_SUBITEMSIDBER_IDQMODEColumn)

      _SUBITEMSIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("SUBITEMSIDBER_IDINFOCONDPARAM", t.IDINFOCONDPARAMColumn)
      Columns.Add(_SUBITEMSIDBER_IDINFOCONDPARAMColumn)

      _SUBITEMSIDBER_IDDBColumn = New ModelColumn(Of String, String)("SUBITEMSIDBER_IDDB", t.IDDBColumn)
      Columns.Add(_SUBITEMSIDBER_IDDBColumn)

      _SUBITEMSIDBER_VALUEColumn = New ModelColumn(Of String, String)("SUBITEMSIDBER_VALUE", t.VALUEColumn)
      Columns.Add(_SUBITEMSIDBER_VALUEColumn)

      _SUBITEMSIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("SUBITEMSIDBER_VALUEFIC", t.VALUEFICColumn)
      Columns.Add(_SUBITEMSIDBER_VALUEFICColumn)

      _SUBITEMSIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("SUBITEMSIDBER_VALUEQMODE", t.VALUEQMODEColumn)
      Columns.Add(_SUBITEMSIDBER_VALUEQMODEColumn)

      _SUBITEMSIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("SUBITEMSIDBER_VALUEINFOCONDPARAM", t.VALUEINFOCONDPARAMColumn)
      Columns.Add(_SUBITEMSIDBER_VALUEINFOCONDPARAMColumn)

      _SUBITEMSIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("SUBITEMSIDBER_VALUEDB", t.VALUEDBColumn)
      Columns.Add(_SUBITEMSIDBER_VALUEDBColumn)

    End Sub

    ''' <summary>
    ''' Each of these properties returns the view column that the row view's property of the same
    ''' name reads and writes through. For example, SUBITEMSIDBERRowView.SUBITEMSIDBER_ID uses this
    ''' one.
    ''' </summary>
    Public ReadOnly Property SUBITEMSIDBER_IDColumn As ModelColumn(Of String, String)
      Get
        Return _SUBITEMSIDBER_IDColumn
      End Get
    End Property


    Public ReadOnly Property SUBITEMSIDBER_IDFICColumn As ModelColumn(Of String, String)
      Get
        Return _SUBITEMSIDBER_IDFICColumn
      End Get
    End Property


    Public ReadOnly Property SUBITEMSIDBER_IDQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _SUBITEMSIDBER_IDQMODEColumn
      End Get
    End Property


    Public ReadOnly Property SUBITEMSIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _SUBITEMSIDBER_IDINFOCONDPARAMColumn
      End Get
    End Property


    Public ReadOnly Property SUBITEMSIDBER_IDDBColumn As ModelColumn(Of String, String)
      Get
        Return _SUBITEMSIDBER_IDDBColumn
      End Get
    End Property


    Public ReadOnly Property SUBITEMSIDBER_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _SUBITEMSIDBER_VALUEColumn
      End Get
    End Property


    Public ReadOnly Property SUBITEMSIDBER_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _SUBITEMSIDBER_VALUEFICColumn
      End Get
    End Property


    Public ReadOnly Property SUBITEMSIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _SUBITEMSIDBER_VALUEQMODEColumn
      End Get
    End Property


    Public ReadOnly Property SUBITEMSIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _SUBITEMSIDBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property


    Public ReadOnly Property SUBITEMSIDBER_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _SUBITEMSIDBER_VALUEDBColumn
      End Get
    End Property


    ''' <summary>
    ''' Wraps the inner table row in a typed row view tied to this view. CType throws
    ''' InvalidCastException when innerRow is not a SUBITEMSIDBERRow, while Nothing passes through
    ''' unchanged.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      Return New SUBITEMSIDBERRowView(Me, CType(innerRow, SUBITEMSIDBERTable.SUBITEMSIDBERRow))
    End Function

    ''' <summary>
    ''' Reports the same type that NewRow builds, so the two have to be changed together.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(SUBITEMSIDBERView.SUBITEMSIDBERRowView)
      End Get
    End Property


    Partial Public Class SUBITEMSIDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable
      'ModelColumns
      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      ''' <summary>
      ''' Like PKEY, the REFPKEY and IDX columns are not bound by the view, so they can only be
      ''' reached through SUBITEMSIDBERRow.
      ''' </summary>
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      ''' <summary>
      ''' IDX is the only non-string column, which is why SUBITEMSIDBERRow.IDX is typed Integer.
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
      ''' Protected and parameterless so that Clone can build an empty copy without a parent table.
      ''' It creates the same thirteen columns as the public constructor.
      ''' </summary>
      Protected Sub New()
        MyBase.New("SUBITEMSIDBER")
        ' PKEY is the only column flagged as primary key. InitRow fills PrimaryKeyColumn for every
        ' row made through NewRow.
        PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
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
        ' The ReadOnly column fields can only be set inside a constructor, and they must exist
        ' before AddColumns registers them. Otherwise Nothing would be added to Columns. InitClass
        ' runs last, once all columns are in place.
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Creates the table as a child of an FNCO table. The column setup repeats the protected
      ''' constructor, so a column added to one must also be added to the other.
      ''' </summary>
      Public Sub New(ByVal parentTable As PO7DataClassLibrary.BaseTypes.GS.FNCO.FNCOView.FNCOTable)
        MyBase.New("SUBITEMSIDBER", parentTable)
        PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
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
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Builds a fresh table with no parent and hands it to InitClone. The clone's column set
      ''' therefore comes from the protected constructor.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New SUBITEMSIDBERView.SUBITEMSIDBERTable())
      End Function

      ''' <summary>
      ''' Registers all thirteen columns in declaration order. Each constructor calls it once, right
      ''' after the fields are created.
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
      End Sub

      ''' <summary>
      ''' Chooses the view constructor from the runtime type of parentRow. With no parent row the
      ''' result is a root view on this table. FNCO row views and rows, and SUBITEMSIDBER row views
      ''' and rows, each map to their own overload. Any other type falls back to the base
      ''' implementation.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
        If parentRow Is Nothing Then
          Return New SUBITEMSIDBERView(Me)
        ElseIf TypeOf parentRow Is PO7DataClassLibrary.BaseTypes.GS.FNCO.FNCOView.FNCORowView Then
          Return New SUBITEMSIDBERView(CType(parentRow, FNCOView.FNCORowView), parentRelation)
        ElseIf TypeOf parentRow Is PO7DataClassLibrary.BaseTypes.GS.FNCO.FNCOView.FNCOTable.FNCORow Then
          Return New SUBITEMSIDBERView(CType(parentRow, FNCOView.FNCOTable.FNCORow), parentRelation)
        ElseIf TypeOf parentRow Is PO7DataClassLibrary.BaseTypes.GS.FNCO.SUBITEMSIDBERView.SUBITEMSIDBERRowView Then
          Return New SUBITEMSIDBERView(CType(parentRow, SUBITEMSIDBERRowView), parentRelation)
        ElseIf TypeOf parentRow Is PO7DataClassLibrary.BaseTypes.GS.FNCO.SUBITEMSIDBERView.SUBITEMSIDBERTable.SUBITEMSIDBERRow Then
          Return New SUBITEMSIDBERView(CType(parentRow, SUBITEMSIDBERTable.SUBITEMSIDBERRow), parentRelation)
        Else
          ' A parent row of any other type gets whatever view the base class builds for it.
          Return MyBase.CreateView(parentRelation, parentRow)
        End If
      End Function

      ''' <summary>
      ''' Seeds the primary key with the row's own RowIdentifier, so a row is keyed as soon as it is
      ''' created. This happens before any other field is set.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Each row made here passes through InitRow before it is returned, so its PKEY is already
      ''' filled.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New PO7DataClassLibrary.BaseTypes.GS.FNCO.SUBITEMSIDBERView.SUBITEMSIDBERTable.SUBITEMSIDBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(SUBITEMSIDBERView.SUBITEMSIDBERTable.SUBITEMSIDBERRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.SUBTABLE
        End Get
      End Property

      ''' <summary>
      ''' Typed row whose properties read and write through the owning table's column fields. Each
      ''' accessor casts _container to SUBITEMSIDBERTable, so a row whose container is another type
      ''' throws InvalidCastException on any property access.
      ''' </summary>
      Public Class SUBITEMSIDBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As PO7DataClassLibrary.BaseTypes.GS.FNCO.SUBITEMSIDBERView.SUBITEMSIDBERTable)
          MyBase.New(table)
        End Sub

        ''' <summary>
        ''' PKEY already holds the row identifier when the row comes from NewRow. Setting it here
        ''' replaces that key.
        ''' </summary>
        Public Property PKEY As String
          Get
            Return [Get](CType(_container, SUBITEMSIDBERTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, SUBITEMSIDBERTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return [Get](CType(_container, SUBITEMSIDBERTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, SUBITEMSIDBERTable).REFPKEYColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' Reads and writes through the Integer-typed IDXColumn, so no string conversion happens
        ''' here, unlike the other properties.
        ''' </summary>
        Public Property IDX As Integer
          Get
            Return [Get](CType(_container, SUBITEMSIDBERTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            [Set](CType(_container, SUBITEMSIDBERTable).IDXColumn, value)
          End Set
        End Property

        Public Property ID As String
          Get
            Return [Get](CType(_container, SUBITEMSIDBERTable).IDColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, SUBITEMSIDBERTable).IDColumn, value)
          End Set
        End Property
        Public Property IDFIC As String
          Get
            Return [Get](CType(_container, SUBITEMSIDBERTable).IDFICColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, SUBITEMSIDBERTable).IDFICColumn, value)
          End Set
        End Property
        Public Property IDQMODE As String
          Get
            Return [Get](CType(_container, SUBITEMSIDBERTable).IDQMODEColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, SUBITEMSIDBERTable).IDQMODEColumn, value)
          End Set
        End Property
        Public Property IDINFOCONDPARAM As String
          Get
            Return [Get](CType(_container, SUBITEMSIDBERTable).IDINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, SUBITEMSIDBERTable).IDINFOCONDPARAMColumn, value)
          End Set
        End Property
        Public Property IDDB As String
          Get
            Return [Get](CType(_container, SUBITEMSIDBERTable).IDDBColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, SUBITEMSIDBERTable).IDDBColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' VALUE and the four VALUE-suffixed properties that follow use the same table-column
        ''' pattern as the ID group.
        ''' </summary>
        Public Property VALUE As String
          Get
            Return [Get](CType(_container, SUBITEMSIDBERTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, SUBITEMSIDBERTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return [Get](CType(_container, SUBITEMSIDBERTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, SUBITEMSIDBERTable).VALUEFICColumn, value)
          End Set
        End Property
        Public Property VALUEQMODE As String
          Get
            Return [Get](CType(_container, SUBITEMSIDBERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, SUBITEMSIDBERTable).VALUEQMODEColumn, value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM As String
          Get
            Return [Get](CType(_container, SUBITEMSIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, SUBITEMSIDBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        Public Property VALUEDB As String
          Get
            Return [Get](CType(_container, SUBITEMSIDBERTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, SUBITEMSIDBERTable).VALUEDBColumn, value)
          End Set
        End Property
      End Class

    End Class

    Partial Public Class SUBITEMSIDBERRowView
      Inherits ObroFen.Data.ModelRowView

      ''' <summary>
      ''' DisplayName sets the label that System.ComponentModel consumers such as grids and property
      ''' editors show. Here the label drops the SUBITEMSIDBER_ prefix.
      ''' </summary>
      <DisplayName("ID")>
      Public Property SUBITEMSIDBER_ID As String
        Get
          ' The container is the owning SUBITEMSIDBERView. The value flows through that view's
          ' SUBITEMSIDBER_ID column to the table's ID column.
          Return [Get](CType(_container, SUBITEMSIDBERView).SUBITEMSIDBER_IDColumn)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, SUBITEMSIDBERView).SUBITEMSIDBER_IDColumn, value)
        End Set
      End Property

      <DisplayName("IDFIC")>
      Public Property SUBITEMSIDBER_IDFIC As String
        Get
          Return [Get](CType(_container, SUBITEMSIDBERView).SUBITEMSIDBER_IDFICColumn)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, SUBITEMSIDBERView).SUBITEMSIDBER_IDFICColumn, value)
        End Set
      End Property

      <DisplayName("IDQMODE")>
      Public Property SUBITEMSIDBER_IDQMODE As String
        Get
          Return [Get](CType(_container, SUBITEMSIDBERView).SUBITEMSIDBER_IDQMODEColumn)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, SUBITEMSIDBERView).SUBITEMSIDBER_IDQMODEColumn, value)
        End Set
      End Property

      <DisplayName("IDINFOCONDPARAM")>
      Public Property SUBITEMSIDBER_IDINFOCONDPARAM As String
        Get
          Return [Get](CType(_container, SUBITEMSIDBERView).SUBITEMSIDBER_IDINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, SUBITEMSIDBERView).SUBITEMSIDBER_IDINFOCONDPARAMColumn, value)
        End Set
      End Property

      <DisplayName("IDDB")>
      Public Property SUBITEMSIDBER_IDDB As String
        Get
          Return [Get](CType(_container, SUBITEMSIDBERView).SUBITEMSIDBER_IDDBColumn)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, SUBITEMSIDBERView).SUBITEMSIDBER_IDDBColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' This property is labelled SUBITEMSIDBER_DESC instead of VALUE, so anything that lists
      ''' columns by label shows it under that name.
      ''' </summary>
      <DisplayName("SUBITEMSIDBER_DESC")>
      Public Property SUBITEMSIDBER_VALUE As String
        Get
          Return [Get](CType(_container, SUBITEMSIDBERView).SUBITEMSIDBER_VALUEColumn)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, SUBITEMSIDBERView).SUBITEMSIDBER_VALUEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The labels return to the plain suffix form here, VALUEFIC for SUBITEMSIDBER_VALUEFIC.
      ''' </summary>
      <DisplayName("VALUEFIC")>
      Public Property SUBITEMSIDBER_VALUEFIC As String
        Get
          Return [Get](CType(_container, SUBITEMSIDBERView).SUBITEMSIDBER_VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, SUBITEMSIDBERView).SUBITEMSIDBER_VALUEFICColumn, value)
        End Set
      End Property

      <DisplayName("VALUEQMODE")>
      Public Property SUBITEMSIDBER_VALUEQMODE As String
        Get
          Return [Get](CType(_container, SUBITEMSIDBERView).SUBITEMSIDBER_VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, SUBITEMSIDBERView).SUBITEMSIDBER_VALUEQMODEColumn, value)
        End Set
      End Property

      <DisplayName("VALUEINFOCONDPARAM")>
      Public Property SUBITEMSIDBER_VALUEINFOCONDPARAM As String
        Get
          Return [Get](CType(_container, SUBITEMSIDBERView).SUBITEMSIDBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, SUBITEMSIDBERView).SUBITEMSIDBER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The label here is SUBITEMSIDBER rather than VALUEDB, so it differs from the property name
      ''' in the same way as the VALUE label does.
      ''' </summary>
      <DisplayName("SUBITEMSIDBER")>
      Public Property SUBITEMSIDBER_VALUEDB As String
        Get
          ' Same view-column route as the other properties, ending at the table's VALUEDB column.
          Return [Get](CType(_container, SUBITEMSIDBERView).SUBITEMSIDBER_VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, SUBITEMSIDBERView).SUBITEMSIDBER_VALUEDBColumn, value)
        End Set
      End Property

    End Class

  End Class

End Namespace
