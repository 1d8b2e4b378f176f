' Defines a typed detail table with two string columns and hidden identifier columns, its typed
' row, and a view that exposes the string columns through view-level columns wrapping the table's
' own columns. The table is built either standalone or under a COMBOBOXDEF parent table.
' CreateView picks a view constructor from the runtime type of the parent row, and every view
' constructor passes the same name, "COMBOBOXDEF_COMBOBOXDEF_VALUEST02", to the base. The view's
' CreateColumns fetches the table under the key "COMBOBOXDEF_VALUEST02", so that key must match
' the name the table gives its base constructor. Rows created by the table get their key from
' their row identifier, and rows read through the view are wrapped in
' COMBOBOXDEF_VALUEST02RowView.
Imports System.ComponentModel

Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Interfaces
Imports PatConstants


Namespace BaseTypes.PO.ASSE
  Partial Public Class COMBOBOXDEF_VALUEST02View
    Inherits Specialized.ModelView

    Partial Public Class COMBOBOXDEF_VALUEST02Table
      Inherits Specialized.ModelTable

      'AllLowerCase=True, booleanStyle=YesNoSlash, tableNamePrefix=
      Public ReadOnly COMBOBOXITEMCOLORColumn As New Generic.ModelColumn(Of String)("COMBOBOXITEMCOLOR", Nothing)
      'AllLowerCase=True, booleanStyle=YesNoSlash, tableNamePrefix=
      Public ReadOnly COMBOBOXITEMColumn As New Generic.ModelColumn(Of String)("COMBOBOXITEM", Nothing)

      ''' <summary>
      ''' Parameterless constructor with no parent table, used by Clone to build an empty copy of
      ''' the same shape.
      ''' </summary>
      Protected Sub New()
        MyBase.New("COMBOBOXDEF_VALUEST02")
        ' Both constructors add the columns before calling InitClass, so InitClass runs against a
        ' table whose columns are already in place.
        AddColumns()
        InitClass()
      End Sub

      Public Sub New(ByVal parentTable As COMBOBOXDEFView.COMBOBOXDEFTable)
        MyBase.New("COMBOBOXDEF_VALUEST02", parentTable)
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Hands a fresh empty table to InitClone; the new table adds its own column field instances
      ''' in AddColumns.
      ''' </summary>
      Public Overrides Function Clone() As Data.ModelTable
        Return InitClone(New COMBOBOXDEF_VALUEST02Table)
      End Function

      Protected Sub AddColumns()
        Columns.Add(COMBOBOXITEMCOLORColumn)
        COMBOBOXITEMCOLORColumn.ExtendedProperties("ColFunction") = "COMBOBOXITEMCOLOR"

        Columns.Add(COMBOBOXITEMColumn)
        COMBOBOXITEMColumn.ExtendedProperties("ColFunction") = "COMBOBOXITEM"

        ' ¤RowIdentifier is the primary key. The lookup below uses the table name
        ' "COMBOBOXDEF_VALUEST02", which must match the name given to the base constructor, or the
        ' flag lands on the wrong column or none.
        Columns.Add(New Data.GuidColumn("¤RowIdentifier") With {.IsPKey = True})
        Column("COMBOBOXDEF_VALUEST02", "¤RowIdentifier").ExtendedProperties("IsGuidColumn") = True
        ' ¤ParentRowIdentifier is also flagged as a Guid column but is not marked as a key.
        Columns.Add(New Data.GuidColumn("¤ParentRowIdentifier"))
        Column("COMBOBOXDEF_VALUEST02", "¤ParentRowIdentifier").ExtendedProperties("IsGuidColumn") = True
        ' ¤RowIndex is an integer column whose default is 0.
        Columns.Add(New Generic.ModelColumn(Of Integer)("¤RowIndex", 0))
      End Sub

      ''' <summary>
      ''' A Nothing parent gives a view over the whole table. Otherwise each known row type is
      ''' tested in order, including rows of this same table, and any other type falls through to
      ''' the base implementation.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As Data.ModelView
        If parentRow Is Nothing Then
          Return New COMBOBOXDEF_VALUEST02View(Me)
        ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFRowView Then
          Return New COMBOBOXDEF_VALUEST02View(CType(parentRow, COMBOBOXDEFView.COMBOBOXDEFRowView), parentRelation)
        ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow Then
          Return New COMBOBOXDEF_VALUEST02View(CType(parentRow, COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)
        ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02RowView Then
          Return New COMBOBOXDEF_VALUEST02View(CType(parentRow, COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02RowView), parentRelation)
        ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row Then
          Return New COMBOBOXDEF_VALUEST02View(CType(parentRow, COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row), parentRelation)
        Else
          Return MyBase.CreateView(parentRelation, parentRow)
        End If
      End Function

      ''' <summary>
      ''' Copies the row's RowIdentifier into the primary key column, so a new row's key equals its
      ''' identifier from the start.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As data.ModelRow) As Data.ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Create a new Row in this table
      ''' </summary>
      ''' <returns></returns>
      Public Overrides Function NewRow() As data.ModelRowBase
        ' Every row made here passes through InitRow, so its key is set before the caller sees it.
        Return InitRow(New COMBOBOXDEF_VALUEST02Row(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(COMBOBOXDEF_VALUEST02Row)
        End Get
      End Property

      ''' <summary>
      ''' Reported as a detail table, matching the parent-table constructor.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return enumTableKind.Detail
        End Get
      End Property

      Public Class COMBOBOXDEF_VALUEST02Row
        Inherits Data.ModelRow

        Sub New(ByVal table As COMBOBOXDEF_VALUEST02Table)
          MyBase.New(table)
        End Sub

        'This allows setting Properties for the row, this works only for a Typed table (Updating typed table...)
        Public Property COMBOBOXITEMCOLOR As String
          Get
            ' The getter casts _container to this table type; if the row sits in any other kind of
            ' container, the cast throws InvalidCastException.
            Return [Get](Of String)(CType(Me._container, COMBOBOXDEF_VALUEST02Table).COMBOBOXITEMCOLORColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(Me._container, COMBOBOXDEF_VALUEST02Table).COMBOBOXITEMCOLORColumn, value)
          End Set
        End Property
        'This allows setting Properties for the row, this works only for a Typed table (Updating typed table...)
        Public Property COMBOBOXITEM As String
          Get
            Return [Get](Of String)(CType(Me._container, COMBOBOXDEF_VALUEST02Table).COMBOBOXITEMColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(Me._container, COMBOBOXDEF_VALUEST02Table).COMBOBOXITEMColumn, value)
          End Set
        End Property

      End Class

    End Class

    Partial Public Class COMBOBOXDEF_VALUEST02RowView
      Inherits ModelRowView

      ''' <summary>
      ''' DisplayName shows the short column name instead of the longer prefixed property name
      ''' wherever it is read, such as in data binding.
      ''' </summary>
      <DisplayName("COMBOBOXITEMCOLOR")>
      Public Property COMBOBOXDEF_VALUEST02_COMBOBOXITEMCOLOR As String
        Get
          ' Reads through the view column, which wraps the table column built in CreateColumns; it
          ' is Nothing until CreateColumns has run.
          Return [Get](Of String)(CType(_container, COMBOBOXDEF_VALUEST02View).COMBOBOXDEF_VALUEST02_COMBOBOXITEMCOLORColumn)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, COMBOBOXDEF_VALUEST02View).COMBOBOXDEF_VALUEST02_COMBOBOXITEMCOLORColumn, value)
        End Set
      End Property

      <DisplayName("COMBOBOXITEM")>
      Public Property COMBOBOXDEF_VALUEST02_COMBOBOXITEM As String
        Get
          Return [Get](Of String)(CType(_container, COMBOBOXDEF_VALUEST02View).COMBOBOXDEF_VALUEST02_COMBOBOXITEMColumn)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, COMBOBOXDEF_VALUEST02View).COMBOBOXDEF_VALUEST02_COMBOBOXITEMColumn, value)
        End Set
      End Property
    End Class

    ''' <summary>
    ''' Both fields are set only in CreateColumns and stay Nothing before that.
    ''' </summary>
    Protected _COMBOBOXDEF_VALUEST02_COMBOBOXITEMCOLORColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUEST02_COMBOBOXITEMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

    ''' <summary>
    ''' Builds a view over the table itself, with no parent row; CreateView uses this overload when
    ''' the parent row is Nothing.
    ''' </summary>
    Public Sub New(ByVal mt As COMBOBOXDEF_VALUEST02Table)
      MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST02", mt)
    End Sub

    Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFRowView, ByVal relation As Data.ModelRelation)
      MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST02", parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow, ByVal relation As Data.ModelRelation)
      MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST02", parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02RowView, ByVal relation As Data.ModelRelation)
      MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST02", parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row, ByVal relation As Data.ModelRelation)
      MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST02", parentRow, relation)
    End Sub

    Protected Overrides Sub CreateColumns()
      ' The table is fetched by name from _tables. If it is stored as another type, the CType cast
      ' throws.
      Dim t As COMBOBOXDEF_VALUEST02Table = CType(_tables.Value("COMBOBOXDEF_VALUEST02"), COMBOBOXDEF_VALUEST02Table)
      ' Each view column wraps the matching table column, and its name is prefixed with the table
      ' name. The table column "COMBOBOXITEMCOLOR" becomes
      ' "COMBOBOXDEF_VALUEST02_COMBOBOXITEMCOLOR".
      Me._COMBOBOXDEF_VALUEST02_COMBOBOXITEMCOLORColumn = New Generic.ModelColumn(Of String, String)("COMBOBOXDEF_VALUEST02_COMBOBOXITEMCOLOR", t.COMBOBOXITEMCOLORColumn, Nothing, Nothing, { })
      Columns.Add(Me._COMBOBOXDEF_VALUEST02_COMBOBOXITEMCOLORColumn)
      Me._COMBOBOXDEF_VALUEST02_COMBOBOXITEMColumn = New Generic.ModelColumn(Of String, String)("COMBOBOXDEF_VALUEST02_COMBOBOXITEM", t.COMBOBOXITEMColumn, Nothing, Nothing, { })
      Columns.Add(Me._COMBOBOXDEF_VALUEST02_COMBOBOXITEMColumn)
    End Sub

    Public ReadOnly Property COMBOBOXDEF_VALUEST02_COMBOBOXITEMCOLORColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return Me._COMBOBOXDEF_VALUEST02_COMBOBOXITEMCOLORColumn
      End Get
    End Property

    Public ReadOnly Property COMBOBOXDEF_VALUEST02_COMBOBOXITEMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return Me._COMBOBOXDEF_VALUEST02_COMBOBOXITEMColumn
      End Get
    End Property

    ''' <summary>
    ''' Wraps a table row in the typed row view; an inner row of any other type makes the cast
    ''' throw.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As data.ModelRowBase) As data.ModelRowBase
      Return New COMBOBOXDEF_VALUEST02RowView(Me, CType(innerRow, COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row))
    End Function

    ''' <summary>
    ''' Reports the row view type, where the table's RowType reports the plain row type.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(COMBOBOXDEF_VALUEST02RowView)
      End Get
    End Property

  End Class

End Namespace
