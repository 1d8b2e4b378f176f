' Builds a view over the transaction table "S018ST01" together with its one-to-one child table
' "FEGRUID". The view exposes five of the child's string columns as columns named FEGRUID_*. The
' S018ST01Table constructor that takes a parent S018Table builds the child table and a relation
' from its PKEY to the child's REFPKEY. Each S018ST01Row reaches its child row through
' FEGRUID_Row, which looks the row up by REFPKEY and creates it on first access, so reading
' FEGRUID or FEGRUID_DESC can add a child row. S018ST01RowView properties read and write through
' the view columns that CreateColumns builds.
Imports System.ComponentModel
Imports PatConstants
Imports ObroFen.Collections.Generic
Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Interfaces

Namespace BaseTypes.PO.S018
Partial Public Class S018ST01View
  Inherits ObroFen.Data.Specialized.ModelView


  ''' <summary>
  ''' Assigned only in CreateColumns. The public column properties below return these fields, so
  ''' they give Nothing until that override has run.
  ''' </summary>
  Protected _FEGRUID_VALUEColumn As ModelColumn(Of String, String)
  Protected _FEGRUID_VALUEFICColumn As ModelColumn(Of String, String)
  Protected _FEGRUID_VALUEQMODEColumn As ModelColumn(Of String, String)
  Protected _FEGRUID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
  Protected _FEGRUID_VALUEDBColumn As ModelColumn(Of String, String)


  ''' <summary>
  ''' Root view over a table. Every constructor passes the same name "S018_S018ST01" to the base, so
  ''' views built from a table or from a parent row share one name.
  ''' </summary>
  Public Sub New(ByVal mt As S018ST01Table)
    MyBase.New("S018_S018ST01", mt)
  End Sub


  ''' <summary>
  ''' The four parent-row constructors cover the parent types that S018ST01Table.CreateView tests
  ''' for: S018 row views and rows, and S018ST01 row views and rows. A new parent type needs both an
  ''' overload here and a branch there.
  ''' </summary>
  Public Sub New(ByVal parentRow As S018View.S018RowView, ByVal relation As ModelRelation)
    MyBase.New("S018_S018ST01", parentRow, relation)
  End Sub


  Public Sub New(ByVal parentRow As S018View.S018Table.S018Row, ByVal relation As ModelRelation)
    MyBase.New("S018_S018ST01", parentRow, relation)
  End Sub


  Public Sub New(ByVal parentRow As S018ST01View.S018ST01RowView, ByVal relation As ModelRelation)
    MyBase.New("S018_S018ST01", parentRow, relation)
  End Sub


  Public Sub New(ByVal parentRow As S018ST01View.S018ST01Table.S018ST01Row, ByVal relation As ModelRelation)
    MyBase.New("S018_S018ST01", parentRow, relation)
  End Sub


  Protected Overrides Sub CreateColumns()
    ' DirectCast raises InvalidCastException if the "FEGRUID" entry in _tables is not a
    ' FEGRUIDTable. Every column below is built from this instance's columns.
    Dim d = DirectCast(_tables.Value("FEGRUID"), FEGRUIDTable)

    ' Each view column pairs a FEGRUID_-prefixed name with the matching FEGRUIDTable column. The
    ' order of the Columns.Add calls sets the order of the columns in Columns.
    _FEGRUID_VALUEColumn = New ModelColumn(Of String, String)("FEGRUID_VALUE", d.VALUEColumn, Nothing, Nothing)
    Columns.Add(_FEGRUID_VALUEColumn)
    _FEGRUID_VALUEFICColumn = New ModelColumn(Of String, String)("FEGRUID_VALUEFIC", d.VALUEFICColumn, Nothing, Nothing)
    Columns.Add(_FEGRUID_VALUEFICColumn)
    _FEGRUID_VALUEQMODEColumn = New ModelColumn(Of String, String)("FEGRUID_VALUEQMODE", d.VALUEQMODEColumn, Nothing, Nothing)
    Columns.Add(_FEGRUID_VALUEQMODEColumn)
    _FEGRUID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("FEGRUID_VALUEINFOCONDPARAM", d.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
    Columns.Add(_FEGRUID_VALUEINFOCONDPARAMColumn)
    _FEGRUID_VALUEDBColumn = New ModelColumn(Of String, String)("FEGRUID_VALUEDB", d.VALUEDBColumn, Nothing, Nothing)
    Columns.Add(_FEGRUID_VALUEDBColumn)
  End Sub


  Public ReadOnly Property FEGRUID_VALUEColumn As ModelColumn(Of String, String)
    Get
      Return _FEGRUID_VALUEColumn
    End Get
  End Property


  Public ReadOnly Property FEGRUID_VALUEFICColumn As ModelColumn(Of String, String)
    Get
      Return _FEGRUID_VALUEFICColumn
    End Get
  End Property


  Public ReadOnly Property FEGRUID_VALUEQMODEColumn As ModelColumn(Of String, String)
    Get
      Return _FEGRUID_VALUEQMODEColumn
    End Get
  End Property


  Public ReadOnly Property FEGRUID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Get
      Return _FEGRUID_VALUEINFOCONDPARAMColumn
    End Get
  End Property


  Public ReadOnly Property FEGRUID_VALUEDBColumn As ModelColumn(Of String, String)
    Get
      Return _FEGRUID_VALUEDBColumn
    End Get
  End Property


  ''' <summary>
  ''' The cast assumes every inner row comes from S018ST01Table; a row of any other type raises
  ''' InvalidCastException.
  ''' </summary>
  Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
    Return New S018ST01RowView(Me, DirectCast(innerRow, S018ST01Table.S018ST01Row))
  End Function


  ''' <summary>
  ''' Must name the same type that NewRow creates, S018ST01RowView.
  ''' </summary>
  Public Overrides ReadOnly Property RowType As System.Type
    Get
      Return GetType(S018ST01RowView)
    End Get
  End Property


#Region "Child Class Definition"
  ''' <summary>
  ''' The transaction-level table. PKEY identifies each row, and the FEGRUID child links back to it
  ''' through its own REFPKEY.
  ''' </summary>
  Public Class S018ST01Table
    Inherits ObroFen.Data.Specialized.ModelTable


    ''' <summary>
    ''' VB runs field initializers after MyBase.New returns, so these column objects exist by the
    ''' time the constructors call AddColumns. Each table instance gets its own column objects.
    ''' </summary>
    Public ReadOnly PKEYColumn As _
       New ModelColumn(Of String)("PKEY") With {.IsPKey = True}

    Public ReadOnly USERDATZUIDBERColumn As _
       New ModelColumn(Of String)("USERDATZUIDBER")

    Public ReadOnly USERDATAENIDBERColumn As _
       New ModelColumn(Of String)("USERDATAENIDBER")

    Public ReadOnly REFPKEYColumn As _
       New ModelColumn(Of String)("REFPKEY")

    Public ReadOnly REFPKEYMAINColumn As _
       New ModelColumn(Of String)("REFPKEYMAIN")

    Public ReadOnly IDXColumn As _
       New ModelColumn(Of Integer)("IDX")


    ''' <summary>
    ''' Used by Clone. Unlike the parent-table constructor, it creates no child table and no
    ''' relation; whatever else a clone receives comes from InitClone.
    ''' </summary>
    Protected Sub New()
      MyBase.New("S018ST01")

      AddColumns()
      InitClass()
    End Sub


    ''' <summary>
    ''' The order is needed. AddColumns comes first because CreateRelation looks up Columns("PKEY").
    ''' CreateChildTables comes next because the relation's second argument names the "FEGRUID"
    ''' table and its "REFPKEY" column.
    ''' </summary>
    Public Sub New(ByVal parentTable As S018View.S018Table)
      MyBase.New("S018ST01", parentTable)

      AddColumns()
      CreateChildTables()
      ' The relation pairs this PKEY with FEGRUID.REFPKEY, the same pairing that
      ' S018ST01Row.FEGRUID_Row uses for its index lookup.
      CreateRelation("S018ST01_FEGRUID", Columns("PKEY"), Me("FEGRUID", "REFPKEY"), True)
      InitClass()
    End Sub


    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Return InitClone(New S018ST01Table)
    End Function


    Protected Sub AddColumns()
      Columns.Add(PKEYColumn)
      Columns.Add(USERDATZUIDBERColumn)
      Columns.Add(USERDATAENIDBERColumn)
      Columns.Add(REFPKEYColumn)
      Columns.Add(REFPKEYMAINColumn)
      Columns.Add(IDXColumn)

    End Sub


    ''' <summary>
    ''' Passes Me as the parent of the new FEGRUIDTable, and the instance is not kept here. Rows
    ''' reach it by name through GetSafeChildTableProperties("FEGRUID"). The method is Overridable,
    ''' so a derived table can build other children.
    ''' </summary>
    Protected Overridable Sub CreateChildTables()
      Dim ChildTable = New FEGRUIDTable(Me)

    End Sub


    ''' <summary>
    ''' Chooses the constructor from the runtime type of parentRow. Nothing gives a root view over
    ''' this table. Any parent type not listed falls through to the base implementation.
    ''' </summary>
    Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
      If parentRow Is Nothing Then Return New S018ST01View(Me)
      If TypeOf parentRow Is S018View.S018RowView Then Return New S018ST01View(DirectCast(parentRow, S018View.S018RowView), parentRelation)
      If TypeOf parentRow Is S018View.S018Table.S018Row Then Return New S018ST01View(DirectCast(parentRow, S018View.S018Table.S018Row), parentRelation)
      If TypeOf parentRow Is S018ST01View.S018ST01RowView Then Return New S018ST01View(DirectCast(parentRow, S018ST01View.S018ST01RowView), parentRelation)
      If TypeOf parentRow Is S018ST01View.S018ST01Table.S018ST01Row Then Return New S018ST01View(DirectCast(parentRow, S018ST01View.S018ST01Table.S018ST01Row), parentRelation)

      Return MyBase.CreateView(parentRelation, parentRow)
    End Function


    ''' <summary>
    ''' Seeds the primary key from RowIdentifier, so each row made by NewRow has a key before any
    ''' caller sees it.
    ''' </summary>
    Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      result.Item(PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function


    Public Overrides Function NewRow() As ModelRowBase
      Return InitRow(New S018ST01Row(Me))
    End Function


    Public Overrides ReadOnly Property RowType As System.Type
      Get
        Return GetType(S018ST01Row)
      End Get
    End Property


    ''' <summary>
    ''' Transact marks this as the main table. FEGRUIDTable reports OneToOne instead.
    ''' </summary>
    Public Overrides ReadOnly Property TableKind As enumTableKind
      Get
        Return enumTableKind.Transact
      End Get
    End Property


    ''' <summary>
    ''' Typed row. Every accessor casts _container to S018ST01Table, so a row whose container is
    ''' another table type fails on first property access.
    ''' </summary>
    Public Class S018ST01Row
      Inherits ObroFen.Data.ModelRow


      Public Sub New(table As S018ST01Table)
        MyBase.New(table)
      End Sub


      Public Property PKEY As String
        Get
          Return [Get](DirectCast(_container, S018ST01Table).PKEYColumn)
        End Get
        Set(value As String)
          [Set](DirectCast(_container, S018ST01Table).PKEYColumn, value)
        End Set
      End Property

      Public Property USERDATZUIDBER As String
        Get
          Return [Get](DirectCast(_container, S018ST01Table).USERDATZUIDBERColumn)
        End Get
        Set(value As String)
          [Set](DirectCast(_container, S018ST01Table).USERDATZUIDBERColumn, value)
        End Set
      End Property

      Public Property USERDATAENIDBER As String
        Get
          Return [Get](DirectCast(_container, S018ST01Table).USERDATAENIDBERColumn)
        End Get
        Set(value As String)
          [Set](DirectCast(_container, S018ST01Table).USERDATAENIDBERColumn, value)
        End Set
      End Property

      Public Property REFPKEY As String
        Get
          Return [Get](DirectCast(_container, S018ST01Table).REFPKEYColumn)
        End Get
        Set(value As String)
          [Set](DirectCast(_container, S018ST01Table).REFPKEYColumn, value)
        End Set
      End Property

      Public Property REFPKEYMAIN As String
        Get
          Return [Get](DirectCast(_container, S018ST01Table).REFPKEYMAINColumn)
        End Get
        Set(value As String)
          [Set](DirectCast(_container, S018ST01Table).REFPKEYMAINColumn, value)
        End Set
      End Property

      Public Property IDX As Integer
        Get
          Return [Get](DirectCast(_container, S018ST01Table).IDXColumn)
        End Get
        Set(value As Integer)
          [Set](DirectCast(_container, S018ST01Table).IDXColumn, value)
        End Set
      End Property


      ''' <summary>
      ''' Get-or-create. The lookup uses the child's REFPKEY index for rows equal to this row's
      ''' PKEY. If none exist, it adds a new child row, which means reading this property can change
      ''' the child table. If several match, only the first is returned.
      ''' </summary>
      Public ReadOnly Property FEGRUID_Row As FEGRUIDTable.FEGRUIDRow
        Get
          Dim o2OChildTable = DirectCast(GetSafeChildTableProperties("FEGRUID"), FEGRUIDTable)
          Dim rows As ModelRowCollection = o2OChildTable.IndexContainer.GetIndex(New ModelColumn() {o2OChildTable.REFPKEYColumn}).Rows(PKEY)

          If rows.Count = 0 Then
            Dim row = DirectCast(o2OChildTable.NewRow(), FEGRUIDTable.FEGRUIDRow)
            ' Replaces the RowIdentifier key that InitRow set with a new Guid in "N" format: 32
            ' hex digits, no hyphens.
            row.PKEY = Guid.NewGuid.ToString("N")
            ' Links the new child to this row. This is what makes the next lookup by PKEY find it
            ' instead of creating another row.
            row.REFPKEY = PKEY

            o2OChildTable.AddRow(row)
            Return row
          Else
            Return DirectCast(rows(0), FEGRUIDTable.FEGRUIDRow)
          End If
        End Get
      End Property


      ''' <summary>
      ''' Get returns the child's VALUEDB. Set writes VALUEDB and VALUE together only when
      ''' Compare.String reports a difference. For example, with VALUEDB "A", setting "B" stores "B"
      ''' in both. Setting "B" again writes nothing, so any VALUE written in between is kept.
      ''' </summary>
      Public Property FEGRUID As String
        Get
          Return FEGRUID_Row.VALUEDB
        End Get
        Set(value As String)
          With FEGRUID_Row
            If Not Compare.[String](.VALUEDB, value) Then
              .VALUEDB = value
              .VALUE = value
            End If
          End With
        End Set
      End Property


      ''' <summary>
      ''' Reads VALUE, which the FEGRUID setter overwrites with the raw value on each change. Like
      ''' FEGRUID, this can create the child row.
      ''' </summary>
      Public ReadOnly Property FEGRUID_DESC As String
        Get
          Return FEGRUID_Row.VALUE
        End Get
      End Property
    End Class
  End Class


  ''' <summary>
  ''' One-to-one child of S018ST01Table. REFPKEY holds the parent row's PKEY, and the VALUE* columns
  ''' carry the data that the view flattens.
  ''' </summary>
  Public Class FEGRUIDTable
    Inherits ObroFen.Data.Specialized.ModelTable


    Public ReadOnly PKEYColumn As _
       New ModelColumn(Of String)("PKEY") With {.IsPKey = True}

    Public ReadOnly REFPKEYColumn As _
       New ModelColumn(Of String)("REFPKEY")

    Public ReadOnly IDXColumn As _
       New ModelColumn(Of Integer)("IDX")

    Public ReadOnly VALUEColumn As _
       New ModelColumn(Of String)("VALUE")

    Public ReadOnly VALUEFICColumn As _
       New ModelColumn(Of String)("VALUEFIC")

    Public ReadOnly VALUEQMODEColumn As _
       New ModelColumn(Of String)("VALUEQMODE")

    Public ReadOnly VALUEINFOCONDPARAMColumn As _
       New ModelColumn(Of String)("VALUEINFOCONDPARAM")

    Public ReadOnly VALUEDBColumn As _
       New ModelColumn(Of String)("VALUEDB")


    ''' <summary>
    ''' Used by Clone, and it leaves the clone with no parent table.
    ''' </summary>
    Protected Sub New()
      MyBase.New("FEGRUID")

      AddColumns()
      InitClass()
    End Sub


    ''' <summary>
    ''' Registers the table under its parent. It builds no child tables or relations; the linking
    ''' relation is created by S018ST01Table.
    ''' </summary>
    Public Sub New(ByVal parentTable As S018ST01Table)
      MyBase.New("FEGRUID", parentTable)

      AddColumns()
      InitClass()
    End Sub


    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Return InitClone(New FEGRUIDTable())
    End Function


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
    ''' Same key seeding as S018ST01Table.InitRow. S018ST01Row.FEGRUID_Row then overwrites the key
    ''' with a Guid for rows it creates.
    ''' </summary>
    Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      result.Item(PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function


    Public Overrides Function NewRow() As ModelRowBase
      Return InitRow(New FEGRUIDRow(Me))
    End Function


    Public Overrides ReadOnly Property RowType As System.Type
      Get
        Return GetType(FEGRUIDRow)
      End Get
    End Property


    Public Overrides ReadOnly Property TableKind As enumTableKind
      Get
        Return enumTableKind.OneToOne
      End Get
    End Property


    ''' <summary>
    ''' Typed child row. Its accessors cast _container to FEGRUIDTable, with the same failure on a
    ''' foreign container as the parent row.
    ''' </summary>
    Public Class FEGRUIDRow
      Inherits ObroFen.Data.ModelRow


      Public Sub New(table As FEGRUIDTable)
        MyBase.New(table)
      End Sub


      Public Property PKEY As String
        Get
          Return [Get](DirectCast(_container, FEGRUIDTable).PKEYColumn)
        End Get
        Set(value As String)
          [Set](DirectCast(_container, FEGRUIDTable).PKEYColumn, value)
        End Set
      End Property

      Public Property REFPKEY As String
        Get
          Return [Get](DirectCast(_container, FEGRUIDTable).REFPKEYColumn)
        End Get
        Set(value As String)
          [Set](DirectCast(_container, FEGRUIDTable).REFPKEYColumn, value)
        End Set
      End Property

      Public Property IDX As Integer
        Get
          Return [Get](DirectCast(_container, FEGRUIDTable).IDXColumn)
        End Get
        Set(value As Integer)
          [Set](DirectCast(_container, FEGRUIDTable).IDXColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Written together with VALUEDB by the S018ST01Row.FEGRUID setter, and read back as
      ''' FEGRUID_DESC.
      ''' </summary>
      Public Property VALUE As String
        Get
          Return [Get](DirectCast(_container, FEGRUIDTable).VALUEColumn)
        End Get
        Set(value As String)
          [Set](DirectCast(_container, FEGRUIDTable).VALUEColumn, value)
        End Set
      End Property

      Public Property VALUEFIC As String
        Get
          Return [Get](DirectCast(_container, FEGRUIDTable).VALUEFICColumn)
        End Get
        Set(value As String)
          [Set](DirectCast(_container, FEGRUIDTable).VALUEFICColumn, value)
        End Set
      End Property

      Public Property VALUEQMODE As String
        Get
          Return [Get](DirectCast(_container, FEGRUIDTable).VALUEQMODEColumn)
        End Get
        Set(value As String)
          [Set](DirectCast(_container, FEGRUIDTable).VALUEQMODEColumn, value)
        End Set
      End Property

      Public Property VALUEINFOCONDPARAM As String
        Get
          Return [Get](DirectCast(_container, FEGRUIDTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          [Set](DirectCast(_container, FEGRUIDTable).VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Backs S018ST01Row.FEGRUID. Its setter compares against this value before writing anything.
      ''' </summary>
      Public Property VALUEDB As String
        Get
          Return [Get](DirectCast(_container, FEGRUIDTable).VALUEDBColumn)
        End Get
        Set(value As String)
          [Set](DirectCast(_container, FEGRUIDTable).VALUEDBColumn, value)
        End Set
      End Property


    End Class
  End Class

#End Region


  Partial Public Class S018ST01RowView
    Inherits ModelRowView


#Region "Column Mapper"
    ''' <summary>
    ''' The DisplayName values relabel two properties to match the names on S018ST01Row:
    ''' FEGRUID_VALUE shows as "FEGRUID_DESC", and FEGRUID_VALUEDB shows as "FEGRUID". The rest keep
    ''' their own names.
    ''' </summary>
    <DisplayName("FEGRUID_DESC")>
    Public Property FEGRUID_VALUE As String
      Get
        ' Reads through the owning view's column. A row view whose _container is not an
        ' S018ST01View raises InvalidCastException.
        Return [Get](DirectCast(_container, S018ST01View).FEGRUID_VALUEColumn)
      End Get
      Set(value As String)
        [Set](DirectCast(_container, S018ST01View).FEGRUID_VALUEColumn, value)
      End Set
    End Property


    <DisplayName("FEGRUID_VALUEFIC")>
    Public Property FEGRUID_VALUEFIC As String
      Get
        ' Same pattern as FEGRUID_VALUE: the value goes through the view's FEGRUID_VALUEFIC
        ' column, built from FEGRUIDTable.VALUEFICColumn.
        Return [Get](DirectCast(_container, S018ST01View).FEGRUID_VALUEFICColumn)
      End Get
      Set(value As String)
        [Set](DirectCast(_container, S018ST01View).FEGRUID_VALUEFICColumn, value)
      End Set
    End Property


    <DisplayName("FEGRUID_VALUEQMODE")>
    Public Property FEGRUID_VALUEQMODE As String
      Get
        ' Reads through the view column built from FEGRUIDTable.VALUEQMODEColumn.
        Return [Get](DirectCast(_container, S018ST01View).FEGRUID_VALUEQMODEColumn)
      End Get
      Set(value As String)
        [Set](DirectCast(_container, S018ST01View).FEGRUID_VALUEQMODEColumn, value)
      End Set
    End Property


    <DisplayName("FEGRUID_VALUEINFOCONDPARAM")>
    Public Property FEGRUID_VALUEINFOCONDPARAM As String
      Get
        ' Reads through the view column built from FEGRUIDTable.VALUEINFOCONDPARAMColumn.
        Return [Get](DirectCast(_container, S018ST01View).FEGRUID_VALUEINFOCONDPARAMColumn)
      End Get
      Set(value As String)
        [Set](DirectCast(_container, S018ST01View).FEGRUID_VALUEINFOCONDPARAMColumn, value)
      End Set
    End Property


    <DisplayName("FEGRUID")>
    Public Property FEGRUID_VALUEDB As String
      Get
        ' Reads through the view column built from FEGRUIDTable.VALUEDBColumn, which holds the
        ' same value as S018ST01Row.FEGRUID.
        Return [Get](DirectCast(_container, S018ST01View).FEGRUID_VALUEDBColumn)
      End Get
      Set(value As String)
        ' Unlike the S018ST01Row.FEGRUID setter, nothing here also writes FEGRUID_VALUE, and no
        ' comparison guards the write.
        [Set](DirectCast(_container, S018ST01View).FEGRUID_VALUEDBColumn, value)
      End Set
    End Property


#End Region


  End Class
End Class
End Namespace
