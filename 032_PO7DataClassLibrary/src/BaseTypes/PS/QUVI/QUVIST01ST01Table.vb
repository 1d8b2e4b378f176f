' Defines a table whose rows hold a string primary key, two string reference keys, an Integer IDX
' and a TEXT string, plus a view that shows four of those columns under prefixed names. The table
' is nested in the view and owns the columns and rows. CreateView picks a view constructor from
' the type of the parent row, and the view's CreateColumns then wraps each table column it exposes
' in a view column. Row and row-view properties both read and write through the column objects of
' their container. NewRow fills the primary key from the row identifier before it hands the row
' back.
Imports System.ComponentModel
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic
Imports ObroFen.Data
Imports ObroFen.Collections
Imports ObroFen.Collections.Generic
Imports PatConstants
Namespace BaseTypes.PS.QUVI
Public Class QUVIST01ST01View
    Inherits ObroFen.Data.Specialized.ModelView
    ''' <summary>
    ''' View-side wrappers of the table columns, named with the table prefix; they are assigned only
    ''' in CreateColumns.
    ''' </summary>
    Protected _QUVIST01ST01_PKEYColumn As ModelColumn(Of String, String)
    Protected _QUVIST01ST01_REFPKEYColumn As ModelColumn(Of String, String)
    Protected _QUVIST01ST01_REFPKEYMAINColumn As ModelColumn(Of String, String)
    Protected _QUVIST01ST01_TEXTColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' Builds a view over the table itself with no parent row; CreateView uses this when it gets no
    ''' parent.
    ''' </summary>
    Public Sub New(ByVal mt As QUVIST01ST01Table)
        MyBase.New("QUVIST01_QUVIST01ST01", mt)
    End Sub
    ''' <summary>
    ''' The four parent constructors differ only in the static type they accept, so CreateView can
    ''' pass a QUVIST01 row or row view, or a row or row view of this table type, along with the
    ''' relation that links them.
    ''' </summary>
    Public Sub New(ByVal parentRow As QUVIST01View.QUVIST01RowView, ByVal relation As ModelRelation)
        MyBase.New("QUVIST01_QUVIST01ST01", parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As QUVIST01View.QUVIST01Table.QUVIST01Row, ByVal relation As ModelRelation)
        MyBase.New("QUVIST01_QUVIST01ST01", parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As QUVIST01ST01RowView, ByVal relation As ModelRelation)
        MyBase.New("QUVIST01_QUVIST01ST01", parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As QUVIST01ST01Table.QUVIST01ST01Row, ByVal relation As ModelRelation)
        MyBase.New("QUVIST01_QUVIST01ST01", parentRow, relation)
    End Sub
    Protected Overrides Sub CreateColumns()
        ' The lookup key is the same string the table gives its base constructor; keep the two
        ' identical or this cast and the column reads below stop finding the typed table.
        Dim typedTable As QUVIST01ST01Table = CType(Me._tables("QUVIST01ST01"), QUVIST01ST01Table)
        ' Columns go in as PKEY, REFPKEY, REFPKEYMAIN, TEXT; IDX gets no view column, so a row
        ' view cannot read or set it.
        _QUVIST01ST01_PKEYColumn = New ModelColumn(Of String, String)("QUVIST01ST01_PKEY", typedTable.PKEYColumn)
        Me.Columns.Add(_QUVIST01ST01_PKEYColumn)
        _QUVIST01ST01_REFPKEYColumn = New ModelColumn(Of String, String)("QUVIST01ST01_REFPKEY", typedTable.REFPKEYColumn)
        Me.Columns.Add(_QUVIST01ST01_REFPKEYColumn)
        _QUVIST01ST01_REFPKEYMAINColumn = New ModelColumn(Of String, String)("QUVIST01ST01_REFPKEYMAIN", typedTable.REFPKEYMAINColumn)
        Me.Columns.Add(_QUVIST01ST01_REFPKEYMAINColumn)
        _QUVIST01ST01_TEXTColumn = New ModelColumn(Of String, String)("QUVIST01ST01_TEXT", typedTable.TEXTColumn)
        Me.Columns.Add(_QUVIST01ST01_TEXTColumn)
    End Sub
    Public ReadOnly Property QUVIST01ST01_PKEYColumn() As ModelColumn(Of String, String)
        Get
            Return _QUVIST01ST01_PKEYColumn
        End Get
    End Property
    Public ReadOnly Property QUVIST01ST01_REFPKEYColumn() As ModelColumn(Of String, String)
        Get
            Return _QUVIST01ST01_REFPKEYColumn
        End Get
    End Property
    Public ReadOnly Property QUVIST01ST01_REFPKEYMAINColumn() As ModelColumn(Of String, String)
        Get
            Return _QUVIST01ST01_REFPKEYMAINColumn
        End Get
    End Property
    Public ReadOnly Property QUVIST01ST01_TEXTColumn() As ModelColumn(Of String, String)
        Get
            Return _QUVIST01ST01_TEXTColumn
        End Get
    End Property
    ''' <summary>
    ''' Wraps a table row in a row view; innerRow must be a QUVIST01ST01Row or the CType throws
    ''' InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New QUVIST01ST01RowView(Me, CType(innerRow, QUVIST01ST01Table.QUVIST01ST01Row))
    End Function
    Public Overrides ReadOnly Property RowType() As Type
        Get
            Return GetType(QUVIST01ST01RowView)
        End Get
    End Property
    Public Class QUVIST01ST01Table
        Inherits ObroFen.Data.Specialized.ModelTable
        ''' <summary>
        ''' The three key columns and TEXT default to Nothing and IDX to 0; PKEY is the only column
        ''' flagged IsPKey.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
        Public ReadOnly REFPKEYMAINColumn As New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
        Public ReadOnly TEXTColumn As New ModelColumn(Of String)("TEXT", Nothing)
        ''' <summary>
        ''' Parentless constructor, reached from Clone.
        ''' </summary>
        Protected Sub New()
            MyBase.New("QUVIST01ST01")
            ' AddColumns runs before InitClass, so all five columns are already in Columns when
            ' InitClass runs.
            AddColumns()
            InitClass()
        End Sub
        Public Sub New(ByVal parentTable As PO7DataClassLibrary.BaseTypes.PS.QUVI.QUVIST01View.QUVIST01Table)
            MyBase.New("QUVIST01ST01", parentTable)
            AddColumns()
            InitClass()
        End Sub
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' Hands a fresh, parentless instance of this same type to InitClone, so the copy keeps
            ' the typed columns and row type.
            Return Me.InitClone(New QUVIST01ST01Table)
        End Function
        Protected Sub AddColumns()
            Me.Columns.Add(PKEYColumn)
            Me.Columns.Add(REFPKEYColumn)
            Me.Columns.Add(REFPKEYMAINColumn)
            Me.Columns.Add(IDXColumn)
            Me.Columns.Add(TEXTColumn)
        End Sub
        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            ' With no parent row the result is a standalone view over this table.
            If parentRow Is Nothing Then
                Return New QUVIST01ST01View(Me)
            End If
            ' Row views are tested before rows and each parent type goes to its own constructor;
            ' for example a QUVIST01RowView parent takes this branch and yields a view bound to
            ' that row through parentRelation, while any type not listed falls through to the base
            ' CreateView.
            If TypeOf (parentRow) Is QUVIST01View.QUVIST01RowView Then
                Return New QUVIST01ST01View(CType(parentRow, QUVIST01View.QUVIST01RowView), parentRelation)
            End If
            If TypeOf (parentRow) Is QUVIST01View.QUVIST01Table.QUVIST01Row Then
                Return New QUVIST01ST01View(CType(parentRow, QUVIST01View.QUVIST01Table.QUVIST01Row), parentRelation)
            End If
            If TypeOf (parentRow) Is QUVIST01ST01RowView Then
                Return New QUVIST01ST01View(CType(parentRow, QUVIST01ST01RowView), parentRelation)
            End If
            If TypeOf (parentRow) Is QUVIST01ST01Table.QUVIST01ST01Row Then
                Return New QUVIST01ST01View(CType(parentRow, QUVIST01ST01Table.QUVIST01ST01Row), parentRelation)
            End If
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' Seeds the primary key from the row's own identifier, so a row whose RowIdentifier is
            ' "R1" comes out of NewRow with PKEY "R1" before the caller sets anything else.
            result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            ' The row is built against this table and then keyed by InitRow, in that order.
            Return InitRow(New QUVIST01ST01Row(Me))
        End Function
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(QUVIST01ST01Row)
            End Get
        End Property
        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                Return enumTableKind.BaseTableKind
            End Get
        End Property
        Public Class QUVIST01ST01Row
            Inherits ObroFen.Data.ModelRow
            Public Sub New(ByVal table As QUVIST01ST01Table)
                MyBase.New(table)
            End Sub
            Public Property PKEY() As String
                Get
                    ' Every accessor casts _container to QUVIST01ST01Table and goes through the
                    ' matching column object, so a row must belong to a table of this type or the
                    ' DirectCast throws InvalidCastException.
                    Return Me.[Get](Of String)(DirectCast(_container, QUVIST01ST01Table).PKEYColumn)
                End Get
                Set
                    Me.[Set](Of String)(DirectCast(_container, QUVIST01ST01Table).PKEYColumn, Value)
                End Set
            End Property
            Public Property REFPKEY() As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, QUVIST01ST01Table).REFPKEYColumn)
                End Get
                Set
                    Me.[Set](Of String)(DirectCast(_container, QUVIST01ST01Table).REFPKEYColumn, Value)
                End Set
            End Property
            Public Property REFPKEYMAIN() As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, QUVIST01ST01Table).REFPKEYMAINColumn)
                End Get
                Set
                    Me.[Set](Of String)(DirectCast(_container, QUVIST01ST01Table).REFPKEYMAINColumn, Value)
                End Set
            End Property
            Public Property IDX() As Integer
                Get
                    Return Me.[Get](Of Integer)(DirectCast(_container, QUVIST01ST01Table).IDXColumn)
                End Get
                Set
                    Me.[Set](Of Integer)(DirectCast(_container, QUVIST01ST01Table).IDXColumn, Value)
                End Set
            End Property
            Public Property TEXT() As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, QUVIST01ST01Table).TEXTColumn)
                End Get
                Set
                    Me.[Set](Of String)(DirectCast(_container, QUVIST01ST01Table).TEXTColumn, Value)
                End Set
            End Property
        End Class
    End Class
    Partial Public Class QUVIST01ST01RowView
        Inherits ModelRowView
        ''' <summary>
        ''' DisplayName shows the bare column name instead of the prefixed property name wherever
        ''' component-model metadata is read, such as property grids.
        ''' </summary>
        <System.ComponentModel.DisplayName("PKEY")> _
        Public Property QUVIST01ST01_PKEY() As String
            Get
                ' Row-view accessors go through the view's wrapper columns, not the table's, so
                ' _container must be a QUVIST01ST01View.
                Return Me.[Get](Of String)(DirectCast(_container, QUVIST01ST01View).QUVIST01ST01_PKEYColumn)
            End Get
            Set(ByVal value As String)
                Me.[Set](Of String)(DirectCast(_container, QUVIST01ST01View).QUVIST01ST01_PKEYColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("REFPKEY")> _
        Public Property QUVIST01ST01_REFPKEY() As String
            Get
                Return Me.[Get](Of String)(DirectCast(_container, QUVIST01ST01View).QUVIST01ST01_REFPKEYColumn)
            End Get
            Set(ByVal value As String)
                Me.[Set](Of String)(DirectCast(_container, QUVIST01ST01View).QUVIST01ST01_REFPKEYColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("REFPKEYMAIN")> _
        Public Property QUVIST01ST01_REFPKEYMAIN() As String
            Get
                Return Me.[Get](Of String)(DirectCast(_container, QUVIST01ST01View).QUVIST01ST01_REFPKEYMAINColumn)
            End Get
            Set(ByVal value As String)
                Me.[Set](Of String)(DirectCast(_container, QUVIST01ST01View).QUVIST01ST01_REFPKEYMAINColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("TEXT")> _
        Public Property QUVIST01ST01_TEXT() As String
            Get
                Return Me.[Get](Of String)(DirectCast(_container, QUVIST01ST01View).QUVIST01ST01_TEXTColumn)
            End Get
            Set(ByVal value As String)
                Me.[Set](Of String)(DirectCast(_container, QUVIST01ST01View).QUVIST01ST01_TEXTColumn, value)
            End Set
        End Property
    End Class
End Class
End Namespace
