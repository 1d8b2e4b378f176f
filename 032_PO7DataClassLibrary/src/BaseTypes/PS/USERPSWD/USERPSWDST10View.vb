' Defines one child table under USERPSWD and the view placed over it. USERPSWDST10Table declares
' eight columns, with PKEY as the primary key, and creates USERPSWDST10Row objects whose
' properties read and write through those column instances. USERPSWDST10View wraps the table and
' exposes only VARID and VARVALUE, under names prefixed with USERPSWDST10_, and builds each view
' column over the matching table column. The table's CreateView picks the view constructor that
' fits the parent row's type. The view's NewRow wraps each table row in a USERPSWDST10RowView,
' whose properties go through the view columns.
Option Explicit On
Option Strict On

Imports System.ComponentModel
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic

Namespace BaseTypes.PS.USERPSWD
Partial Public Class USERPSWDST10View
    Inherits ObroFen.Data.Specialized.ModelView

    '******************************************************************************
    ' Column declarations for USERPSWD_USERPSWDST10
    '******************************************************************************
    Protected _USERPSWDST10_VARIDColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' These view-level columns are assigned only in CreateColumns and stay Nothing until it has
    ''' run, so the matching read-only properties below return Nothing before then.
    ''' </summary>
    Protected _USERPSWDST10_VARVALUEColumn As ModelColumn(Of String, String)

    ''' <summary>
    ''' Builds a root view over a whole table with no parent row. Every constructor here passes the
    ''' same name string, so all these views carry that name whatever their parent is.
    ''' </summary>
    Public Sub New(mt As USERPSWDST10Table)
        MyBase.New("USERPSWD_USERPSWDST10", mt)
    End Sub

    ''' <summary>
    ''' The next four constructors tie the view to a parent row through a relation. The table's
    ''' CreateView chooses among them by the parent row's runtime type, so a new parent type needs
    ''' both a constructor here and a branch there.
    ''' </summary>
    Public Sub New(parentRow As USERPSWDView.USERPSWDRowView, relation As ModelRelation)
        MyBase.New("USERPSWD_USERPSWDST10", parentRow, relation)
    End Sub

    Public Sub New(parentRow As USERPSWDView.USERPSWDTable.USERPSWDRow, relation As ModelRelation)
        MyBase.New("USERPSWD_USERPSWDST10", parentRow, relation)
    End Sub

    Public Sub New(parentRow As USERPSWDST10View.USERPSWDST10RowView, relation As ModelRelation)
        MyBase.New("USERPSWD_USERPSWDST10", parentRow, relation)
    End Sub

    Public Sub New(parentRow As USERPSWDST10View.USERPSWDST10Table.USERPSWDST10Row, relation As ModelRelation)
        MyBase.New("USERPSWD_USERPSWDST10", parentRow, relation)
    End Sub

    Protected Overrides Sub CreateColumns()
        ' The table is looked up under the key USERPSWDST10. DirectCast throws
        ' InvalidCastException if that entry is another table type, because the column fields read
        ' next must come from a USERPSWDST10Table.
        Dim t = DirectCast(_tables.Value("USERPSWDST10"), USERPSWDST10Table)
        ' Each view column is built over the table column holding the same data, so reads and
        ' writes through the view reach the table's value. Only two of the table's eight columns
        ' are exposed this way.
        _USERPSWDST10_VARIDColumn = New ModelColumn(Of String, String)("USERPSWDST10_VARID", t.VARIDColumn, Nothing)
        Columns.Add(_USERPSWDST10_VARIDColumn)

        _USERPSWDST10_VARVALUEColumn = New ModelColumn(Of String, String)("USERPSWDST10_VARVALUE", t.VARVALUEColumn, Nothing)
        Columns.Add(_USERPSWDST10_VARVALUEColumn)

    End Sub

    Public ReadOnly Property USERPSWDST10_VARIDColumn As ModelColumn(Of String, String)
        Get
            Return _USERPSWDST10_VARIDColumn
        End Get
    End Property

    Public ReadOnly Property USERPSWDST10_VARVALUEColumn As ModelColumn(Of String, String)
        Get
            Return _USERPSWDST10_VARVALUEColumn
        End Get
    End Property

    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
        ' Wraps a table row for this view. CType throws if the inner row is not a USERPSWDST10Row,
        ' so rows handed to the view must come from a USERPSWDST10Table.
        Return New USERPSWDST10RowView(Me, CType(innerRow, USERPSWDST10Table.USERPSWDST10Row))
    End Function

    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(USERPSWDST10RowView)
        End Get
    End Property

    '******************************************************************************
    ' USERPSWDST10Table
    '******************************************************************************
    Public Class USERPSWDST10Table
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' This parentless constructor is used by Clone. Field initializers run after MyBase.New
        ''' and before AddColumns, so every column field already exists when it is added. InitClass
        ''' then runs with all columns in place.
        ''' </summary>
        Protected Sub New()
            MyBase.New("USERPSWDST10")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Builds a table that sits under a USERPSWD table. It adds the same columns in the same
        ''' order as the parentless constructor, so a clone matches the table it came from.
        ''' </summary>
        Public Sub New(parentTable As USERPSWDView.USERPSWDTable)
            MyBase.New("USERPSWDST10", parentTable)
            AddColumns()
            InitClass()
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' Builds a fresh parentless instance of this exact type, so the clone starts with all
            ' eight columns, and passes it to InitClone to produce the result.
            Return InitClone(New USERPSWDST10Table())
        End Function

        Protected Sub AddColumns()
            ' The order of the Add calls sets the order of the columns: the key and reference
            ' columns come first, then IDX, then the two value columns. Both constructors rely on
            ' this single list.
            Columns.Add(PKEYColumn)
            Columns.Add(USERDATZUIDBERColumn)
            Columns.Add(USERDATAENIDBERColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(REFPKEYMAINColumn)
            Columns.Add(IDXColumn)
            Columns.Add(VARIDColumn)
            Columns.Add(VARVALUEColumn)
        End Sub

        '******************************************************************************
        ' Column declarations for USERPSWDST10
        '******************************************************************************
        Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        Public ReadOnly USERDATZUIDBERColumn As New ModelColumn(Of String)("USERDATZUIDBER")
        Public ReadOnly USERDATAENIDBERColumn As New ModelColumn(Of String)("USERDATAENIDBER")
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
        Public ReadOnly REFPKEYMAINColumn As New ModelColumn(Of String)("REFPKEYMAIN")
        ''' <summary>
        ''' IDX is the only Int32 column and the only one built with a second argument, 0.
        ''' </summary>
        Public ReadOnly IDXColumn As New ModelColumn(Of Int32)("IDX", 0)
        Public ReadOnly VARIDColumn As New ModelColumn(Of String)("VARID")
        Public ReadOnly VARVALUEColumn As New ModelColumn(Of String)("VARVALUE")

        Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
            ' The nested If operators test in order and evaluate only the chosen branch. With no
            ' parent row, the result is a root view over this table and parentRelation is ignored.
            ' Otherwise the first matching parent type picks the constructor, and any other type
            ' falls back to the base CreateView. For example, a USERPSWDRow parent with relation r
            ' gives New USERPSWDST10View(row, r).
            Return If(parentRow Is Nothing, New USERPSWDST10View(Me),
                      If(TypeOf parentRow Is USERPSWDView.USERPSWDRowView, New USERPSWDST10View(CType(parentRow, USERPSWDView.USERPSWDRowView), parentRelation),
                         If(TypeOf parentRow Is USERPSWDView.USERPSWDTable.USERPSWDRow, New USERPSWDST10View(CType(parentRow, USERPSWDView.USERPSWDTable.USERPSWDRow), parentRelation),
                            If(TypeOf parentRow Is USERPSWDST10View.USERPSWDST10RowView, New USERPSWDST10View(CType(parentRow, USERPSWDST10View.USERPSWDST10RowView), parentRelation),
                               If(TypeOf parentRow Is USERPSWDST10View.USERPSWDST10Table.USERPSWDST10Row, New USERPSWDST10View(CType(parentRow, USERPSWDST10View.USERPSWDST10Table.USERPSWDST10Row), parentRelation), MyBase.CreateView(parentRelation, parentRow))))))
        End Function

        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' Sets each new row's primary key to its RowIdentifier, so PKEY is already filled when
            ' NewRow returns the row.
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            ' Rows created here pass through InitRow to get their key. Constructing a
            ' USERPSWDST10Row directly does not go through InitRow.
            Return InitRow(New USERPSWDST10Row(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(USERPSWDST10Row)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.Representation
            End Get
        End Property

        Public Class USERPSWDST10Row
            Inherits ObroFen.Data.ModelRow

            Public Sub New(table As USERPSWDST10Table)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    ' Each row property casts the row's container to USERPSWDST10Table and uses
                    ' that table's own column instance as the key. Access throws if the row is
                    ' held by a container of another type.
                    Return [Get](DirectCast(_container, USERPSWDST10Table).PKEYColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, USERPSWDST10Table).PKEYColumn, value)
                End Set
            End Property
            Public Property USERDATZUIDBER As String
                Get
                    Return [Get](DirectCast(_container, USERPSWDST10Table).USERDATZUIDBERColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, USERPSWDST10Table).USERDATZUIDBERColumn, value)
                End Set
            End Property
            Public Property USERDATAENIDBER As String
                Get
                    Return [Get](DirectCast(_container, USERPSWDST10Table).USERDATAENIDBERColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, USERPSWDST10Table).USERDATAENIDBERColumn, value)
                End Set
            End Property
            Public Property REFPKEY As String
                Get
                    Return [Get](DirectCast(_container, USERPSWDST10Table).REFPKEYColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, USERPSWDST10Table).REFPKEYColumn, value)
                End Set
            End Property
            Public Property REFPKEYMAIN As String
                Get
                    Return [Get](DirectCast(_container, USERPSWDST10Table).REFPKEYMAINColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, USERPSWDST10Table).REFPKEYMAINColumn, value)
                End Set
            End Property
            Public Property IDX As Int32
                Get
                    Return [Get](DirectCast(_container, USERPSWDST10Table).IDXColumn)
                End Get
                Set(value As Int32)
                    [Set](DirectCast(_container, USERPSWDST10Table).IDXColumn, value)
                End Set
            End Property
            Public Property VARID As String
                Get
                    Return [Get](DirectCast(_container, USERPSWDST10Table).VARIDColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, USERPSWDST10Table).VARIDColumn, value)
                End Set
            End Property
            Public Property VARVALUE As String
                Get
                    Return [Get](DirectCast(_container, USERPSWDST10Table).VARVALUEColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, USERPSWDST10Table).VARVALUEColumn, value)
                End Set
            End Property
        End Class
    End Class

    Partial Public Class USERPSWDST10RowView
        Inherits ModelRowView

        ''' <summary>
        ''' DisplayName sets the label shown for this property by data-binding and property-grid
        ''' consumers, without the USERPSWDST10_ prefix.
        ''' </summary>
        <DisplayName("VARID")>
        Public Property USERPSWDST10_VARID As String
            Get
                ' Goes through the view column rather than the table column, so the value passes
                ' through the ModelColumn that CreateColumns built over VARIDColumn.
                Return [Get](DirectCast(_container, USERPSWDST10View).USERPSWDST10_VARIDColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, USERPSWDST10View).USERPSWDST10_VARIDColumn, value)
            End Set
        End Property

        <DisplayName("VARVALUE")>
        Public Property USERPSWDST10_VARVALUE As String
            Get
                ' Takes the same route as VARID, through the view column that CreateColumns built
                ' over VARVALUEColumn. The cast throws if the row view's container is not a
                ' USERPSWDST10View.
                Return [Get](DirectCast(_container, USERPSWDST10View).USERPSWDST10_VARVALUEColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, USERPSWDST10View).USERPSWDST10_VARVALUEColumn, value)
            End Set
        End Property
    End Class
End Class

End Namespace
