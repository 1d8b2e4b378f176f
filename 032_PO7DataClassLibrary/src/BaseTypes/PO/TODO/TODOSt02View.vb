Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Interfaces
Imports PatConstants
Imports StringHlp
Imports System.ComponentModel

Namespace BaseTypes.PO.TODO
Partial Public Class TODOST02View
  Inherits ObroFen.Data.Specialized.ModelView

#Region "Constructurs"
  ''' <summary>
  ''' Erstellt eine neue View
  ''' </summary>
  ''' <param name="mt"></param>
  Public Sub New(mt As TODOST02Table)
    MyBase.New("TODO_TODOST02", mt)
  End Sub

  ''' <summary>
  ''' Erstellt eine neue View und fügt sie dem ViweRow hinzu
  ''' </summary>
  ''' <param name="parentRow"></param>
  Public Sub New(parentRow As TODOView.TODORowView, relation As ModelRelation)
    ' This and the next three overloads differ only in the static type of the parent row, and each
    ' hands the row and relation to the base. CreateView chooses among them with TypeOf checks, so
    ' a new parent row type needs both a constructor here and a branch there.
    MyBase.New("TODO_TODOST02", parentRow, relation)
  End Sub

  ''' <summary>
  ''' Erstellt eine neue View und fügt sie dem TableRow hinzu
  ''' </summary>
  ''' <param name="parentRow"></param>
  Public Sub New(parentRow As TODOView.TODOTable.TODORow, relation As ModelRelation)
    MyBase.New("TODO_TODOST02", parentRow, relation)
  End Sub

  ''' <summary>
  ''' Erstellt eine neue View und fügt sie dem ViewRow hinzu
  ''' </summary>
  ''' <param name="parentRow"></param>
  Public Sub New(parentRow As TODOST02RowView, relation As ModelRelation)
    MyBase.New("TODO_TODOST02", parentRow, relation)
  End Sub

  ''' <summary>
  ''' Erstellt eine neue View und fügt sie dem TableRow hinzu
  ''' </summary>
  ''' <param name="parentRow"></param>
  Public Sub New(parentRow As TODOST02Table.TODOST02Row, relation As ModelRelation)
    MyBase.New("TODO_TODOST02", parentRow, relation)
  End Sub

#End Region

#Region "Create Table"
  Protected Overrides Sub CreateColumns()
    ' CType throws InvalidCastException if the entry is not of the expected table type. These keys
    ' match the names the two tables pass to their base constructors.
    Dim ST02 As TODOST02Table = CType(_tables.Value("TODOST02"), TODOST02Table)
    Dim User As AUFWUSERTable = CType(_tables.Value("AUFWUSER"), AUFWUSERTable)

    ' Only AUFWDAT, AUFWDAUER and AUFWBEM of the record table are exposed. PKEY, REFPKEY,
    ' REFPKEYMAIN, IDX and the USERDAT columns are reached only through the inner row. View column
    ' names carry the source table as prefix.
    _TODOST02_AUFWDATColumn = New ModelColumn(Of DateTime, DateTime)("TODOST02_AUFWDAT", ST02.AUFWDATColumn, Nothing, DateTime.MinValue)
    Columns.Add(_TODOST02_AUFWDATColumn)
    _TODOST02_AUFWDAUERColumn = New ModelColumn(Of Decimal, Decimal)("TODOST02_AUFWDAUER", ST02.AUFWDAUERColumn, Nothing, 0D)
    Columns.Add(_TODOST02_AUFWDAUERColumn)
    _TODOST02_AUFWBEMColumn = New ModelColumn(Of String, String)("TODOST02_AUFWBEM", ST02.AUFWBEMColumn, Nothing, Nothing)
    Columns.Add(_TODOST02_AUFWBEMColumn)

    ' All eight value columns of AUFWUSER are mapped, but not its PKEY, REFPKEY or IDX.
    _AUFWUSER_VALUEColumn = New ModelColumn(Of String, String)("AUFWUSER_VALUE", User.VALUEColumn, Nothing, Nothing)
    Columns.Add(_AUFWUSER_VALUEColumn)
    _AUFWUSER_VALUEFICColumn = New ModelColumn(Of String, String)("AUFWUSER_VALUEFIC", User.VALUEFICColumn, Nothing, Nothing)
    Columns.Add(_AUFWUSER_VALUEFICColumn)
    _AUFWUSER_VALUEQMODEColumn = New ModelColumn(Of String, String)("AUFWUSER_VALUEQMODE", User.VALUEQMODEColumn, Nothing, Nothing)
    Columns.Add(_AUFWUSER_VALUEQMODEColumn)
    _AUFWUSER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("AUFWUSER_VALUEINFOCONDPARAM", User.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
    Columns.Add(_AUFWUSER_VALUEINFOCONDPARAMColumn)
    _AUFWUSER_VALUEDBColumn = New ModelColumn(Of String, String)("AUFWUSER_VALUEDB", User.VALUEDBColumn, Nothing, Nothing)
    Columns.Add(_AUFWUSER_VALUEDBColumn)
    _AUFWUSER_VALUE1Column = New ModelColumn(Of String, String)("AUFWUSER_VALUE1", User.VALUE1Column, Nothing, Nothing)
    Columns.Add(_AUFWUSER_VALUE1Column)
    _AUFWUSER_VALUE2Column = New ModelColumn(Of String, String)("AUFWUSER_VALUE2", User.VALUE2Column, Nothing, Nothing)
    Columns.Add(_AUFWUSER_VALUE2Column)
    _AUFWUSER_VALUE3Column = New ModelColumn(Of String, String)("AUFWUSER_VALUE3", User.VALUE3Column, Nothing, Nothing)
    Columns.Add(_AUFWUSER_VALUE3Column)
  End Sub
#End Region

#Region "Columns"
  ''' <summary>
  ''' Set in CreateColumns. ModelColumn(Of Date, Date) here and ModelColumn(Of DateTime, DateTime)
  ''' there are the same type, since Date is the VB keyword for System.DateTime.
  ''' </summary>
  Protected _TODOST02_AUFWDATColumn As ModelColumn(Of Date, Date)
  Public ReadOnly Property TODOST02_AUFWDATColumn As ModelColumn(Of Date, Date)
    Get
      Return _TODOST02_AUFWDATColumn
    End Get
  End Property
  Protected _TODOST02_AUFWDAUERColumn As ModelColumn(Of Decimal, Decimal)
  Public ReadOnly Property TODOST02_AUFWDAUERColumn As ModelColumn(Of Decimal, Decimal)
    Get
      Return _TODOST02_AUFWDAUERColumn
    End Get
  End Property
  Protected _TODOST02_AUFWBEMColumn As ModelColumn(Of String, String)
  Public ReadOnly Property TODOST02_AUFWBEMColumn As ModelColumn(Of String, String)
    Get
      Return _TODOST02_AUFWBEMColumn
    End Get
  End Property

  Protected _AUFWUSER_VALUEColumn As ModelColumn(Of String, String)
  Public ReadOnly Property AUFWUSER_VALUEColumn As ModelColumn(Of String, String)
    Get
      Return _AUFWUSER_VALUEColumn
    End Get
  End Property
  Protected _AUFWUSER_VALUEFICColumn As ModelColumn(Of String, String)
  Public ReadOnly Property AUFWUSER_VALUEFICColumn As ModelColumn(Of String, String)
    Get
      Return _AUFWUSER_VALUEFICColumn
    End Get
  End Property
  Protected _AUFWUSER_VALUEQMODEColumn As ModelColumn(Of String, String)
  Public ReadOnly Property AUFWUSER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Get
      Return _AUFWUSER_VALUEQMODEColumn
    End Get
  End Property
  Protected _AUFWUSER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
  Public ReadOnly Property AUFWUSER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Get
      Return _AUFWUSER_VALUEINFOCONDPARAMColumn
    End Get
  End Property
  Protected _AUFWUSER_VALUEDBColumn As ModelColumn(Of String, String)
  Public ReadOnly Property AUFWUSER_VALUEDBColumn As ModelColumn(Of String, String)
    Get
      Return _AUFWUSER_VALUEDBColumn
    End Get
  End Property
  Protected _AUFWUSER_VALUE1Column As ModelColumn(Of String, String)
  Public ReadOnly Property AUFWUSER_VALUE1Column As ModelColumn(Of String, String)
    Get
      Return _AUFWUSER_VALUE1Column
    End Get
  End Property
  Protected _AUFWUSER_VALUE2Column As ModelColumn(Of String, String)
  Public ReadOnly Property AUFWUSER_VALUE2Column As ModelColumn(Of String, String)
    Get
      Return _AUFWUSER_VALUE2Column
    End Get
  End Property
  Protected _AUFWUSER_VALUE3Column As ModelColumn(Of String, String)
  Public ReadOnly Property AUFWUSER_VALUE3Column As ModelColumn(Of String, String)
    Get
      Return _AUFWUSER_VALUE3Column
    End Get
  End Property
#End Region

#Region "NewRow"
  Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
    Return New TODOST02RowView(Me, CType(innerRow, TODOST02Table.TODOST02Row))
  End Function
#End Region

#Region "Virtual Tables"
  Public Class TODOST02Table
    Inherits ObroFen.Data.Specialized.ModelTable
    ''' <summary>
    ''' Parentless constructor, called here only from Clone. Unlike the public constructor, it
    ''' neither calls CreateChildTables nor creates the relation.
    ''' </summary>
    Protected Sub New()
      MyBase.New("TODOST02")
      AddColumns()
      InitClass()
    End Sub

    ''' <summary>
    ''' The order matters: columns first, then the child table, then the relation. CreateRelation
    ''' looks up this table's PKEY column and the child's REFPKEY column by name, and the latter
    ''' exists only after CreateChildTables. InitClass runs last, once the structure is in place.
    ''' </summary>
    Public Sub New(parentTable As TODOView.TODOTable)
      MyBase.New("TODOST02", parentTable)
      AddColumns()
      CreateChildTables()

      CreateRelation("TODOST02_AUFWUSER", MyBase.Columns.Column("PKEY"), MyBase.Column("AUFWUSER", "REFPKEY"), True)

      InitClass()
    End Sub

    ''' <summary>
    ''' Passes a fresh instance from the protected constructor to InitClone. That instance starts
    ''' with its columns only.
    ''' </summary>
    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Return Me.InitClone(New TODOST02Table)
    End Function

#Region "Columns"
    ''' <summary>
    ''' IsPKey marks the primary key. InitRow fills it from the row identifier, and AUFWUSER rows
    ''' find their record through this value.
    ''' </summary>
    Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
    Public ReadOnly USERDATZUIDBERColumn As New ModelColumn(Of String)("USERDATZUIDBER", Nothing)
    Public ReadOnly USERDATAENIDBERColumn As New ModelColumn(Of String)("USERDATAENIDBER", Nothing)
    Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
    Public ReadOnly REFPKEYMAINColumn As New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
    Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
    Public ReadOnly AUFWDATColumn As New ModelColumn(Of Date)("AUFWDAT", Date.MinValue)
    Public ReadOnly AUFWDAUERColumn As New ModelColumn(Of Decimal)("AUFWDAUER", 0D)
    Public ReadOnly AUFWBEMColumn As New ModelColumn(Of String)("AUFWBEM", Nothing)

    ''' <summary>
    ''' Both constructors call this first, before anything that looks columns up by name, such as
    ''' CreateRelation.
    ''' </summary>
    Protected Sub AddColumns()
      Columns.Add(PKEYColumn)
      Columns.Add(USERDATZUIDBERColumn)
      Columns.Add(USERDATAENIDBERColumn)
      Columns.Add(REFPKEYColumn)
      Columns.Add(REFPKEYMAINColumn)
      Columns.Add(IDXColumn)
      Columns.Add(AUFWDATColumn)
      Columns.Add(AUFWDAUERColumn)
      Columns.Add(AUFWBEMColumn)
    End Sub
    ''' <summary>
    ''' The new AUFWUSERTable gets this table as parent, and the local variable is not used again.
    ''' The child is found later by the name "AUFWUSER" through MyBase.Column and
    ''' GetSafeChildTableProperties. A subclass may override this, but the public constructor's
    ''' CreateRelation still expects an AUFWUSER child.
    ''' </summary>
    Protected Overridable Sub CreateChildTables()
      Dim T As New AUFWUSERTable(Me)
    End Sub
#End Region

#Region "Loading/Saving"
#End Region

#Region "CreateView"
    ''' <summary>
    ''' Chooses the view constructor from the runtime type of parentRow. Nothing gives a view over
    ''' this table, each of the four known row types gets its matching overload with parentRelation,
    ''' and any other type falls through to the base implementation.
    ''' </summary>
    Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
      If parentRow Is Nothing Then
        Return New TODOST02View(Me)
      ElseIf TypeOf parentRow Is TODOView.TODORowView Then
        Return New TODOST02View(CType(parentRow, TODOView.TODORowView), parentRelation)
      ElseIf TypeOf parentRow Is TODOView.TODOTable.TODORow Then
        Return New TODOST02View(CType(parentRow, TODOView.TODOTable.TODORow), parentRelation)
      ElseIf TypeOf parentRow Is TODOST02View.TODOST02RowView Then
        Return New TODOST02View(CType(parentRow, TODOST02View.TODOST02RowView), parentRelation)
      ElseIf TypeOf parentRow Is TODOST02Table.TODOST02Row Then
        Return New TODOST02View(CType(parentRow, TODOST02Table.TODOST02Row), parentRelation)
      Else
        Return MyBase.CreateView(parentRelation, parentRow)
      End If
    End Function
#End Region

#Region "RowEvents"
    ''' <summary>
    ''' Each new row gets its primary key set to its RowIdentifier before it is returned, so PKEY is
    ''' filled even if the caller never sets it. AUFWUSER_Row depends on PKEY to find and link the
    ''' user value row.
    ''' </summary>
    Protected Overloads Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      result.Item(PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function
#End Region

#Region "NewRow"
    ''' <summary>
    ''' Creates and initialises a row but does not add it; AUFWUSER_Row shows the pattern of a
    ''' following AddRow call.
    ''' </summary>
    Public Overrides Function NewRow() As ModelRowBase
      Return InitRow(New TODOST02Row(Me))
    End Function
#End Region

#Region "RowType"
    Public Overrides ReadOnly Property RowType() As Type
      Get
        Return GetType(TODOST02Row)
      End Get
    End Property
#End Region

#Region "TableKind"
    ''' <summary>
    ''' Reported as an ordinary table, while AUFWUSERTable reports ValueTable.
    ''' </summary>
    Public Overrides ReadOnly Property TableKind() As enumTableKind
      Get
        Return enumTableKind.Table
      End Get
    End Property
#End Region

#Region "Subclasses"
    Public Class TODOST02Row
      Inherits ObroFen.Data.ModelRow
      Public Sub New(table As TODOST02Table)
        MyBase.New(table)
      End Sub

      ''' <summary>
      ''' If PKEY changes after a user value row exists, that row keeps the old key in REFPKEY. The
      ''' next read of AUFWUSER_Row then finds nothing under the new key and adds another row.
      ''' </summary>
      Public Property PKEY As String
        Get
          Return [Get](Of String)(CType(_container, TODOST02Table).PKEYColumn)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, TODOST02Table).PKEYColumn, value)
        End Set
      End Property

      Public Property USERDATZUIDBER As String
        Get
          Return [Get](Of String)(CType(_container, TODOST02Table).USERDATZUIDBERColumn)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, TODOST02Table).USERDATZUIDBERColumn, value)
        End Set
      End Property

      Public Property USERDATAENIDBER As String
        Get
          Return [Get](Of String)(CType(_container, TODOST02Table).USERDATAENIDBERColumn)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, TODOST02Table).USERDATAENIDBERColumn, value)
        End Set
      End Property

      Public Property REFPKEY As String
        Get
          Return [Get](Of String)(CType(_container, TODOST02Table).REFPKEYColumn)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, TODOST02Table).REFPKEYColumn, value)
        End Set
      End Property

      Public Property REFPKEYMAIN As String
        Get
          Return [Get](Of String)(CType(_container, TODOST02Table).REFPKEYMAINColumn)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, TODOST02Table).REFPKEYMAINColumn, value)
        End Set
      End Property

      Public Property IDX As Integer
        Get
          Return [Get](Of Integer)(CType(_container, TODOST02Table).IDXColumn)
        End Get
        Set(value As Integer)
          [Set](Of Integer)(CType(_container, TODOST02Table).IDXColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Defaults to Date.MinValue, which is also the default of the view column built from it.
      ''' </summary>
      Public Property AUFWDAT As Date
        Get
          Return [Get](Of Date)(CType(_container, TODOST02Table).AUFWDATColumn)
        End Get
        Set(value As Date)
          [Set](Of Date)(CType(_container, TODOST02Table).AUFWDATColumn, value)
        End Set
      End Property

      Public Property AUFWDAUER As Decimal
        Get
          Return [Get](Of Decimal)(CType(_container, TODOST02Table).AUFWDAUERColumn)
        End Get
        Set(value As Decimal)
          [Set](Of Decimal)(CType(_container, TODOST02Table).AUFWDAUERColumn, value)
        End Set
      End Property

      Public Property AUFWBEM As String
        Get
          Return [Get](Of String)(CType(_container, TODOST02Table).AUFWBEMColumn)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, TODOST02Table).AUFWBEMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Get-or-create: uses the REFPKEY index to find the child rows whose REFPKEY equals this
      ''' row's PKEY and returns the first. Only if none exists does it create a row with a fresh
      ''' GUID as PKEY and REFPKEY pointing here, then add it, so reading this property can add a
      ''' row. Example: a record with PKEY "k1" and no user rows gets a new row with REFPKEY "k1" on
      ''' the first read, and the second read finds and returns that same row.
      ''' </summary>
      Public ReadOnly Property AUFWUSER_Row As AUFWUSERTable.AUFWUSERRow
        Get
          Dim UT As AUFWUSERTable = CType(MyBase.GetSafeChildTableProperties("AUFWUSER"), AUFWUSERTable)
          ' If several child rows share this REFPKEY, only the first in the index result is used.
          Dim RL As ObroFen.Data.Collections.ModelRowCollection = UT.IndexContainer.GetIndex(New ModelColumn() {UT.REFPKEYColumn}).Rows(PKEY)
          If RL.Count <> 0 Then
            Return CType(RL(0), AUFWUSERTable.AUFWUSERRow)
          Else
            Dim R As AUFWUSERTable.AUFWUSERRow = CType(UT.NewRow, AUFWUSERTable.AUFWUSERRow)
            ' The key InitRow set is replaced by a GUID in "N" format, 32 hex digits without
            ' hyphens. REFPKEY ties the new row to this record.
            R.PKEY = Guid.NewGuid.ToString("N") : R.REFPKEY = PKEY
            UT.AddRow(R)
            Return R
          End If
        End Get
      End Property

      ''' <summary>
      ''' The stored user value lives in VALUEDB of the child row, and reading it creates that row
      ''' if needed.
      ''' </summary>
      Public Property AUFWUSER As String
        Get
          Return AUFWUSER_Row.VALUEDB
        End Get
        Set(value As String)
          With AUFWUSER_Row
            ' Writes happen only when the new value differs from VALUEDB by
            ' CommonFunctions.Compare.String. Then VALUE gets the same text and VALUE1 to VALUE3
            ' are cleared, while VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM stay as they were.
            ' Example: setting "B" over VALUEDB "A" gives VALUEDB and VALUE "B" with VALUE1 to
            ' VALUE3 Nothing. Setting "B" again changes nothing, so VALUE1 to VALUE3 filled in
            ' between are kept.
            If CommonFunctions.Compare.[String](.VALUEDB, value) = False Then
              .VALUEDB = value
              .VALUE = value
              .VALUE1 = Nothing : .VALUE2 = Nothing : .VALUE3 = Nothing
            End If
          End With
        End Set
      End Property

      ''' <summary>
      ''' Returns VALUE, which after a changing write to AUFWUSER equals VALUEDB until other code
      ''' writes VALUE.
      ''' </summary>
      Public ReadOnly Property AUFWUSER_DESC As String
        Get
          Return AUFWUSER_Row.VALUE
        End Get
      End Property


    End Class
#End Region

  End Class

  ''' <summary>
  ''' Value table holding the user value rows, each linked by REFPKEY to a record's PKEY. It creates
  ''' no child tables of its own.
  ''' </summary>
  Public Class AUFWUSERTable
    Inherits ObroFen.Data.Specialized.ModelTable
    ''' <summary>
    ''' Parentless constructor used by Clone.
    ''' </summary>
    Protected Sub New()
      MyBase.New("AUFWUSER")
      AddColumns()
      InitClass()
    End Sub

    Public Sub New(parentTable As TODOST02Table)
      MyBase.New("AUFWUSER", parentTable)
      AddColumns()
      InitClass()
    End Sub

    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Return Me.InitClone(New AUFWUSERTable)
    End Function

#Region "Columns"
    Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
    ''' <summary>
    ''' Holds the PKEY of the owning record and is the column indexed in AUFWUSER_Row.
    ''' </summary>
    Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
    Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
    Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
    Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
    Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
    Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
    ''' <summary>
    ''' Holds what the record's AUFWUSER property reads and writes; VALUE mirrors it on each
    ''' changing write.
    ''' </summary>
    Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)
    Public ReadOnly VALUE1Column As New ModelColumn(Of String)("VALUE1", Nothing)
    Public ReadOnly VALUE2Column As New ModelColumn(Of String)("VALUE2", Nothing)
    Public ReadOnly VALUE3Column As New ModelColumn(Of String)("VALUE3", Nothing)

    Protected Sub AddColumns()
      Columns.Add(PKEYColumn)
      Columns.Add(REFPKEYColumn)
      Columns.Add(IDXColumn)
      Columns.Add(VALUEColumn)
      Columns.Add(VALUEFICColumn)
      Columns.Add(VALUEQMODEColumn)
      Columns.Add(VALUEINFOCONDPARAMColumn)
      Columns.Add(VALUEDBColumn)
      Columns.Add(VALUE1Column)
      Columns.Add(VALUE2Column)
      Columns.Add(VALUE3Column)
    End Sub
#End Region

#Region "RowEvents"
    ''' <summary>
    ''' Same key initialisation as the record table, so a row has a PKEY even when its creator does
    ''' not set one.
    ''' </summary>
    Protected Overloads Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      result.Item(PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function
#End Region

#Region "NewRow"
    ''' <summary>
    ''' Returns an initialised row that is not yet in the table; AUFWUSER_Row adds it with AddRow.
    ''' </summary>
    Public Overrides Function NewRow() As ModelRowBase
      Return InitRow(New AUFWUSERRow(Me))
    End Function
#End Region

#Region "RowType"
    Public Overrides ReadOnly Property RowType() As Type
      Get
        Return GetType(AUFWUSERRow)
      End Get
    End Property
#End Region

#Region "TableKind"
    Public Overrides ReadOnly Property TableKind() As enumTableKind
      Get
        Return enumTableKind.ValueTable
      End Get
    End Property
#End Region

#Region "Subclasses"
    ''' <summary>
    ''' Typed row of AUFWUSERTable. Each property casts _container to AUFWUSERTable, so the row must
    ''' belong to that table type.
    ''' </summary>
    Public Class AUFWUSERRow
      Inherits ObroFen.Data.ModelRow
      Public Sub New(table As AUFWUSERTable)
        MyBase.New(table)
      End Sub

      Public Property PKEY As String
        Get
          Return [Get](Of String)(CType(_container, AUFWUSERTable).PKEYColumn)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, AUFWUSERTable).PKEYColumn, value)
        End Set
      End Property

      Public Property REFPKEY As String
        Get
          Return [Get](Of String)(CType(_container, AUFWUSERTable).REFPKEYColumn)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, AUFWUSERTable).REFPKEYColumn, value)
        End Set
      End Property

      Public Property IDX As Integer
        Get
          Return [Get](Of Integer)(CType(_container, AUFWUSERTable).IDXColumn)
        End Get
        Set(value As Integer)
          [Set](Of Integer)(CType(_container, AUFWUSERTable).IDXColumn, value)
        End Set
      End Property

      Public Property VALUE As String
        Get
          Return [Get](Of String)(CType(_container, AUFWUSERTable).VALUEColumn)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, AUFWUSERTable).VALUEColumn, value)
        End Set
      End Property

      Public Property VALUEFIC As String
        Get
          Return [Get](Of String)(CType(_container, AUFWUSERTable).VALUEFICColumn)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, AUFWUSERTable).VALUEFICColumn, value)
        End Set
      End Property

      Public Property VALUEQMODE As String
        Get
          Return [Get](Of String)(CType(_container, AUFWUSERTable).VALUEQMODEColumn)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, AUFWUSERTable).VALUEQMODEColumn, value)
        End Set
      End Property

      Public Property VALUEINFOCONDPARAM As String
        Get
          Return [Get](Of String)(CType(_container, AUFWUSERTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, AUFWUSERTable).VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      Public Property VALUEDB As String
        Get
          Return [Get](Of String)(CType(_container, AUFWUSERTable).VALUEDBColumn)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, AUFWUSERTable).VALUEDBColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' VALUE1 to VALUE3 are cleared whenever the record's AUFWUSER value changes.
      ''' </summary>
      Public Property VALUE1 As String
        Get
          Return [Get](Of String)(CType(_container, AUFWUSERTable).VALUE1Column)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, AUFWUSERTable).VALUE1Column, value)
        End Set
      End Property

      Public Property VALUE2 As String
        Get
          Return [Get](Of String)(CType(_container, AUFWUSERTable).VALUE2Column)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, AUFWUSERTable).VALUE2Column, value)
        End Set
      End Property

      Public Property VALUE3 As String
        Get
          Return [Get](Of String)(CType(_container, AUFWUSERTable).VALUE3Column)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, AUFWUSERTable).VALUE3Column, value)
        End Set
      End Property

    End Class
#End Region

  End Class
#End Region

#Region "RowType"
  ''' <summary>
  ''' Tells the base view which row type it produces, matching what NewRow creates.
  ''' </summary>
  Public Overrides ReadOnly Property RowType() As Type
    Get
      Return GetType(TODOST02RowView)
    End Get
  End Property
#End Region

  Partial Public Class TODOST02RowView
    Inherits ObroFen.Data.ModelRowView

    <DisplayName("AUFWDAT")>
    Public Property TODOST02_AUFWDAT As Date
      Get
        Return [Get](CType(CType(_container, TODOST02View).TODOST02_AUFWDATColumn, ModelColumn(Of Date)))
      End Get
      Set(value As Date)
        [Set](CType(CType(_container, TODOST02View).TODOST02_AUFWDATColumn, ModelColumn(Of Date)), value)
      End Set
    End Property

    <DisplayName("AUFWDAUER")>
    Public Property TODOST02_AUFWDAUER As Decimal
      Get
        Return [Get](CType(CType(_container, TODOST02View).TODOST02_AUFWDAUERColumn, ModelColumn(Of Decimal)))
      End Get
      Set(value As Decimal)
        [Set](CType(CType(_container, TODOST02View).TODOST02_AUFWDAUERColumn, ModelColumn(Of Decimal)), value)
      End Set
    End Property

    <DisplayName("AUFWBEM")>
    Public Property TODOST02_AUFWBEM As String
      Get
        Return [Get](CType(CType(_container, TODOST02View).TODOST02_AUFWBEMColumn, ModelColumn(Of String)))
      End Get
      Set(value As String)
        [Set](CType(CType(_container, TODOST02View).TODOST02_AUFWBEMColumn, ModelColumn(Of String)), value)
      End Set
    End Property

    <DisplayName("AUFWUSER_DESC")>
    Public Property AUFWUSER_VALUE As String
      Get
        Return [Get](CType(CType(_container, TODOST02View).AUFWUSER_VALUEColumn, ModelColumn(Of String)))
      End Get
      Set(value As String)
        [Set](CType(CType(_container, TODOST02View).AUFWUSER_VALUEColumn, ModelColumn(Of String)), value)
      End Set
    End Property

    <DisplayName("AUFWUSER_VALUEFIC")>
    Public Property AUFWUSER_VALUEFIC As String
      Get
        Return [Get](CType(CType(_container, TODOST02View).AUFWUSER_VALUEFICColumn, ModelColumn(Of String)))
      End Get
      Set(value As String)
        [Set](CType(CType(_container, TODOST02View).AUFWUSER_VALUEFICColumn, ModelColumn(Of String)), value)
      End Set
    End Property

    <DisplayName("AUFWUSER_VALUEQMODE")>
    Public Property AUFWUSER_VALUEQMODE As String
      Get
        Return [Get](CType(CType(_container, TODOST02View).AUFWUSER_VALUEQMODEColumn, ModelColumn(Of String)))
      End Get
      Set(value As String)
        [Set](CType(CType(_container, TODOST02View).AUFWUSER_VALUEQMODEColumn, ModelColumn(Of String)), value)
      End Set
    End Property

    <DisplayName("AUFWUSER_VALUEINFOCONDPARAM")>
    Public Property AUFWUSER_VALUEINFOCONDPARAM As String
      Get
        Return [Get](CType(CType(_container, TODOST02View).AUFWUSER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
      End Get
      Set(value As String)
        [Set](CType(CType(_container, TODOST02View).AUFWUSER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
      End Set
    End Property

    <DisplayName("AUFWUSER")>
    Public Property AUFWUSER_VALUEDB As String
      Get
        Return [Get](CType(CType(_container, TODOST02View).AUFWUSER_VALUEDBColumn, ModelColumn(Of String)))
      End Get
      Set(value As String)
        [Set](CType(CType(_container, TODOST02View).AUFWUSER_VALUEDBColumn, ModelColumn(Of String)), value)
      End Set
    End Property

    <DisplayName("AUFWUSER_VALUE1")>
    Public Property AUFWUSER_VALUE1 As String
      Get
        Return [Get](CType(CType(_container, TODOST02View).AUFWUSER_VALUE1Column, ModelColumn(Of String)))
      End Get
      Set(value As String)
        [Set](CType(CType(_container, TODOST02View).AUFWUSER_VALUE1Column, ModelColumn(Of String)), value)
      End Set
    End Property

    <DisplayName("AUFWUSER_VALUE2")>
    Public Property AUFWUSER_VALUE2 As String
      Get
        Return [Get](CType(CType(_container, TODOST02View).AUFWUSER_VALUE2Column, ModelColumn(Of String)))
      End Get
      Set(value As String)
        [Set](CType(CType(_container, TODOST02View).AUFWUSER_VALUE2Column, ModelColumn(Of String)), value)
      End Set
    End Property

    <DisplayName("AUFWUSER_VALUE3")>
    Public Property AUFWUSER_VALUE3 As String
      Get
        Return [Get](CType(CType(_container, TODOST02View).AUFWUSER_VALUE3Column, ModelColumn(Of String)))
      End Get
      Set(value As String)
        [Set](CType(CType(_container, TODOST02View).AUFWUSER_VALUE3Column, ModelColumn(Of String)), value)
      End Set
    End Property

  End Class

End Class
End Namespace
