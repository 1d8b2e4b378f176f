' Defines a typed table for FRMOST01 with six columns, a row class that exposes each column as a
' property, and a view over that table that can be rooted at the table or bound to a parent row.
' Both table constructors build the same column objects, register them through AddColumns and then
' call InitClass. CreateView chooses a view constructor from the runtime type of the parent row.
' Every view constructor passes the same view name to the base. Rows made by the table's NewRow
' get their row identifier as primary key, and the view wraps each inner row in an
' FRMOST01RowView.
Imports PO7DataClassLibrary.ObroFen.Data
Imports ObroFen.Data.Specialized
Imports PO7DataClassLibrary.ObroFen.Data.Generic

Imports PO7IdentifierLibrary
Imports PatConstants

Namespace BaseTypes.PS.FRMO
  Partial Public Class FRMOST01View
    Inherits ModelView

#Region "FRMO Table"
    ''' <summary>
    ''' Repräsentation der Verbindungstabelle: FRMOST01 (HAUSGRUPPE)
    ''' </summary>
    Public Class FRMOST01Table
      Inherits ModelTable

      ''' <summary>
      ''' Column objects are assigned once in a constructor; the row properties reach them by
      ''' casting the row's container back to this table type.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly USERDATZUIDBERColumn As ModelColumn(Of String)
      Public ReadOnly USERDATAENIDBERColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String)
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)

#Region "Constructors"
      ''' <summary>
      ''' Erzeugt eine nicht an eine Parent-Table gebundene Tabelle FRMOST01 (HAUSGRUPPE)
      ''' </summary>
      Protected Sub New()
        ' Passes only the table name, so the table has no parent; Clone relies on this
        ' constructor.
        MyBase.New("FRMOST01")

        ' PKEY is the only column flagged with IsPKey.
        PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER")
        USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER")
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN")
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)

        ' The columns must exist before AddColumns runs, or Nothing would be added; InitClass
        ' comes last, once the column set is complete.
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Erzeugt eine an eine parent-table gebundene Tabelle FRMOST01 (HAUSGRUPPE)
      ''' </summary>
      ''' <param name="parentTable"></param>
      Public Sub New(parentTable As FRMOView.FRMOTable)
        ' Same column setup as the parameterless constructor, but the base also receives the
        ' FRMOTable as parent.
        MyBase.New("FRMOST01", parentTable)

        ' This list duplicates the one above; a new column must be added in both constructors and
        ' in AddColumns, or tables built by Clone would differ in shape.
        PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER")
        USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER")
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN")
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)

        AddColumns()
        InitClass()
      End Sub
#End Region

#Region "Methods which could be overloaded"
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' The clone is built with the parameterless constructor, so it gets fresh column objects
        ' and no parent table before InitClone receives it.
        Return InitClone(New FRMOST01Table)
      End Function

      ''' <summary>
      ''' The order of these calls fixes the order of the columns in Columns.
      ''' </summary>
      Protected Sub AddColumns()
        Columns.Add(PKEYColumn)
        Columns.Add(USERDATZUIDBERColumn)
        Columns.Add(USERDATAENIDBERColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(REFPKEYMAINColumn)
        Columns.Add(IDXColumn)
      End Sub

#Region "View construction"
      ''' <summary>
      ''' Dispatches on the runtime type of parentRow; a null parent yields a root view over this
      ''' table and parentRelation is then ignored.
      ''' </summary>
      Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
        If parentRow Is Nothing Then
          Return New FRMOST01View(Me)
        ElseIf TypeOf parentRow Is FRMOView.FRMORowView Then
          ' Each match is cast to its exact type so the matching view constructor overload is
          ' chosen.
          Return New FRMOST01View(DirectCast(parentRow, FRMOView.FRMORowView), parentRelation)
        ElseIf TypeOf parentRow Is FRMOView.FRMOTable.FRMORow Then
          Return New FRMOST01View(DirectCast(parentRow, FRMOView.FRMOTable.FRMORow), parentRelation)
        ElseIf TypeOf parentRow Is FRMOST01View.FRMOST01RowView Then
          ' A FRMOST01 row or row view can itself be the parent, giving a view of this table
          ' nested under one of its own rows.
          Return New FRMOST01View(DirectCast(parentRow, FRMOST01View.FRMOST01RowView), parentRelation)
        ElseIf TypeOf parentRow Is FRMOST01View.FRMOST01Table.FRMOST01Row Then
          Return New FRMOST01View(DirectCast(parentRow, FRMOST01View.FRMOST01Table.FRMOST01Row), parentRelation)
        Else
          ' Parent types not listed above go to the base implementation.
          Return MyBase.CreateView(parentRelation, parentRow)
        End If
      End Function
#End Region

#Region "Row construction"
      Protected Overrides Function InitRow(result As ModelRow) As ModelRow
        ' Every new row gets its own RowIdentifier as primary key, so it has a key value before
        ' any field is set.
        result(PrimaryKeyColumn) = result.RowIdentifier

        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        ' New rows pass through InitRow before they are returned.
        Return InitRow(New FRMOST01Row(Me))
      End Function

      Public Overrides ReadOnly Property RowType As System.Type
        Get
          ' Must match the class that NewRow creates.
          Return GetType(FRMOST01Row)
        End Get
      End Property
#End Region

      Public Overrides ReadOnly Property TableKind() As enumTableKind
        Get
          Return enumTableKind.DBTable
        End Get
      End Property
#End Region


#Region "Rowobject for FRMOST01 (HAUSGRUPPE)"
      ''' <summary>
      ''' Repräsentiert eine Row der Tabelle FRMOST01 (HAUSGRUPPE)
      ''' </summary>
      Public Class FRMOST01Row
        Inherits ModelRow

#Region "Constructors"
        ''' <summary>
        ''' Erzeugt eine neue unbestätigte Row FRMOST01 (HAUSGRUPPE)
        ''' </summary>
        ''' <param name="table"></param>
        Public Sub New(table As FRMOST01Table)
          ' The row keeps the table as its container; each property below casts that container
          ' back to FRMOST01Table to find its column.
          MyBase.New(table)
        End Sub
#End Region

#Region "Properties"
        ''' <summary>
        ''' Feld: PKEY (Data-Master)
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property PKEY() As String
          Get
            ' DirectCast throws an InvalidCastException if the container is not an FRMOST01Table,
            ' so these properties only work on rows of this table.
            Return [Get](DirectCast(_container, FRMOST01Table).PKEYColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, FRMOST01Table).PKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Feld: USERDATZUIDBER (Data-Master)
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property USERDATZUIDBER() As String
          Get
            Return [Get](DirectCast(_container, FRMOST01Table).USERDATZUIDBERColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, FRMOST01Table).USERDATZUIDBERColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Feld: USERDATAENIDBER (Data-Master)
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property USERDATAENIDBER() As String
          Get
            Return [Get](DirectCast(_container, FRMOST01Table).USERDATAENIDBERColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, FRMOST01Table).USERDATAENIDBERColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Feld: REFPKEY (Data-Master)
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property REFPKEY() As String
          Get
            Return [Get](DirectCast(_container, FRMOST01Table).REFPKEYColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, FRMOST01Table).REFPKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Feld: REFPKEYMAIN (Data-Master)
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property REFPKEYMAIN() As String
          Get
            Return [Get](DirectCast(_container, FRMOST01Table).REFPKEYMAINColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, FRMOST01Table).REFPKEYMAINColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Feld: IDX (Data-Master)
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property IDX() As Integer
          Get
            ' IDX is the only property typed Integer; it reads and writes through the integer
            ' column.
            Return [Get](DirectCast(_container, FRMOST01Table).IDXColumn)
          End Get
          Set(value As Integer)
            [Set](DirectCast(_container, FRMOST01Table).IDXColumn, value)
          End Set
        End Property
#End Region
      End Class
#End Region
    End Class
#End Region

#Region "Constructors"
    ''' <summary>
    ''' Konstruktor FRMOST01View für FRMOST01Table (root)
    ''' </summary>
    ''' <param name="mt"></param>
    Public Sub New(mt As FRMOST01Table)
      ' Root view: the table itself is the source, with no parent row and no relation.
      MyBase.New("FRMO_FRMOST01", mt)
    End Sub

    ''' <summary>
    ''' Konstruktor FRMOST01View für FRMOView.FRMORowView-Parent
    ''' </summary>
    ''' <param name="parentRow">Das Objekt FRMOView.FRMORowView</param>
    ''' <param name="relation">Die relation</param>
    Public Sub New(parentRow As FRMOView.FRMORowView, relation As ModelRelation)
      ' The parent-bound constructors differ only in the parent type; the row and relation go to
      ' the base unchanged.
      MyBase.New("FRMO_FRMOST01", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Konstruktor FRMOST01View für FRMOView.FRMOTable.FRMORow-Parent
    ''' </summary>
    ''' <param name="parentRow">Das Objekt FRMOView.FRMOTable.FRMORow</param>
    ''' <param name="relation">Die relation</param>
    Public Sub New(parentRow As FRMOView.FRMOTable.FRMORow, relation As ModelRelation)
      MyBase.New("FRMO_FRMOST01", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Konstruktor FRMOST01View für FRMOST01RowView-Parent
    ''' </summary>
    ''' <param name="parentRow">Das Objekt FRMOST01RowView</param>
    ''' <param name="relation">Die relation</param>
    Public Sub New(parentRow As FRMOST01RowView, relation As ModelRelation)
      MyBase.New("FRMO_FRMOST01", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Konstruktor FRMOST01View für FRMOST01Table.FRMOST01Row-Parent
    ''' </summary>
    ''' <param name="parentRow">Das Objekt FRMOST01Table.FRMOST01Row</param>
    ''' <param name="relation">Die relation</param>
    Public Sub New(parentRow As FRMOST01Table.FRMOST01Row, relation As ModelRelation)
      MyBase.New("FRMO_FRMOST01", parentRow, relation)
    End Sub
#End Region

#Region "Abstract and ViewProperties overrides"
    ''' <summary>
    ''' Left empty, so the view adds no columns of its own.
    ''' </summary>
    Protected Overrides Sub CreateColumns()

    End Sub

    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
      ' The cast requires each inner row to be an FRMOST01Row, which is the class the table's
      ' NewRow creates.
      Return New FRMOST01RowView(Me, DirectCast(innerRow, FRMOST01Table.FRMOST01Row))
    End Function

    Public Overrides ReadOnly Property RowType As System.Type
      Get
        ' Must match the type that NewRow(innerRow) returns.
        Return GetType(FRMOST01RowView)
      End Get
    End Property

#End Region

  End Class
End Namespace
