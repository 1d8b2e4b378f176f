' Defines a typed view and a typed table for the S021ST04 sub-table, which holds URL, TITLE and
' KOMMENTAR entries next to key, reference, user and index columns. The nested S021ST04Table
' declares nine storage columns and creates S021ST04Row objects whose primary key is seeded from
' the row identifier. It also builds an S021ST04View, choosing the constructor by the kind of
' parent row it is given. The view exposes only the three text columns, each mapped onto the
' matching table column in CreateColumns. It wraps each inner table row in an S021ST04RowView,
' whose properties read and write through those view columns.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Collections.Generic
Imports ObroFen.Collections.Specialized
Imports ObroFen.Interfaces
Imports PatConstants

Imports System.ComponentModel

Namespace BaseTypes.PO.S021
  
  ''' <summary>
  ''' Every constructor passes the same view name S021_S021ST04 to the base, either with a table
  ''' alone or with a parent row and the relation that links it.
  ''' </summary>
  Public Class S021ST04View
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' These fields are assigned only in CreateColumns, so until it has run the public column
    ''' properties return Nothing and the row view accessors have no column to use.
    ''' </summary>
    Protected _S021ST04_URLColumn As ModelColumn(Of String, String)
    Protected _S021ST04_TITLEColumn As ModelColumn(Of String, String)
    Protected _S021ST04_KOMMENTARColumn As ModelColumn(Of String, String)

    ''' <summary>
    ''' Unfiltered view over a whole table; CreateView uses it when no parent row is given.
    ''' </summary>
    Public Sub New(ByVal mt As S021ST04Table)
      MyBase.New("S021_S021ST04", mt)
    End Sub

    ''' <summary>
    ''' The four parent-row overloads differ only in the static type of the parent; CreateView picks
    ''' one by the runtime type of the row it receives.
    ''' </summary>
    Public Sub New(ByVal parentRow As S021View.S021RowView, ByVal relation As ModelRelation)
      MyBase.New("S021_S021ST04", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As S021View.S021Table.S021Row, ByVal relation As ModelRelation)
      MyBase.New("S021_S021ST04", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As S021ST04RowView, ByVal relation As ModelRelation)
      MyBase.New("S021_S021ST04", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As S021ST04Table.S021ST04Row, ByVal relation As ModelRelation)
      MyBase.New("S021_S021ST04", parentRow, relation)
    End Sub

    Protected Overrides Sub CreateColumns()
      ' Reads the table stored under the key S021ST04 in _tables; DirectCast throws if that entry
      ' is of another type.
      Dim S021ST04Def As S021ST04Table = DirectCast(_tables("S021ST04"), S021ST04Table)

      ' Each view column pairs a prefixed name with the table column it reads, e.g. S021ST04_URL
      ' maps to URLColumn; only these three of the table's nine columns are visible through the
      ' view, added in URL, TITLE, KOMMENTAR order.
      _S021ST04_URLColumn = New ModelColumn(Of String, String)("S021ST04_URL", S021ST04Def.URLColumn)
      Columns.Add(_S021ST04_URLColumn)
      _S021ST04_TITLEColumn = New ModelColumn(Of String, String)("S021ST04_TITLE", S021ST04Def.TITLEColumn)
      Columns.Add(_S021ST04_TITLEColumn)
      _S021ST04_KOMMENTARColumn = New ModelColumn(Of String, String)("S021ST04_KOMMENTAR", S021ST04Def.KOMMENTARColumn)
      Columns.Add(_S021ST04_KOMMENTARColumn)
    End Sub

    ''' <summary>
    ''' Read by S021ST04RowView.S021ST04_URL; the TITLE and KOMMENTAR properties below follow the
    ''' same pattern for their row view properties.
    ''' </summary>
    Public ReadOnly Property S021ST04_URLColumn() As ModelColumn(Of String, String)
      Get
        Return Me._S021ST04_URLColumn
      End Get
    End Property

    Public ReadOnly Property S021ST04_TITLEColumn() As ModelColumn(Of String, String)
      Get
        Return Me._S021ST04_TITLEColumn
      End Get
    End Property

    Public ReadOnly Property S021ST04_KOMMENTARColumn() As ModelColumn(Of String, String)
      Get
        Return Me._S021ST04_KOMMENTARColumn
      End Get
    End Property

    ''' <summary>
    ''' DirectCast throws unless the inner row is an S021ST04Row, so this view only works over rows
    ''' of S021ST04Table.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      Return New S021ST04RowView(Me, DirectCast(innerRow, S021ST04Table.S021ST04Row))
    End Function

    ''' <summary>
    ''' Reports the type NewRow produces, so the two have to be changed together.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(S021ST04RowView)
      End Get
    End Property

    '******************************************
    ' >> S021ST04View
    '******************************************
    Public Class S021ST04Table
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' PKEY is the only column flagged as primary key; IDX defaults to 0 and every other column
      ''' defaults to Nothing.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly USERDATZUIDBERColumn As ModelColumn(Of String)
      Public ReadOnly USERDATAENIDBERColumn As ModelColumn(Of String)

      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String)

      Public ReadOnly IDXColumn As ModelColumn(Of Integer)

      Public ReadOnly URLColumn As ModelColumn(Of String)
      Public ReadOnly TITLEColumn As ModelColumn(Of String)
      Public ReadOnly KOMMENTARColumn As ModelColumn(Of String)

      ''' <summary>
      ''' Used by Clone; it builds the same nine columns as the public constructor but without a
      ''' parent table, so a column change must be made in both constructors.
      ''' </summary>
      Protected Sub New()
        MyBase.New("S021ST04")
        Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Me.USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER", Nothing)
        Me.USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER", Nothing)
        Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        Me.REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
        Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        Me.URLColumn = New ModelColumn(Of String)("URL", Nothing)
        Me.TITLEColumn = New ModelColumn(Of String)("TITLE", Nothing)
        Me.KOMMENTARColumn = New ModelColumn(Of String)("KOMMENTAR", Nothing)
        ' AddColumns reads the column fields, so it has to follow their assignment; InitClass then
        ' runs with the column set complete.
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Constructor for a table placed under a parent S021Table, which is handed to the base
      ''' table.
      ''' </summary>
      Public Sub New(ByVal parentTable As S021View.S021Table)
        MyBase.New("S021ST04", parentTable)
        Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Me.USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER", Nothing)
        Me.USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER", Nothing)
        Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        Me.REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
        Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        Me.URLColumn = New ModelColumn(Of String)("URL", Nothing)
        Me.TITLEColumn = New ModelColumn(Of String)("TITLE", Nothing)
        Me.KOMMENTARColumn = New ModelColumn(Of String)("KOMMENTAR", Nothing)
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Builds an empty table through the protected constructor and returns whatever InitClone
      ''' makes of it.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New S021ST04Table())
      End Function

      ''' <summary>
      ''' The order here is the order of Columns: PKEY first, IDX sixth, then URL, TITLE and
      ''' KOMMENTAR last.
      ''' </summary>
      Protected Sub AddColumns()
        Columns.Add(PKEYColumn)
        Columns.Add(USERDATZUIDBERColumn)
        Columns.Add(USERDATAENIDBERColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(REFPKEYMAINColumn)
        Columns.Add(IDXColumn)
        Columns.Add(URLColumn)
        Columns.Add(TITLEColumn)
        Columns.Add(KOMMENTARColumn)
      End Sub

      ''' <summary>
      ''' The type checks run top to bottom and the first match wins. A null parent gives an
      ''' unfiltered view, e.g. CreateView(rel, Nothing) returns New S021ST04View(Me) and ignores
      ''' rel. A row of any other type is passed to the base implementation.
      ''' </summary>
      Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
        If parentRow Is Nothing Then
          Return New S021ST04View(Me)
        ElseIf TypeOf parentRow Is S021View.S021RowView Then
          Return New S021ST04View(DirectCast(parentRow, S021View.S021RowView), parentRelation)
        ElseIf TypeOf parentRow Is S021View.S021Table.S021Row Then
          Return New S021ST04View(DirectCast(parentRow, S021View.S021Table.S021Row), parentRelation)
        ElseIf TypeOf parentRow Is S021ST04RowView Then
          Return New S021ST04View(DirectCast(parentRow, S021ST04RowView), parentRelation)
        ElseIf TypeOf parentRow Is S021ST04Row Then
          Return New S021ST04View(DirectCast(parentRow, S021ST04Row), parentRelation)
        Else
          Return MyBase.CreateView(parentRelation, parentRow)
        End If
      End Function

      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' Seeds the primary key with the row's RowIdentifier, so a new row has a PKEY value before
        ' any caller sets one.
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Every row made here passes through InitRow and so gets its key before it is returned.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New S021ST04Row(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(S021ST04Row)
        End Get
      End Property

      ''' <summary>
      ''' Classifies this table as enumTableKind.SubTable.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind() As enumTableKind
        Get
          Return enumTableKind.SubTable
        End Get
      End Property

      ''' <summary>
      ''' Each property casts _container to S021ST04Table and reads or writes the matching column
      ''' field, so a row whose container is another table type makes every accessor throw.
      ''' </summary>
      Public Class S021ST04Row
        Inherits ObroFen.Data.ModelRow
        Public Sub New(ByVal table As S021ST04Table)
          MyBase.New(table)
        End Sub

        Public Property PKEY() As String
          Get
            Return Me.Get(CType(_container, S021ST04Table).PKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, S021ST04Table).PKEYColumn, value)
          End Set
        End Property

        Public Property USERDATZUIDBER() As String
          Get
            Return Me.Get(CType(_container, S021ST04Table).USERDATZUIDBERColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, S021ST04Table).USERDATZUIDBERColumn, value)
          End Set
        End Property

        Public Property USERDATAENIDBER() As String
          Get
            Return Me.Get(CType(_container, S021ST04Table).USERDATAENIDBERColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, S021ST04Table).USERDATAENIDBERColumn, value)
          End Set
        End Property

        Public Property REFPKEY() As String
          Get
            Return Me.Get(CType(_container, S021ST04Table).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, S021ST04Table).REFPKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEYMAIN() As String
          Get
            Return Me.Get(CType(_container, S021ST04Table).REFPKEYMAINColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, S021ST04Table).REFPKEYMAINColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' IDX is the only integer column; a row that never sets it reads the column default of 0.
        ''' </summary>
        Public Property IDX() As Integer
          Get
            Return Me.Get(CType(_container, S021ST04Table).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(CType(_container, S021ST04Table).IDXColumn, value)
          End Set
        End Property

        Public Property URL() As String
          Get
            Return Me.Get(CType(_container, S021ST04Table).URLColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, S021ST04Table).URLColumn, value)
          End Set
        End Property

        Public Property TITLE() As String
          Get
            Return Me.Get(CType(_container, S021ST04Table).TITLEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, S021ST04Table).TITLEColumn, value)
          End Set
        End Property

        Public Property KOMMENTAR() As String
          Get
            Return Me.Get(CType(_container, S021ST04Table).KOMMENTARColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, S021ST04Table).KOMMENTARColumn, value)
          End Set
        End Property

      End Class
    End Class

    Partial Public Class S021ST04RowView
      Inherits ModelRowView

      ''' <summary>
      ''' Row view properties go through the view's columns, not the table's: _container is cast to
      ''' S021ST04View and the view column to ModelColumn(Of String) for Get and Set. DisplayName
      ''' gives the label that System.ComponentModel consumers show.
      ''' </summary>
      <DisplayName("URL")>
      Public Property S021ST04_URL() As String
        Get
          Return Me.Get(CType(CType(_container, S021ST04View).S021ST04_URLColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(CType(CType(_container, S021ST04View).S021ST04_URLColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      ''' <summary>
      ''' Same pattern as S021ST04_URL, using the TITLE view column.
      ''' </summary>
      <DisplayName("TITLE")>
      Public Property S021ST04_TITLE() As String
        Get
          Return Me.Get(CType(CType(_container, S021ST04View).S021ST04_TITLEColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(CType(CType(_container, S021ST04View).S021ST04_TITLEColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      ''' <summary>
      ''' Same pattern again for KOMMENTAR; if CreateColumns has not run, the column passed to Get
      ''' and Set is Nothing.
      ''' </summary>
      <DisplayName("KOMMENTAR")>
      Public Property S021ST04_KOMMENTAR() As String
        Get
          Return Me.Get(CType(CType(_container, S021ST04View).S021ST04_KOMMENTARColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(CType(CType(_container, S021ST04View).S021ST04_KOMMENTARColumn, ModelColumn(Of String)), value)
        End Set
      End Property

    End Class
  End Class

End Namespace
