' Defines an in-memory table with key, reference key, integer index and five string value columns,
' and a view that exposes those five value columns under names prefixed with "FEGRUBER_". The
' nested table owns the real columns and creates typed rows whose key is filled in as soon as each
' row is made. When the view builds its columns, it looks the table up by the name "FEGRUBER" and
' wraps each table row in a row view. The table's CreateView picks the view constructor that
' matches the runtime type of the parent row. Rows and row views read and write through their
' container's columns, so each works only inside the matching table or view.
Imports System.ComponentModel
Imports ObroFen.Data.Generic
Imports ObroFen.Interfaces
Imports PatConstants

Namespace BaseTypes.PO.AKTE
  ''' <summary>
  ''' View named "AKTE_FEGRUBER" over the FEGRUBER table, either unfiltered or limited to the rows
  ''' related to one parent row.
  ''' </summary>
  Public Class FEGRUBERView
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' These five fields are assigned only in CreateColumns, so they and their public properties
    ''' stay Nothing until that override has run.
    ''' </summary>
    Protected _FEGRUBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _FEGRUBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _FEGRUBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _FEGRUBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _FEGRUBER_VALUEDBColumn As ModelColumn(Of String, String)

    ''' <summary>
    ''' Builds an unfiltered view directly over the given table. Every constructor passes the same
    ''' view name to the base.
    ''' </summary>
    Public Sub New(mt As FEGRUBERTable)
      MyBase.New("AKTE_FEGRUBER", mt)
    End Sub

    ''' <summary>
    ''' The parent-row overloads differ only in the parent's declared type, which lets
    ''' FEGRUBERTable.CreateView pick one by a runtime type check.
    ''' </summary>
    Public Sub New(parentRow As AKTEView.AKTERowView, relation As ObroFen.Data.ModelRelation)
      MyBase.New("AKTE_FEGRUBER", parentRow, relation)
    End Sub

    Public Sub New(parentRow As AKTEView.AKTETable.AKTERow, relation As ObroFen.Data.ModelRelation)
      MyBase.New("AKTE_FEGRUBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Accepting a FEGRUBER row or row view as parent allows a relation from this table to itself.
    ''' </summary>
    Public Sub New(parentRow As FEGRUBERRowView, relation As ObroFen.Data.ModelRelation)
      MyBase.New("AKTE_FEGRUBER", parentRow, relation)
    End Sub

    Public Sub New(parentRow As FEGRUBERTable.FEGRUBERRow, relation As ObroFen.Data.ModelRelation)
      MyBase.New("AKTE_FEGRUBER", parentRow, relation)
    End Sub

    Protected Overrides Sub CreateColumns()
      ' The table must be registered under exactly "FEGRUBER". If that entry is missing or holds
      ' another table type, the lookup or DirectCast fails before any column is built.
      Dim mt As FEGRUBERView.FEGRUBERTable = DirectCast(_tables.Value("FEGRUBER"), FEGRUBERView.FEGRUBERTable)
      ' Each view column pairs a prefixed view name with its source table column. PKEY, REFPKEY
      ' and IDX are not projected, so row views of this view cannot reach them by property.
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
    ''' Typed access for callers. These getters return Nothing when read before CreateColumns.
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
    ''' Wraps a table row in a row view bound to this view. The DirectCast throws
    ''' InvalidCastException if the inner row is not a FEGRUBERRow.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
      Return New FEGRUBERRowView(Me, DirectCast(innerRow, FEGRUBERTable.FEGRUBERRow))
    End Function

    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(FEGRUBERRowView)
      End Get
    End Property


    ''' <summary>
    ''' Owns the physical columns. Its two constructors build identical column sets and differ only
    ''' in whether a parent AKTE table is passed to the base.
    ''' </summary>
    Public Class FEGRUBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' ReadOnly, so each column object is fixed at construction, and AddColumns registers these
      ''' same instances with the table.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly IDXColumn As ModelColumn(Of Int32)
      Public ReadOnly VALUEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

      ''' <summary>
      ''' Parameterless and protected; in this code it is called only by Clone, which yields a table
      ''' with no parent table.
      ''' </summary>
      Protected Sub New()
        MyBase.New("FEGRUBER")
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Int32)("IDX", 0)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        ' AddColumns must come after all eight fields are assigned, or Nothing would be added to
        ' Columns. InitClass runs last, once the columns exist.
        AddColumns()
        InitClass()
      End Sub

      Public Sub New(parentTable As AKTEView.AKTETable)
        MyBase.New("FEGRUBER", parentTable)
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Int32)("IDX", 0)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Creates a fresh parentless table and lets the base InitClone fill it from this instance.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New FEGRUBERTable())
      End Function


      ''' <summary>
      ''' The order of these calls fixes the order of columns in the table's collection: key,
      ''' reference key, index, then the five values.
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
      ''' Dispatches on the parent row's runtime type. For example, a Nothing parent gives an
      ''' unfiltered view over this table and ignores parentRelation, while an AKTERowView parent
      ''' gives a view filtered through parentRelation. Any other type falls back to the base
      ''' implementation.
      ''' </summary>
      Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
        If parentRow Is Nothing Then
          Return New FEGRUBERView(Me)
        ElseIf TypeOf (parentRow) Is AKTEView.AKTERowView Then
          Return New FEGRUBERView(DirectCast(parentRow, AKTEView.AKTERowView), parentRelation)
        ElseIf TypeOf (parentRow) Is AKTEView.AKTETable.AKTERow Then
          Return New FEGRUBERView(DirectCast(parentRow, AKTEView.AKTETable.AKTERow), parentRelation)
        ElseIf TypeOf (parentRow) Is FEGRUBERView.FEGRUBERRowView Then
          Return New FEGRUBERView(DirectCast(parentRow, FEGRUBERView.FEGRUBERRowView), parentRelation)
        ElseIf TypeOf (parentRow) Is FEGRUBERView.FEGRUBERTable.FEGRUBERRow Then
          Return New FEGRUBERView(DirectCast(parentRow, FEGRUBERView.FEGRUBERTable.FEGRUBERRow), parentRelation)
        Else
          Return MyBase.CreateView(parentRelation, parentRow)
        End If
      End Function

      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' Writes the row's RowIdentifier into the table's PrimaryKeyColumn, so every row made by
        ' NewRow has a key before any other value is set.
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        ' Every new row goes through InitRow, so calling InitRow again later would overwrite a key
        ' assigned in between.
        Return InitRow(New FEGRUBERRow(Me))
      End Function

      ''' <summary>
      ''' Typed row. Each property casts _container to FEGRUBERTable, so the row works only while it
      ''' belongs to a table of that type.
      ''' </summary>
      Public Class FEGRUBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As FEGRUBERTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY As String
          Get
            ' Reads through the table's own column instance rather than a name lookup, so renaming
            ' the column string does not break this accessor.
            Return [Get](DirectCast(_container, FEGRUBERTable).PKEYColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, FEGRUBERTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return [Get](DirectCast(_container, FEGRUBERTable).REFPKEYColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, FEGRUBERTable).REFPKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' IDXColumn was constructed with 0 where the string columns take Nothing, so this Int32
        ''' property is not built on a Nothing default.
        ''' </summary>
        Public Property IDX As Int32
          Get
            Return [Get](DirectCast(_container, FEGRUBERTable).IDXColumn)
          End Get
          Set(value As Int32)
            [Set](DirectCast(_container, FEGRUBERTable).IDXColumn, value)
          End Set
        End Property

        Public Property VALUE As String
          Get
            Return [Get](DirectCast(_container, FEGRUBERTable).VALUEColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, FEGRUBERTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return [Get](DirectCast(_container, FEGRUBERTable).VALUEFICColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, FEGRUBERTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE As String
          Get
            Return [Get](DirectCast(_container, FEGRUBERTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, FEGRUBERTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
          Get
            Return [Get](DirectCast(_container, FEGRUBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, FEGRUBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property VALUEDB As String
          Get
            Return [Get](DirectCast(_container, FEGRUBERTable).VALUEDBColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, FEGRUBERTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class 'FEGRUBERRow

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(FEGRUBERRow)
        End Get
      End Property

      ''' <summary>
      ''' Reports the table as ttComplex to code that branches on enumTableKind.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return enumTableKind.ttComplex
        End Get
      End Property

    End Class 'FEGRUBERTable

    Partial Public Class FEGRUBERRowView
      Inherits ObroFen.Data.ModelRowView

      ''' <summary>
      ''' DisplayName comes from System.ComponentModel and is what property-descriptor based binding
      ''' shows. Here it differs from the property name: FEGRUBER_VALUE is shown as "FEGRUBER_DESC".
      ''' </summary>
      <DisplayName("FEGRUBER_DESC")>
      Public Property FEGRUBER_VALUE As String
        Get
          ' Goes through the view's prefixed column, which maps onto the table's VALUE column set
          ' up in CreateColumns.
          Return [Get](Of String)(DirectCast(_container, FEGRUBERView).FEGRUBER_VALUEColumn)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, FEGRUBERView).FEGRUBER_VALUEColumn, value)
        End Set
      End Property

      <DisplayName("VALUEFIC")>
      Public Property FEGRUBER_VALUEFIC As String
        Get
          Return [Get](Of String)(DirectCast(_container, FEGRUBERView).FEGRUBER_VALUEFICColumn)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, FEGRUBERView).FEGRUBER_VALUEFICColumn, value)
        End Set
      End Property

      <DisplayName("VALUEQMODE")>
      Public Property FEGRUBER_VALUEQMODE As String
        Get
          Return [Get](Of String)(DirectCast(_container, FEGRUBERView).FEGRUBER_VALUEQMODEColumn)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, FEGRUBERView).FEGRUBER_VALUEQMODEColumn, value)
        End Set
      End Property

      <DisplayName("VALUEINFOCONDPARAM")>
      Public Property FEGRUBER_VALUEINFOCONDPARAM As String
        Get
          Return [Get](Of String)(DirectCast(_container, FEGRUBERView).FEGRUBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, FEGRUBERView).FEGRUBER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' FEGRUBER_VALUEDB is shown under the plain name "FEGRUBER", so a displayed header matches
      ''' neither the property nor the column name.
      ''' </summary>
      <DisplayName("FEGRUBER")>
      Public Property FEGRUBER_VALUEDB As String
        Get
          ' Casts _container to FEGRUBERView, so this row view works only inside that view and
          ' after its CreateColumns has assigned the column.
          Return [Get](Of String)(DirectCast(_container, FEGRUBERView).FEGRUBER_VALUEDBColumn)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, FEGRUBERView).FEGRUBER_VALUEDBColumn, value)
        End Set
      End Property

    End Class 'FEGRUBERRowView

  End Class 'FEGRUBERView

End Namespace
