' Provides a typed view over the PFAMST01ST01 table that shows three of its nine columns:
' INPAPUBNUMBER, INPAPUBDATE and INPAPUBKIND. The nested table class creates all nine columns and
' fills each new row's primary key. Its CreateView picks the view constructor that matches the
' runtime type of the parent row. The view's CreateColumns wraps the three table columns as
' prefixed view columns. NewRow wraps each table row in a PFAMST01ST01RowView, whose properties
' read and write through those view columns, so the view columns must exist before any row view
' property is used.
Imports ObroFen.Data
Imports PatConstants
Imports ObroFen.Data.Generic

Namespace BaseTypes.PI.PFAM

Public Class PFAMST01ST01View
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' Set only in CreateColumns. Until that runs, this field and its public property are Nothing,
    ''' and any row view accessor that depends on it fails.
    ''' </summary>
    Protected _PFAMST01ST01_INPAPUBNUMBERColumn As ModelColumn(Of String, String)

    Protected _PFAMST01ST01_INPAPUBDATEColumn As ModelColumn(Of DateTime, DateTime)

    Protected _PFAMST01ST01_INPAPUBKINDColumn As ModelColumn(Of String, String)

    ''' <summary>
    ''' Builds a view over the whole table with no parent row; CreateView uses it when no parent row
    ''' is given.
    ''' </summary>
    Public Sub New(mt As PFAMST01ST01Table)
        MyBase.New("PFAMST01_PFAMST01ST01", mt)
    End Sub

    ''' <summary>
    ''' The four parent-row constructors pass the same view name and differ only in the parent type
    ''' they accept. They match the four casts tried in the table's CreateView, and the parent may
    ''' be a PFAMST01 row or a PFAMST01ST01 row, each either as a row view or as a raw row.
    ''' </summary>
    Public Sub New(parentRow As PFAMST01View.PFAMST01RowView, relation As ModelRelation)
        MyBase.New("PFAMST01_PFAMST01ST01", parentRow, relation)
    End Sub

    Public Sub New(parentRow As PFAMST01View.PFAMST01Table.PFAMST01Row, relation As ModelRelation)
        MyBase.New("PFAMST01_PFAMST01ST01", parentRow, relation)
    End Sub

    Public Sub New(parentRow As PFAMST01ST01RowView, relation As ModelRelation)
        MyBase.New("PFAMST01_PFAMST01ST01", parentRow, relation)
    End Sub

    Public Sub New(parentRow As PFAMST01ST01Table.PFAMST01ST01Row, relation As ModelRelation)
        MyBase.New("PFAMST01_PFAMST01ST01", parentRow, relation)
    End Sub

    Protected Overrides Sub CreateColumns()
        ' The key "PFAMST01ST01" must equal the name the table constructors pass to their base.
        ' CType throws InvalidCastException if the stored entry is not a PFAMST01ST01Table.
        Dim table As PFAMST01ST01Table = CType(_tables.Value("PFAMST01ST01"), PFAMST01ST01Table)
        ' View column names take the "PFAMST01ST01_" prefix while the table columns keep bare
        ' names; PKEY, the reference keys, IDX and the user data columns get no view column.
        _PFAMST01ST01_INPAPUBNUMBERColumn = New ModelColumn(Of String, String)("PFAMST01ST01_INPAPUBNUMBER", table.INPAPUBNUMBERColumn)
        ' The order of these Add calls sets the order of the view's columns: number, date, kind.
        Columns.Add(_PFAMST01ST01_INPAPUBNUMBERColumn)
        _PFAMST01ST01_INPAPUBDATEColumn = New ModelColumn(Of DateTime, DateTime)("PFAMST01ST01_INPAPUBDATE", table.INPAPUBDATEColumn)
        Columns.Add(_PFAMST01ST01_INPAPUBDATEColumn)
        _PFAMST01ST01_INPAPUBKINDColumn = New ModelColumn(Of String, String)("PFAMST01ST01_INPAPUBKIND", table.INPAPUBKINDColumn)
        Columns.Add(_PFAMST01ST01_INPAPUBKINDColumn)
    End Sub

    ''' <summary>
    ''' Returns the column that CreateColumns created; the row view property
    ''' PFAMST01ST01_INPAPUBNUMBER looks it up here on every get and set.
    ''' </summary>
    Public ReadOnly Property PFAMST01ST01_INPAPUBNUMBERColumn As ModelColumn(Of String, String)
        Get
            Return _PFAMST01ST01_INPAPUBNUMBERColumn
        End Get
    End Property

    Public ReadOnly Property PFAMST01ST01_INPAPUBDATEColumn As ModelColumn(Of DateTime, DateTime)
        Get
            Return _PFAMST01ST01_INPAPUBDATEColumn
        End Get
    End Property

    Public ReadOnly Property PFAMST01ST01_INPAPUBKINDColumn As ModelColumn(Of String, String)
        Get
            Return _PFAMST01ST01_INPAPUBKINDColumn
        End Get
    End Property

    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
        ' innerRow must be a PFAMST01ST01Row or CType throws. The new row view keeps this view as
        ' its container, which is what its property casts expect.
        Return New PFAMST01ST01RowView(Me, CType(innerRow, PFAMST01ST01Table.PFAMST01ST01Row))
    End Function

    Public Overrides ReadOnly Property RowType As Type
        Get
            ' Must match the type NewRow returns.
            Return GetType(PFAMST01ST01RowView)
        End Get
    End Property

    ''' <summary>
    ''' Holds the stored shape of the data, nine columns including keys and the IDX integer, while
    ''' the outer view exposes only three of them.
    ''' </summary>
    Public Class PFAMST01ST01Table
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' The only column flagged IsPKey; InitRow fills it for every row created through NewRow.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String)

        Public ReadOnly USERDATZUIDBERColumn As ModelColumn(Of String)

        Public ReadOnly USERDATAENIDBERColumn As ModelColumn(Of String)

        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)

        Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String)

        Public ReadOnly IDXColumn As ModelColumn(Of Integer)

        Public ReadOnly INPAPUBNUMBERColumn As ModelColumn(Of String)

        Public ReadOnly INPAPUBDATEColumn As ModelColumn(Of DateTime)

        Public ReadOnly INPAPUBKINDColumn As ModelColumn(Of String)

        ''' <summary>
        ''' Used only by Clone, so the table it builds has no parent table. Both constructors create
        ''' the same nine columns, so a new column must be added here, in the public constructor, in
        ''' AddColumns and in the row class.
        ''' </summary>
        Protected Sub New()
            MyBase.New("PFAMST01ST01")
            PKEYColumn = New ModelColumn(Of String)("PKEY") With {
                .IsPKey = True
            }
            USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER")
            USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER")
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN")
            IDXColumn = New ModelColumn(Of Integer)("IDX")
            INPAPUBNUMBERColumn = New ModelColumn(Of String)("INPAPUBNUMBER")
            INPAPUBDATEColumn = New ModelColumn(Of DateTime)("INPAPUBDATE")
            INPAPUBKINDColumn = New ModelColumn(Of String)("INPAPUBKIND")
            ' AddColumns must run after every column field is assigned, otherwise it would add
            ' Nothing.
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Links this table under a PFAMST01 parent table; the column set is identical to the
        ''' protected constructor.
        ''' </summary>
        Public Sub New(parentTable As PFAMST01View.PFAMST01Table)
            MyBase.New("PFAMST01ST01", parentTable)
            PKEYColumn = New ModelColumn(Of String)("PKEY") With {
                .IsPKey = True
            }
            USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER")
            USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER")
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN")
            IDXColumn = New ModelColumn(Of Integer)("IDX")
            INPAPUBNUMBERColumn = New ModelColumn(Of String)("INPAPUBNUMBER")
            INPAPUBDATEColumn = New ModelColumn(Of DateTime)("INPAPUBDATE")
            INPAPUBKINDColumn = New ModelColumn(Of String)("INPAPUBKIND")
            AddColumns()
            InitClass()
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' The clone comes from the parameterless constructor, so it starts without the
            ' parent-table link; InitClone is left to finish it from this instance.
            Return InitClone(New PFAMST01ST01Table())
        End Function

        ''' <summary>
        ''' The order of these Add calls sets the table's column order, from PKEY first to
        ''' INPAPUBKIND last.
        ''' </summary>
        Protected Sub AddColumns()
            Columns.Add(PKEYColumn)
            Columns.Add(USERDATZUIDBERColumn)
            Columns.Add(USERDATAENIDBERColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(REFPKEYMAINColumn)
            Columns.Add(IDXColumn)
            Columns.Add(INPAPUBNUMBERColumn)
            Columns.Add(INPAPUBDATEColumn)
            Columns.Add(INPAPUBKINDColumn)
        End Sub

        ''' <summary>
        ''' Tests the parent in a fixed order, and the first type that matches picks the
        ''' constructor. For example, a PFAMST01RowView parent fails the null check and then matches
        ''' the first TryCast, giving a view bound through parentRelation. A parent of any other
        ''' type goes to the base implementation.
        ''' </summary>
        Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
            ' A missing parent gives a view over the whole table, and parentRelation is ignored.
            If parentRow Is Nothing Then
                Return New PFAMST01ST01View(Me)
            End If

            Dim parentRowView As PFAMST01View.PFAMST01RowView
            parentRowView = TryCast(parentRow, PFAMST01View.PFAMST01RowView)
            If parentRowView IsNot Nothing Then
                Return New PFAMST01ST01View(parentRowView, parentRelation)
            End If

            Dim row As PFAMST01View.PFAMST01Table.PFAMST01Row
            row = TryCast(parentRow, PFAMST01View.PFAMST01Table.PFAMST01Row)
            If row IsNot Nothing Then
                Return New PFAMST01ST01View(row, parentRelation)
            End If

            Dim parentRowView2 As PFAMST01ST01RowView
            parentRowView2 = TryCast(parentRow, PFAMST01ST01RowView)
            If parentRowView2 IsNot Nothing Then
                Return New PFAMST01ST01View(parentRowView2, parentRelation)
            End If

            Dim row2 As PFAMST01ST01Table.PFAMST01ST01Row
            row2 = TryCast(parentRow, PFAMST01ST01Table.PFAMST01ST01Row)
            If row2 IsNot Nothing Then
                Return New PFAMST01ST01View(row2, parentRelation)
            End If

            Return MyBase.CreateView(parentRelation, parentRow)
        End Function

        Protected Overrides Function InitRow(result As ModelRow) As ModelRow
            ' Every new row gets its primary key equal to its RowIdentifier, so a row has a key
            ' before any caller sets one. A later PKEY assignment overwrites it.
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            ' Creating rows through this method rather than through the row constructor is what
            ' applies InitRow's key assignment.
            Return InitRow(New PFAMST01ST01Row(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(PFAMST01ST01Row)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                ' Returns the same constant for every instance of this table.
                Return enumTableKind.ZVT
            End Get
        End Property

        ''' <summary>
        ''' Each property finds its column by casting _container to PFAMST01ST01Table. A row whose
        ''' container is of another type throws InvalidCastException on any access.
        ''' </summary>
        Public Class PFAMST01ST01Row
            Inherits ModelRow

            Public Sub New(table As PFAMST01ST01Table)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' Holds the value InitRow copied from RowIdentifier unless a caller sets it.
            ''' </summary>
            Public Property PKEY As String
                Get
                    Return Me.[Get](Of String)(CType(_container, PFAMST01ST01Table).PKEYColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(CType(_container, PFAMST01ST01Table).PKEYColumn, value)
                End Set
            End Property

            Public Property USERDATZUIDBER As String
                Get
                    Return Me.[Get](Of String)(CType(_container, PFAMST01ST01Table).USERDATZUIDBERColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(CType(_container, PFAMST01ST01Table).USERDATZUIDBERColumn, value)
                End Set
            End Property

            Public Property USERDATAENIDBER As String
                Get
                    Return Me.[Get](Of String)(CType(_container, PFAMST01ST01Table).USERDATAENIDBERColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(CType(_container, PFAMST01ST01Table).USERDATAENIDBERColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return Me.[Get](Of String)(CType(_container, PFAMST01ST01Table).REFPKEYColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(CType(_container, PFAMST01ST01Table).REFPKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEYMAIN As String
                Get
                    Return Me.[Get](Of String)(CType(_container, PFAMST01ST01Table).REFPKEYMAINColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(CType(_container, PFAMST01ST01Table).REFPKEYMAINColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Typed as Integer, unlike the other String and DateTime columns.
            ''' </summary>
            Public Property IDX As Integer
                Get
                    Return Me.[Get](Of Integer)(CType(_container, PFAMST01ST01Table).IDXColumn)
                End Get
                Set(value As Integer)
                    Me.[Set](Of Integer)(CType(_container, PFAMST01ST01Table).IDXColumn, value)
                End Set
            End Property

            Public Property INPAPUBNUMBER As String
                Get
                    Return Me.[Get](Of String)(CType(_container, PFAMST01ST01Table).INPAPUBNUMBERColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(CType(_container, PFAMST01ST01Table).INPAPUBNUMBERColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Reads and writes through the DateTime column, so the property is not nullable.
            ''' </summary>
            Public Property INPAPUBDATE As DateTime
                Get
                    Return Me.[Get](Of DateTime)(CType(_container, PFAMST01ST01Table).INPAPUBDATEColumn)
                End Get
                Set(value As DateTime)
                    Me.[Set](Of DateTime)(CType(_container, PFAMST01ST01Table).INPAPUBDATEColumn, value)
                End Set
            End Property

            Public Property INPAPUBKIND As String
                Get
                    Return Me.[Get](Of String)(CType(_container, PFAMST01ST01Table).INPAPUBKINDColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(CType(_container, PFAMST01ST01Table).INPAPUBKINDColumn, value)
                End Set
            End Property
        End Class
    End Class

    Partial Public Class PFAMST01ST01RowView
        Inherits ModelRowView

        ''' <summary>
        ''' DisplayName shows the bare column name without the "PFAMST01ST01_" prefix to components
        ''' that read System.ComponentModel attributes. The accessor casts _container to
        ''' PFAMST01ST01View, which NewRow guarantees, and fails if CreateColumns has not yet run.
        ''' </summary>
        <System.ComponentModel.DisplayName("INPAPUBNUMBER")>
        Public Property PFAMST01ST01_INPAPUBNUMBER As String
            Get
                Return Me.[Get](Of String)(CType(_container, PFAMST01ST01View).PFAMST01ST01_INPAPUBNUMBERColumn)
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(_container, PFAMST01ST01View).PFAMST01ST01_INPAPUBNUMBERColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Goes through the view's DateTime column; the table row's INPAPUBDATE property reaches
        ''' the same table column directly.
        ''' </summary>
        <System.ComponentModel.DisplayName("INPAPUBDATE")>
        Public Property PFAMST01ST01_INPAPUBDATE As DateTime
            Get
                Return Me.[Get](Of DateTime)(CType(_container, PFAMST01ST01View).PFAMST01ST01_INPAPUBDATEColumn)
            End Get
            Set(value As DateTime)
                Me.[Set](Of DateTime)(CType(_container, PFAMST01ST01View).PFAMST01ST01_INPAPUBDATEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Same pattern as the other two: the view column property is read on every get and set and
        ''' not cached in the row view.
        ''' </summary>
        <System.ComponentModel.DisplayName("INPAPUBKIND")>
        Public Property PFAMST01ST01_INPAPUBKIND As String
            Get
                Return Me.[Get](Of String)(CType(_container, PFAMST01ST01View).PFAMST01ST01_INPAPUBKINDColumn)
            End Get
            Set(value As String)
                Me.[Set](Of String)(CType(_container, PFAMST01ST01View).PFAMST01ST01_INPAPUBKINDColumn, value)
            End Set
        End Property
    End Class
End Class

End Namespace
