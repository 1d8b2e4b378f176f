' Defines a table whose rows carry a string primary key, two USERDAT strings, two string reference
' keys, an Integer IDX, a COREFUNC string and an Integer BARITEMPAINTSTYLE, plus a view that
' exposes only COREFUNC and BARITEMPAINTSTYLE. The table sits inside the view and holds the
' columns and rows. CreateView chooses the view constructor from the parent row's type: a QUVI row
' or row view, or a row or row view of this table. The view's CreateColumns then wraps the two
' exposed table columns. Rows read and write through their table's columns, and row views through
' the view's wrappers. A new row gets its primary key from its identifier in InitRow.
Imports System.ComponentModel
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic
Imports ObroFen.Data
Imports ObroFen.Collections
Imports ObroFen.Collections.Generic
Imports PatConstants
Namespace BaseTypes.PS.QUVI
Public Class QUVIST02View
    Inherits ObroFen.Data.Specialized.ModelView
    ''' <summary>
    ''' Only COREFUNC and BARITEMPAINTSTYLE get view columns; the other six table columns are
    ''' reachable only through a QUVIST02Row.
    ''' </summary>
    Protected _QUVIST02_COREFUNCColumn As ModelColumn(Of String, String)
    Protected _QUVIST02_BARITEMPAINTSTYLEColumn As ModelColumn(Of Integer, Integer)
    Public Sub New(ByVal mt As QUVIST02Table)
        ' The view name joins the parent QUVI and this table; the table-only constructor builds a
        ' view with no parent row.
        MyBase.New("QUVI_QUVIST02", mt)
    End Sub
    ''' <summary>
    ''' The parent constructors differ only in the static type they accept, matching the branches of
    ''' CreateView one for one.
    ''' </summary>
    Public Sub New(ByVal parentRow As QUVIView.QUVIRowView, ByVal relation As ModelRelation)
        MyBase.New("QUVI_QUVIST02", parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As QUVIView.QUVITable.QUVIRow, ByVal relation As ModelRelation)
        MyBase.New("QUVI_QUVIST02", parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As QUVIST02RowView, ByVal relation As ModelRelation)
        MyBase.New("QUVI_QUVIST02", parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As QUVIST02Table.QUVIST02Row, ByVal relation As ModelRelation)
        MyBase.New("QUVI_QUVIST02", parentRow, relation)
    End Sub
    Protected Overrides Sub CreateColumns()
        ' The key must match the name the table gives its base constructor, or the typed table is
        ' not found and the column reads below fail.
        Dim typedTable As QUVIST02Table = CType(Me._tables("QUVIST02"), QUVIST02Table)
        _QUVIST02_COREFUNCColumn = New ModelColumn(Of String, String)("QUVIST02_COREFUNC", typedTable.COREFUNCColumn)
        Me.Columns.Add(_QUVIST02_COREFUNCColumn)
        ' BARITEMPAINTSTYLE is an Integer column, so its wrapper uses Integer for both type
        ' arguments where COREFUNC uses String.
        _QUVIST02_BARITEMPAINTSTYLEColumn = New ModelColumn(Of Integer, Integer)("QUVIST02_BARITEMPAINTSTYLE", typedTable.BARITEMPAINTSTYLEColumn)
        Me.Columns.Add(_QUVIST02_BARITEMPAINTSTYLEColumn)
    End Sub
    Public ReadOnly Property QUVIST02_COREFUNCColumn() As ModelColumn(Of String, String)
        Get
            Return _QUVIST02_COREFUNCColumn
        End Get
    End Property
    Public ReadOnly Property QUVIST02_BARITEMPAINTSTYLEColumn() As ModelColumn(Of Integer, Integer)
        Get
            Return _QUVIST02_BARITEMPAINTSTYLEColumn
        End Get
    End Property
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        ' innerRow must be a QUVIST02Row, otherwise the CType throws InvalidCastException.
        Return New QUVIST02RowView(Me, CType(innerRow, QUVIST02Table.QUVIST02Row))
    End Function
    Public Overrides ReadOnly Property RowType() As Type
        Get
            Return GetType(QUVIST02RowView)
        End Get
    End Property
    Public Class QUVIST02Table
        Inherits ObroFen.Data.Specialized.ModelTable
        ''' <summary>
        ''' String columns default to Nothing, while IDX and BARITEMPAINTSTYLE default to 0; PKEY
        ''' alone is flagged IsPKey.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly USERDATZUIDBERColumn As New ModelColumn(Of String)("USERDATZUIDBER", Nothing)
        Public ReadOnly USERDATAENIDBERColumn As New ModelColumn(Of String)("USERDATAENIDBER", Nothing)
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
        Public ReadOnly REFPKEYMAINColumn As New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
        Public ReadOnly COREFUNCColumn As New ModelColumn(Of String)("COREFUNC", Nothing)
        Public ReadOnly BARITEMPAINTSTYLEColumn As New ModelColumn(Of Integer)("BARITEMPAINTSTYLE", 0)
        ''' <summary>
        ''' Parentless constructor, used by Clone.
        ''' </summary>
        Protected Sub New()
            MyBase.New("QUVIST02")
            ' Columns are registered before InitClass runs, the same order in both constructors.
            AddColumns()
            InitClass()
        End Sub
        Public Sub New(ByVal parentTable As PO7DataClassLibrary.BaseTypes.PS.QUVI.QUVIView.QUVITable)
            MyBase.New("QUVIST02", parentTable)
            AddColumns()
            InitClass()
        End Sub
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' Clone starts from a parentless instance of this type and lets InitClone fill it.
            Return Me.InitClone(New QUVIST02Table)
        End Function
        ''' <summary>
        ''' The add order fixes the column order in Columns: PKEY first, then the USERDAT pair, the
        ''' reference keys, IDX, COREFUNC and BARITEMPAINTSTYLE.
        ''' </summary>
        Protected Sub AddColumns()
            Me.Columns.Add(PKEYColumn)
            Me.Columns.Add(USERDATZUIDBERColumn)
            Me.Columns.Add(USERDATAENIDBERColumn)
            Me.Columns.Add(REFPKEYColumn)
            Me.Columns.Add(REFPKEYMAINColumn)
            Me.Columns.Add(IDXColumn)
            Me.Columns.Add(COREFUNCColumn)
            Me.Columns.Add(BARITEMPAINTSTYLEColumn)
        End Sub
        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            ' Nothing as parent gives a standalone view; otherwise the first matching type wins,
            ' row views before rows, and any other parent type goes to the base CreateView. A
            ' QUVIRow parent, for example, takes the second test and gets a view tied to it
            ' through parentRelation.
            If parentRow Is Nothing Then
                Return New QUVIST02View(Me)
            End If
            If TypeOf (parentRow) Is QUVIView.QUVIRowView Then
                Return New QUVIST02View(CType(parentRow, QUVIView.QUVIRowView), parentRelation)
            End If
            If TypeOf (parentRow) Is QUVIView.QUVITable.QUVIRow Then
                Return New QUVIST02View(CType(parentRow, QUVIView.QUVITable.QUVIRow), parentRelation)
            End If
            If TypeOf (parentRow) Is QUVIST02RowView Then
                Return New QUVIST02View(CType(parentRow, QUVIST02RowView), parentRelation)
            End If
            If TypeOf (parentRow) Is QUVIST02Table.QUVIST02Row Then
                Return New QUVIST02View(CType(parentRow, QUVIST02Table.QUVIST02Row), parentRelation)
            End If
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' The primary key is copied from RowIdentifier, so two rows with different identifiers
            ' never start out sharing a PKEY.
            result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            ' NewRow builds the row against this table, then runs InitRow on it before returning
            ' it.
            Return InitRow(New QUVIST02Row(Me))
        End Function
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(QUVIST02Row)
            End Get
        End Property
        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                Return enumTableKind.BaseTableKind
            End Get
        End Property
        Public Class QUVIST02Row
            Inherits ObroFen.Data.ModelRow
            Public Sub New(ByVal table As QUVIST02Table)
                MyBase.New(table)
            End Sub
            Public Property PKEY() As String
                Get
                    ' Accessors cast _container to QUVIST02Table on every call, so a row must
                    ' belong to that table type or DirectCast throws InvalidCastException.
                    Return Me.[Get](Of String)(DirectCast(_container, QUVIST02Table).PKEYColumn)
                End Get
                Set
                    Me.[Set](Of String)(DirectCast(_container, QUVIST02Table).PKEYColumn, Value)
                End Set
            End Property
            Public Property USERDATZUIDBER() As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, QUVIST02Table).USERDATZUIDBERColumn)
                End Get
                Set
                    Me.[Set](Of String)(DirectCast(_container, QUVIST02Table).USERDATZUIDBERColumn, Value)
                End Set
            End Property
            Public Property USERDATAENIDBER() As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, QUVIST02Table).USERDATAENIDBERColumn)
                End Get
                Set
                    Me.[Set](Of String)(DirectCast(_container, QUVIST02Table).USERDATAENIDBERColumn, Value)
                End Set
            End Property
            Public Property REFPKEY() As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, QUVIST02Table).REFPKEYColumn)
                End Get
                Set
                    Me.[Set](Of String)(DirectCast(_container, QUVIST02Table).REFPKEYColumn, Value)
                End Set
            End Property
            Public Property REFPKEYMAIN() As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, QUVIST02Table).REFPKEYMAINColumn)
                End Get
                Set
                    Me.[Set](Of String)(DirectCast(_container, QUVIST02Table).REFPKEYMAINColumn, Value)
                End Set
            End Property
            Public Property IDX() As Integer
                Get
                    Return Me.[Get](Of Integer)(DirectCast(_container, QUVIST02Table).IDXColumn)
                End Get
                Set
                    Me.[Set](Of Integer)(DirectCast(_container, QUVIST02Table).IDXColumn, Value)
                End Set
            End Property
            Public Property COREFUNC() As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, QUVIST02Table).COREFUNCColumn)
                End Get
                Set
                    Me.[Set](Of String)(DirectCast(_container, QUVIST02Table).COREFUNCColumn, Value)
                End Set
            End Property
            Public Property BARITEMPAINTSTYLE() As Integer
                Get
                    ' Integer columns read through Get(Of Integer); a fresh row returns the column
                    ' default of 0 here.
                    Return Me.[Get](Of Integer)(DirectCast(_container, QUVIST02Table).BARITEMPAINTSTYLEColumn)
                End Get
                Set
                    Me.[Set](Of Integer)(DirectCast(_container, QUVIST02Table).BARITEMPAINTSTYLEColumn, Value)
                End Set
            End Property
        End Class
    End Class
    Partial Public Class QUVIST02RowView
        Inherits ModelRowView
        ''' <summary>
        ''' DisplayName drops the QUVIST02_ prefix for UI that reads component-model metadata.
        ''' </summary>
        <System.ComponentModel.DisplayName("COREFUNC")> _
        Public Property QUVIST02_COREFUNC() As String
            Get
                Return Me.[Get](Of String)(DirectCast(_container, QUVIST02View).QUVIST02_COREFUNCColumn)
            End Get
            Set(ByVal value As String)
                Me.[Set](Of String)(DirectCast(_container, QUVIST02View).QUVIST02_COREFUNCColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("BARITEMPAINTSTYLE")> _
        Public Property QUVIST02_BARITEMPAINTSTYLE() As Integer
            Get
                ' Row-view accessors need _container to be a QUVIST02View, since they read the
                ' view's wrapper column rather than the table's.
                Return Me.[Get](Of Integer)(DirectCast(_container, QUVIST02View).QUVIST02_BARITEMPAINTSTYLEColumn)
            End Get
            Set(ByVal value As Integer)
                Me.[Set](Of Integer)(DirectCast(_container, QUVIST02View).QUVIST02_BARITEMPAINTSTYLEColumn, value)
            End Set
        End Property
    End Class
End Class
End Namespace
