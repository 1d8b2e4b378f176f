' Defines a model view over the AKTEST09ST01 table that exposes only its KLASSE column, together
' with the table, its row type and a row-view wrapper. The table builds seven columns with PKEY as
' primary key, seeds each new row's key from its row identifier, and uses CreateView to pick the
' view constructor that fits a given parent row. When the view builds its columns, it looks the
' table up by the name "AKTEST09ST01" and wraps each inner row it receives in an
' AKTEST09ST01RowView. Row and row-view properties read and write through the column objects of
' their container, so they work only while attached to a table or view of these types.
Option Strict Off
Option Explicit On

Namespace BaseTypes.PO.AKTE
''' <summary>
''' Every constructor registers the view as "AKTEST09_AKTEST09ST01". The overloads differ only in
''' whether the view spans a whole table or the rows reached from a parent row through a relation.
''' </summary>
Public Class AKTEST09ST01View
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' This stays Nothing until CreateColumns runs. The property and the row view read it from
    ''' there.
    ''' </summary>
    Protected _AKTEST09ST01_KLASSEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

    Public Sub New(ByVal mt As AKTEST09ST01Table)
        MyBase.New("AKTEST09_AKTEST09ST01", mt)
    End Sub

    ''' <summary>
    ''' The parent can be a row view or a raw row of AKTEST09, or of this same table type (see the
    ''' next two overloads). These are exactly the cases CreateView tests for.
    ''' </summary>
    Public Sub New(ByVal parentRow As AKTEST09View.AKTEST09RowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("AKTEST09_AKTEST09ST01", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As AKTEST09View.AKTEST09Table.AKTEST09Row, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("AKTEST09_AKTEST09ST01", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As AKTEST09ST01View.AKTEST09ST01RowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("AKTEST09_AKTEST09ST01", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As AKTEST09ST01View.AKTEST09ST01Table.AKTEST09ST01Row, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("AKTEST09_AKTEST09ST01", parentRow, relation)
    End Sub

    Protected Overrides Sub CreateColumns()
        ' gets the base table 
        Dim innerTable As AKTEST09ST01View.AKTEST09ST01Table = CType(_tables.Value("AKTEST09ST01"), AKTEST09ST01View.AKTEST09ST01Table)
        ' The view column gets a table prefix, "AKTEST09ST01_KLASSE", but is built on the table's
        ' own KLASSE column.
        _AKTEST09ST01_KLASSEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("AKTEST09ST01_KLASSE", innerTable.KLASSEColumn)
        Columns.Add(_AKTEST09ST01_KLASSEColumn)
    End Sub

    Public ReadOnly Property AKTEST09ST01_KLASSEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _AKTEST09ST01_KLASSEColumn
        End Get
    End Property

    ''' <summary>
    ''' The cast assumes the inner row is an AKTEST09ST01Row. Any other row type raises
    ''' InvalidCastException here.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        Return New AKTEST09ST01RowView(Me, CType(innerRow, AKTEST09ST01View.AKTEST09ST01Table.AKTEST09ST01Row))
    End Function

    Public Overrides ReadOnly Property RowType() As Type
        Get
            Return GetType(AKTEST09ST01RowView)
        End Get
    End Property
    Public Class AKTEST09ST01Table
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' These are public read-only fields assigned only in the constructors. Rows reach them
        ''' through their container to get and set values.
        ''' </summary>
        Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly USERDATZUIDBERColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly USERDATAENIDBERColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly REFPKEYMAINColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
        Public ReadOnly KLASSEColumn As ObroFen.Data.Generic.ModelColumn(Of String)

        ''' <summary>
        ''' This protected, parentless constructor exists for Clone. It repeats the public
        ''' constructor's column setup, so both paths produce the same seven columns with PKEY as
        ''' key.
        ''' </summary>
        Protected Sub New()
            MyBase.New("AKTEST09ST01")
            PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY")
            PKEYColumn.IsPKey = True
            USERDATZUIDBERColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATZUIDBER")
            USERDATAENIDBERColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATAENIDBER")
            REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
            REFPKEYMAINColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEYMAIN")
            ' IDX is the only column built with a second argument, here 0, and the only one typed
            ' Integer.
            IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
            KLASSEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("KLASSE")
            ' AddColumns adds the field objects themselves, so it must run after every field above
            ' is assigned. InitClass then follows once the column set is complete.
            AddColumns()
            InitClass()
        End Sub

        Public Sub New(ByVal parentTable As AKTEST09View.AKTEST09Table)
            MyBase.New("AKTEST09ST01", parentTable)
            PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY")
            PKEYColumn.IsPKey = True
            USERDATZUIDBERColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATZUIDBER")
            USERDATAENIDBERColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATAENIDBER")
            REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
            REFPKEYMAINColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEYMAIN")
            IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
            KLASSEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("KLASSE")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' InitClone receives a fresh parentless instance. Whatever it copies from this table is
        ''' left to the base implementation.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New AKTEST09ST01View.AKTEST09ST01Table())
        End Function

        ''' <summary>
        ''' The add order fixes the sequence in which the columns are registered: PKEY first and
        ''' KLASSE last.
        ''' </summary>
        Protected Sub AddColumns()
            Columns.Add(PKEYColumn)
            Columns.Add(USERDATZUIDBERColumn)
            Columns.Add(USERDATAENIDBERColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(REFPKEYMAINColumn)
            Columns.Add(IDXColumn)
            Columns.Add(KLASSEColumn)
        End Sub

        ''' <summary>
        ''' With no parent row, the result is a view over this whole table. Otherwise the first
        ''' matching parent type picks the constructor, and row views are tested before raw rows. A
        ''' parent of any other type falls through to the base implementation.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            If (parentRow Is Nothing) Then
                Return New AKTEST09ST01View(Me)
            Else
                If (TypeOf parentRow Is AKTEST09View.AKTEST09RowView) Then
                    Return New AKTEST09ST01View(CType(parentRow, AKTEST09View.AKTEST09RowView), parentRelation)
                Else
                    If (TypeOf parentRow Is AKTEST09View.AKTEST09Table.AKTEST09Row) Then
                        Return New AKTEST09ST01View(CType(parentRow, AKTEST09View.AKTEST09Table.AKTEST09Row), parentRelation)
                    Else
                        If (TypeOf parentRow Is AKTEST09ST01View.AKTEST09ST01RowView) Then
                            Return New AKTEST09ST01View(CType(parentRow, AKTEST09ST01View.AKTEST09ST01RowView), parentRelation)
                        Else
                            If (TypeOf parentRow Is AKTEST09ST01View.AKTEST09ST01Table.AKTEST09ST01Row) Then
                                Return New AKTEST09ST01View(CType(parentRow, AKTEST09ST01View.AKTEST09ST01Table.AKTEST09ST01Row), parentRelation)
                            End If
                        End If
                    End If
                End If
            End If

            Return MyBase.CreateView(parentRelation, parentRow)
        End Function

        ''' <summary>
        ''' This writes the row's RowIdentifier into the primary-key column (PKEY is the only column
        ''' flagged IsPKey). A row therefore has a key value before callers set any field.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            ' Every row created here passes through InitRow, so a new row never leaves without its
            ' key.
            Return InitRow(New AKTEST09ST01Row(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(AKTEST09ST01Row)
            End Get
        End Property

        ''' <summary>
        ''' This classifies the table as a Document table for code that branches on
        ''' PatConstants.enumTableKind.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.Document
            End Get
        End Property

        ''' <summary>
        ''' A typed row of AKTEST09ST01Table, with one property per table column.
        ''' </summary>
        Public Class AKTEST09ST01Row
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As AKTEST09ST01View.AKTEST09ST01Table)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' Each accessor casts _container to AKTEST09ST01Table and goes through that table's
            ''' column object. A row held by a container of another type fails the cast.
            ''' </summary>
            Public Property PKEY() As String
                Get
                    Return [Get](Of String)(CType(_container, AKTEST09ST01View.AKTEST09ST01Table).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, AKTEST09ST01View.AKTEST09ST01Table).PKEYColumn, value)
                End Set
            End Property

            Public Property USERDATZUIDBER() As String
                Get
                    Return [Get](Of String)(CType(_container, AKTEST09ST01View.AKTEST09ST01Table).USERDATZUIDBERColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, AKTEST09ST01View.AKTEST09ST01Table).USERDATZUIDBERColumn, value)
                End Set
            End Property

            Public Property USERDATAENIDBER() As String
                Get
                    Return [Get](Of String)(CType(_container, AKTEST09ST01View.AKTEST09ST01Table).USERDATAENIDBERColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, AKTEST09ST01View.AKTEST09ST01Table).USERDATAENIDBERColumn, value)
                End Set
            End Property

            Public Property REFPKEY() As String
                Get
                    Return [Get](Of String)(CType(_container, AKTEST09ST01View.AKTEST09ST01Table).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, AKTEST09ST01View.AKTEST09ST01Table).REFPKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEYMAIN() As String
                Get
                    Return [Get](Of String)(CType(_container, AKTEST09ST01View.AKTEST09ST01Table).REFPKEYMAINColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, AKTEST09ST01View.AKTEST09ST01Table).REFPKEYMAINColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' IDX is read and written as Integer through the generic Get and Set, unlike the
            ''' string properties around it.
            ''' </summary>
            Public Property IDX() As Integer
                Get
                    Return [Get](Of Integer)(CType(_container, AKTEST09ST01View.AKTEST09ST01Table).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](Of Integer)(CType(_container, AKTEST09ST01View.AKTEST09ST01Table).IDXColumn, value)
                End Set
            End Property

            Public Property KLASSE() As String
                Get
                    Return [Get](Of String)(CType(_container, AKTEST09ST01View.AKTEST09ST01Table).KLASSEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, AKTEST09ST01View.AKTEST09ST01Table).KLASSEColumn, value)
                End Set
            End Property
        End Class
    End Class

    Partial Public Class AKTEST09ST01RowView
        Inherits ObroFen.Data.ModelRowView

        ''' <summary>
        ''' DisplayName shows the shorter label "KLASSE" to components that read
        ''' System.ComponentModel attributes, such as property grids and data binding. The property
        ''' keeps its prefixed name.
        ''' </summary>
        <System.ComponentModel.DisplayName("KLASSE")>
        Public Property AKTEST09ST01_KLASSE() As String
            Get
                ' This goes through the view column that CreateColumns built on the table's KLASSE
                ' column, and needs a container of type AKTEST09ST01View for the cast.
                Return [Get](Of String)(CType(_container, AKTEST09ST01View).AKTEST09ST01_KLASSEColumn)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(_container, AKTEST09ST01View).AKTEST09ST01_KLASSEColumn, value)
            End Set
        End Property
    End Class
End Class
End Namespace
