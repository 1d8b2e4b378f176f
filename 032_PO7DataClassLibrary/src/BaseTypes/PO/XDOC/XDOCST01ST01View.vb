' Defines a view that exposes the PROPID and PROPVALUE columns of an eight-column sub-table of
' string property entries, each row also carrying keys, an index and two user fields.
' XDOCST01ST01Table declares the columns and creates typed rows, and the view maps two of those
' columns to prefixed view columns and wraps each inner row in an XDOCST01ST01RowView. A view is
' built either from the table alone or from a parent row plus a relation. CreateView picks the
' matching constructor from the parent row's runtime type. Every row made through the table's
' NewRow gets its primary key filled from its row identifier.
Imports ObroFen.Data
Imports PatConstants
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports PO7DataClassLibrary.BaseTypes.PO.XDOC
Imports ObroFen.Extensions
Imports PO7DataClassLibrary.BaseTypes
Imports ObroFen.Extensions.Linq
Imports ObroFen.Interfaces
Imports System.ComponentModel

Namespace BaseTypes.PO.XDOC

  Partial Public Class XDOCST01ST01View
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' Builds a view over the table alone, with no parent row or relation; every constructor passes
    ''' the same view name to the base.
    ''' </summary>
    Sub New(ByVal mt As XDOCST01ST01Table)
      MyBase.New("XDOCST01_XDOCST01ST01", mt)
    End Sub


    ''' <summary>
    ''' This and the next three constructors differ only in the parent row type they accept; the
    ''' last two take a row of this same sub-table type, so a view can also hang under one of its
    ''' own rows.
    ''' </summary>
    Sub New(
   ByVal parentRow As XDOCST01View.XDOCST01RowView,
   ByVal relation As ModelRelation
   )
      MyBase.New("XDOCST01_XDOCST01ST01", parentRow, relation)
    End Sub


   Sub New(
   ByVal parentRow As XDOCST01View.XDOCST01Table.XDOCST01Row,
         ByVal relation As ModelRelation
         )
      MyBase.New("XDOCST01_XDOCST01ST01", parentRow, relation)
   End Sub

    Sub New(
   ByVal parentRow As XDOCST01ST01RowView,
   ByVal relation As ModelRelation
   )
      MyBase.New("XDOCST01_XDOCST01ST01", parentRow, relation)
    End Sub


    Sub New(
    ByVal parentRow As XDOCST01ST01Table.XDOCST01ST01Row,
          ByVal relation As ModelRelation
          )
      MyBase.New("XDOCST01_XDOCST01ST01", parentRow, relation)
    End Sub


    ''' <summary>
    ''' Looks up the underlying table under the key "XDOCST01ST01"; the DirectCast throws if that
    ''' entry is not an XDOCST01ST01Table. Only PROPID and PROPVALUE are mapped, so the keys, IDX
    ''' and user fields are not reachable through the view.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      Dim thisTable As XDOCST01ST01Table = DirectCast(_tables.Value("XDOCST01ST01"), XDOCST01ST01Table)

      Me._XDOCST01ST01_PROPIDColumn = New ModelColumn(Of String, String)("XDOCST01ST01_PROPID", thisTable.PROPIDColumn)
      Me.Columns.Add(_XDOCST01ST01_PROPIDColumn)
      Me._XDOCST01ST01_PROPVALUEColumn = New ModelColumn(Of String, String)("XDOCST01ST01_PROPVALUE", thisTable.PROPVALUEColumn)
      Me.Columns.Add(_XDOCST01ST01_PROPVALUEColumn)
    End Sub

    ''' <summary>
    ''' Assigned only in CreateColumns, so the property below returns Nothing until that has run.
    ''' </summary>
    Protected _XDOCST01ST01_PROPIDColumn As ModelColumn(Of String, String)
    Public ReadOnly Property XDOCST01ST01_PROPIDColumn As ModelColumn(Of String, String)
      Get
        Return Me._XDOCST01ST01_PROPIDColumn
      End Get
    End Property

    Protected _XDOCST01ST01_PROPVALUEColumn As ModelColumn(Of String, String)
    Public ReadOnly Property XDOCST01ST01_PROPVALUEColumn As ModelColumn(Of String, String)
      Get
        Return Me._XDOCST01ST01_PROPVALUEColumn
      End Get
    End Property

    ''' <summary>
    ''' Wraps the inner row in the view's row type; the cast throws if the inner row is not an
    ''' XDOCST01ST01Row.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      Return New XDOCST01ST01RowView(Me, DirectCast(innerRow, XDOCST01ST01Table.XDOCST01ST01Row))
    End Function

    ''' <summary>
    ''' Must stay in step with the type that NewRow creates.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As System.Type
      Get
        Return GetType(XDOCST01ST01RowView)
      End Get
    End Property

    Public Class XDOCST01ST01Table
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' Each column is created in both constructors, and the order of AddColumns fixes its index,
      ''' for example PKEY at 0 and PROPVALUE at 7.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly USERDATZUIDBERColumn As ModelColumn(Of String)
      Public ReadOnly USERDATAENIDBERColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String)
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)
      Public ReadOnly PROPIDColumn As ModelColumn(Of String)
      Public ReadOnly PROPVALUEColumn As ModelColumn(Of String)

      ''' <summary>
      ''' Parameterless form with no parent table, used by Clone.
      ''' </summary>
      Protected Sub New()

        MyBase.New("XDOCST01ST01")

        Me.PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        Me.USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER")
        Me.USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER")
        Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        Me.REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN")
        Me.IDXColumn = New ModelColumn(Of Integer)("IDX")
        Me.PROPIDColumn = New ModelColumn(Of String)("PROPID")
        Me.PROPVALUEColumn = New ModelColumn(Of String)("PROPVALUE")

        ' AddColumns runs before InitClass, so the column collection is already filled when
        ' InitClass runs.
        Me.AddColumns()
        Me.InitClass()
      End Sub

      ''' <summary>
      ''' Same column set as the protected constructor, but the table is attached to the given
      ''' parent table.
      ''' </summary>
      Public Sub New(ByVal parentTable As XDOCST01View.XDOCST01Table)
        MyBase.New("XDOCST01ST01", parentTable)

        Me.PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        Me.USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER")
        Me.USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER")
        Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        Me.REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN")
        Me.IDXColumn = New ModelColumn(Of Integer)("IDX")
        Me.PROPIDColumn = New ModelColumn(Of String)("PROPID")
        Me.PROPVALUEColumn = New ModelColumn(Of String)("PROPVALUE")

        Me.AddColumns()
        Me.InitClass()
      End Sub

      ''' <summary>
      ''' Gives InitClone a new table with no parent; whatever InitClone copies lands on that empty
      ''' instance.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return Me.InitClone(New XDOCST01ST01Table)
      End Function

      Protected Sub AddColumns()

        Me.Columns.Add(Me.PKEYColumn)
        Me.Columns.Add(Me.USERDATZUIDBERColumn)
        Me.Columns.Add(Me.USERDATAENIDBERColumn)
        Me.Columns.Add(Me.REFPKEYColumn)
        Me.Columns.Add(Me.REFPKEYMAINColumn)
        Me.Columns.Add(Me.IDXColumn)
        Me.Columns.Add(Me.PROPIDColumn)
        Me.Columns.Add(Me.PROPVALUEColumn)

      End Sub

      ''' <summary>
      ''' A missing parent row yields a standalone view and ignores parentRelation. Otherwise the
      ''' first TypeOf match decides which constructor runs. Any other row type falls through to the
      ''' base implementation.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
        If parentRow Is Nothing Then
          Return New XDOCST01ST01View(Me)
        ElseIf TypeOf parentRow Is XDOCST01View.XDOCST01RowView Then
          Return New XDOCST01ST01View(DirectCast(parentRow, XDOCST01View.XDOCST01RowView), parentRelation)
        ElseIf TypeOf parentRow Is XDOCST01View.XDOCST01Table.XDOCST01Row Then
          Return New XDOCST01ST01View(DirectCast(parentRow, XDOCST01View.XDOCST01Table.XDOCST01Row), parentRelation)
        ElseIf TypeOf parentRow Is XDOCST01ST01RowView Then
          Return New XDOCST01ST01View(DirectCast(parentRow, XDOCST01ST01RowView), parentRelation)
        ElseIf TypeOf parentRow Is XDOCST01ST01Table.XDOCST01ST01Row Then
          Return New XDOCST01ST01View(DirectCast(parentRow, XDOCST01ST01Table.XDOCST01ST01Row), parentRelation)
        Else
          Return MyBase.CreateView(parentRelation, parentRow)
        End If

      End Function

      ''' <summary>
      ''' After the base initialisation, writes the row's RowIdentifier into the primary key cell,
      ''' found by position. If PrimaryKeyColumn resolves to PKEY, the one column flagged IsPKey,
      ''' that position is 0 from the AddColumns order.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        MyBase.InitRow(result)
        Dim pkIndex As Integer = Me.Columns.IndexOf(Me.PrimaryKeyColumn)
        result(pkIndex) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Creating the row and then passing it through InitRow is what gives each new row its key
      ''' value.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Dim result As New XDOCST01ST01Row(Me)
        Return Me.InitRow(result)
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(XDOCST01ST01Row)
        End Get
      End Property

      ''' <summary>
      ''' Reports this table as a sub-table rather than a main table.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.SubTable
        End Get
      End Property

      ''' <summary>
      ''' Each property casts _container to XDOCST01ST01Table to find its column. A row used with
      ''' any other container type throws on first access.
      ''' </summary>
      Public Class XDOCST01ST01Row
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As XDOCST01ST01Table)
          MyBase.New(table)
        End Sub

        Public Property PKEY As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, XDOCST01ST01Table).PKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, XDOCST01ST01Table).PKEYColumn, value)
          End Set
        End Property

        Public Property USERDATZUIDBER As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, XDOCST01ST01Table).USERDATZUIDBERColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, XDOCST01ST01Table).USERDATZUIDBERColumn, value)
          End Set
        End Property

        Public Property USERDATAENIDBER As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, XDOCST01ST01Table).USERDATAENIDBERColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, XDOCST01ST01Table).USERDATAENIDBERColumn, value)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, XDOCST01ST01Table).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, XDOCST01ST01Table).REFPKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEYMAIN As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, XDOCST01ST01Table).REFPKEYMAINColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, XDOCST01ST01Table).REFPKEYMAINColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' The only non-string column; it reads and writes through Get/Set of Integer.
        ''' </summary>
        Public Property IDX As Integer
          Get
            Return Me.Get(Of Integer)(DirectCast(_container, XDOCST01ST01Table).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(Of Integer)(DirectCast(_container, XDOCST01ST01Table).IDXColumn, value)
          End Set
        End Property

        Public Property PROPID As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, XDOCST01ST01Table).PROPIDColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, XDOCST01ST01Table).PROPIDColumn, value)
          End Set
        End Property

        Public Property PROPVALUE As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, XDOCST01ST01Table).PROPVALUEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, XDOCST01ST01Table).PROPVALUEColumn, value)
          End Set
        End Property

      End Class

    End Class

    Partial Public Class XDOCST01ST01RowView
      Inherits ModelRowView

      ''' <summary>
      ''' Reads through the view's prefixed column and not the table column directly. DisplayName
      ''' gives UI binding the short name PROPID instead of the prefixed property name.
      ''' </summary>
      <DisplayName("PROPID")> _
      Public Property XDOCST01ST01_PROPID As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, XDOCST01ST01View).XDOCST01ST01_PROPIDColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, XDOCST01ST01View).XDOCST01ST01_PROPIDColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Same pattern as XDOCST01ST01_PROPID, going through the view's PROPVALUE column.
      ''' </summary>
      <DisplayName("PROPVALUE")> _
      Public Property XDOCST01ST01_PROPVALUE As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, XDOCST01ST01View).XDOCST01ST01_PROPVALUEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, XDOCST01ST01View).XDOCST01ST01_PROPVALUEColumn, value)
        End Set
      End Property

    End Class

  End Class

End Namespace
