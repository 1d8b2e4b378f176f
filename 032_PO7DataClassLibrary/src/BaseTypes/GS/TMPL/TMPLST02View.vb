' Exposes the TMPLST02 table as a view that can stand alone or sit under a parent row, and that
' table is itself the parent of the TMPLST02ST01 table. The nested table class declares eight
' typed columns, and a table built under a TMPL parent also creates its child table and links its
' PKEY to the child's REFPKEY. CreateView picks a view constructor from the runtime type of the
' parent row. Each row finds its child rows through an index on the child's REFPKEY, keyed by the
' row's own PKEY, and can create missing children on request. The view itself exposes just the
' FEGRUID and FEGRUDESC columns, which its row view reads and writes.
Imports System.ComponentModel

Imports ObroFen
Imports ObroFen.Collections.Generic
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Interfaces


Namespace BaseTypes.GS.TMPL
Public Class TMPLST02View
    Inherits ObroFen.Data.Specialized.ModelView

#Region "Constructors"

    ''' <summary>
    ''' Builds a view over the whole table with no parent row, which is what CreateView returns when
    ''' it gets no parent row.
    ''' </summary>
    Public Sub New(mt As TMPLST02Table)

        MyBase.New("TMPL_TMPLST02", mt)

    End Sub

    ''' <summary>
    ''' Each of the four parent-row constructors matches one branch of TMPLST02Table.CreateView, so
    ''' a new kind of parent row needs both a constructor here and a branch there.
    ''' </summary>
    Public Sub New(parentRow As TMPLView.TMPLRowView, relation As ObroFen.Data.ModelRelation)

        MyBase.New("TMPL_TMPLST02", parentRow, relation)

    End Sub

    Public Sub New(parentRow As TMPLView.TMPLTable.TMPLRow, relation As ObroFen.Data.ModelRelation)

        MyBase.New("TMPL_TMPLST02", parentRow, relation)

    End Sub

    Public Sub New(parentRow As TMPLST02RowView, relation As ObroFen.Data.ModelRelation)

        MyBase.New("TMPL_TMPLST02", parentRow, relation)

    End Sub

    Public Sub New(parentRow As TMPLST02Table.TMPLST02Row, relation As ObroFen.Data.ModelRelation)

        MyBase.New("TMPL_TMPLST02", parentRow, relation)

    End Sub

#End Region

#Region "Table"
    Public Class TMPLST02Table
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' Standard constructor for the Table implementation.
        ''' </summary>
        Protected Sub New()

            ' The name "TMPLST02" is also the key that CreateColumns uses to look this table up in
            ' the view's tables.
            MyBase.New("TMPLST02")

            ' Columns are registered before InitClass runs, so the base class initialisation can
            ' see them.
            AddColumns()

            InitClass()

        End Sub

        ''' <summary>
        ''' Constructor for a child table implementation.
        ''' </summary>
        ''' <remarks>
        ''' Creates a relation to the parent table, too.
        ''' </remarks>
        ''' <param name="parentTable">Parent table instance.</param>
        Public Sub New(parentTable As TMPLView.TMPLTable)

            ' Registers this table as a child of the given TMPL table.
            MyBase.New("TMPLST02", parentTable)

            AddColumns()

            ' The child table must exist before the relation below is created, because the
            ' relation looks up the REFPKEY column of "TMPLST02ST01" by table name.
            CreateChildTables()

            CreateRelation("TMPLST02_TMPLST02ST01", Columns.Column("PKEY"), MyBase.Column("TMPLST02ST01", "REFPKEY"), True)

            InitClass()

        End Sub

        ''' <inheritdoc />
        Public Overrides Function Clone() As ObroFen.Data.ModelTable

            ' The clone is built with the parameterless constructor, which adds the columns but
            ' does not itself create the child table or the relation.
            Return InitClone(New TMPLST02Table())

        End Function

#Region "Columns"

            ' Columns
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        Public ReadOnly USERDATZUIDBERColumn As New ModelColumn(Of String)("USERDATZUIDBER")
        Public ReadOnly USERDATAENIDBERColumn As New ModelColumn(Of String)("USERDATAENIDBER")
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
        Public ReadOnly REFPKEYMAINColumn As New ModelColumn(Of String)("REFPKEYMAIN")
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
        Public ReadOnly FEGRUIDColumn As New ModelColumn(Of String)("FEGRUID")
        Public ReadOnly FEGRUDESCColumn As New ModelColumn(Of String)("FEGRUDESC")

        ''' <summary>
        ''' Add all columns to the table's columns collection.
        ''' </summary>
        Protected Sub AddColumns()

            ' The order of these calls sets the order of the columns in the table's column
            ' collection.
            Columns.Add(PKEYColumn)
            Columns.Add(USERDATZUIDBERColumn)
            Columns.Add(USERDATAENIDBERColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(REFPKEYMAINColumn)
            Columns.Add(IDXColumn)
            Columns.Add(FEGRUIDColumn)
            Columns.Add(FEGRUDESCColumn)

        End Sub

#End Region

#Region "Child tables"

        Protected Overridable Sub CreateChildTables()

            ' Passing Me attaches the new child table to this table. The local reference is not
            ' kept, because rows later look the child table up by its name.
            Dim tmplst02st01Table As New TMPLST02ST01View.TMPLST02ST01Table(Me)

        End Sub

#End Region

        ''' <inheritdoc />
        Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView

            ' Get view class type from parent row class type.

            If parentRow Is Nothing Then

                ' With no parent row, the view covers the whole table.
                Return New TMPLST02View(Me)

            ElseIf TypeOf parentRow Is TMPLView.TMPLRowView Then

                ' The parent row types are tested in turn, and the first match decides which
                ' constructor receives the cast row and the relation.
                Return New TMPLST02View(DirectCast(parentRow, TMPLView.TMPLRowView), parentRelation)

            ElseIf TypeOf parentRow Is TMPLView.TMPLTable.TMPLRow Then

                Return New TMPLST02View(DirectCast(parentRow, TMPLView.TMPLTable.TMPLRow), parentRelation)

            ElseIf TypeOf parentRow Is TMPLST02View.TMPLST02RowView Then

                Return New TMPLST02View(DirectCast(parentRow, TMPLST02RowView), parentRelation)

            ElseIf TypeOf parentRow Is TMPLST02View.TMPLST02Table.TMPLST02Row Then

                Return New TMPLST02View(DirectCast(parentRow, TMPLST02View.TMPLST02Table.TMPLST02Row), parentRelation)

            End If

            ' A parent row of any other type falls through to the base implementation.
            Return MyBase.CreateView(parentRelation, parentRow)

        End Function

        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

            ' Seeding the primary key from the row identifier gives every new row a key as soon as
            ' it is created, before it is added to the table.
            result(PrimaryKeyColumn) = result.RowIdentifier

            Return result

        End Function

        ''' <inheritdoc />
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase

            Return InitRow(New TMPLST02Row(Me))

        End Function

        ''' <inheritdoc />
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(TMPLST02Row)
            End Get
        End Property

        ''' <inheritdoc />
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                ' Reports the table as a sub-table rather than a top-level table.
                Return PatConstants.enumTableKind.PatSubTable
            End Get
        End Property

#Region "Row"

        Public Class TMPLST02Row
            Inherits ObroFen.Data.ModelRow

            Public Sub New(table As TMPLST02Table)

                MyBase.New(table)

            End Sub

            ' Columns

            Public Property PKEY As String
                Get

                    ' Every column accessor casts the row's container to TMPLST02Table, so a
                    ' TMPLST02Row only works inside that table type.
                    Return [Get](DirectCast(_container, TMPLST02Table).PKEYColumn)

                End Get
                Set(value As String)

                    [Set](DirectCast(_container, TMPLST02Table).PKEYColumn, value)

                End Set
            End Property

            Public Property USERDATZUIDBER As String
                Get

                    Return [Get](DirectCast(_container, TMPLST02Table).USERDATZUIDBERColumn)

                End Get
                Set(value As String)

                    [Set](DirectCast(_container, TMPLST02Table).USERDATZUIDBERColumn, value)

                End Set
            End Property

            Public Property USERDATAENIDBER As String
                Get

                    Return [Get](DirectCast(_container, TMPLST02Table).USERDATAENIDBERColumn)

                End Get
                Set(value As String)

                    [Set](DirectCast(_container, TMPLST02Table).USERDATAENIDBERColumn, value)

                End Set
            End Property

            Public Property REFPKEY As String
                Get

                    Return [Get](DirectCast(_container, TMPLST02Table).REFPKEYColumn)

                End Get
                Set(value As String)

                    [Set](DirectCast(_container, TMPLST02Table).REFPKEYColumn, value)

                End Set
            End Property

            Public Property REFPKEYMAIN As String
                Get

                    Return [Get](DirectCast(_container, TMPLST02Table).REFPKEYMAINColumn)

                End Get
                Set(value As String)

                    [Set](DirectCast(_container, TMPLST02Table).REFPKEYMAINColumn, value)

                End Set
            End Property

            Public Property IDX As Integer
                Get

                    Return [Get](DirectCast(_container, TMPLST02Table).IDXColumn)

                End Get
                Set(value As Integer)

                    [Set](DirectCast(_container, TMPLST02Table).IDXColumn, value)

                End Set
            End Property

            Public Property FEGRUID As String
                Get

                    Return [Get](DirectCast(_container, TMPLST02Table).FEGRUIDColumn)

                End Get
                Set(value As String)

                    [Set](DirectCast(_container, TMPLST02Table).FEGRUIDColumn, value)

                End Set
            End Property

            Public Property FEGRUDESC As String
                Get

                    Return [Get](DirectCast(_container, TMPLST02Table).FEGRUDESCColumn)

                End Get
                Set(value As String)

                    [Set](DirectCast(_container, TMPLST02Table).FEGRUDESCColumn, value)

                End Set
            End Property

            ' Child tables

            ''' <summary>
            ''' Access a <see cref="TMPLST02ST01View.TMPLST02ST01Table.TMPLST02ST01Row">TMPLST02ST01Row</see> by row index in the <see cref="TMPLST02ST01View.TMPLST02ST01Table">TMPLST02ST01</see> child table.
            ''' </summary>
            ''' <param name="rowIndex">Index of a child row.</param>
            ''' <param name="ensureRow">If True and if the index is not valid, new rows are created in the child table. Default is False.</param>
            ''' <returns>TMPLST02ST01Row or Nothing if the index is invalid.</returns>
            Default Public ReadOnly Property TMPLST02ST01_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As TMPLST02ST01View.TMPLST02ST01Table.TMPLST02ST01Row

                Get

                    ' The child table is found by name, not by a stored reference.
                    Dim t As TMPLST02ST01View.TMPLST02ST01Table = DirectCast(GetSafeChildTableProperties("TMPLST02ST01"), TMPLST02ST01View.TMPLST02ST01Table)

                    ' Child rows are those whose REFPKEY equals this row's PKEY. If PKEY changes
                    ' after children have been added, this lookup no longer returns them.
                    Dim rows As ModelRowCollection = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(PKEY)

                    ' Worked example: with 2 child rows, rowIndex 1 returns the second row. With
                    ' rowIndex 3 and ensureRow True, the loop adds rows with IDX 2 and 3 and
                    ' returns the second of them.
                    If rows.Count > rowIndex Then
                        ' Row index is valid. Return the row.
                        Return DirectCast(rows.Item(rowIndex), TMPLST02ST01View.TMPLST02ST01Table.TMPLST02ST01Row)

                    ElseIf ensureRow Then
                        ' Create new child rows until the desired index reaches.
                        Dim rowToAdd As TMPLST02ST01View.TMPLST02ST01Table.TMPLST02ST01Row = Nothing
                        ' The loop depends on the index collection growing as AddRow inserts each
                        ' child, because otherwise rows.Count would never pass rowIndex.
                        Do
                            rowToAdd = DirectCast(t.NewRow(), TMPLST02ST01View.TMPLST02ST01Table.TMPLST02ST01Row)

                            ' Format "N" gives a 32-digit hexadecimal GUID without hyphens, so
                            ' each generated child key is unique.
                            rowToAdd.PKEY = Guid.NewGuid().ToString("N")
                            ' Setting REFPKEY to this row's PKEY is what puts the new row into the
                            ' index lookup above.
                            rowToAdd.REFPKEY = PKEY
                            ' IDX is read before AddRow, so it equals the new row's zero-based
                            ' position among this row's children.
                            rowToAdd.IDX = rows.Count

                            t.AddRow(rowToAdd)
                        Loop While rows.Count <= rowIndex

                        ' The last row added sits at rowIndex, so it is the row that was
                        ' requested.
                        Return rowToAdd

                    End If

                    ' Reached only when the index is out of range and ensureRow is False.
                    Return Nothing

                End Get

            End Property

            ''' <summary>
            ''' Get a collection of TMPLST02ST01Rows in the child table: TMPLST02ST01.
            ''' </summary>
            Public ReadOnly Property TMPLST02ST01_Rows As IEnumerable(Of TMPLST02ST01View.TMPLST02ST01Table.TMPLST02ST01Row)
                Get

                    Dim t As TMPLST02ST01View.TMPLST02ST01Table = DirectCast(GetSafeChildTableProperties("TMPLST02ST01"), TMPLST02ST01View.TMPLST02ST01Table)

                    ' Uses the same REFPKEY index as the indexer, so it yields exactly the
                    ' children the indexer can reach.
                    Return t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of TMPLST02ST01View.TMPLST02ST01Table.TMPLST02ST01Row)

                End Get
            End Property

        End Class

#End Region

    End Class

#End Region

#Region "View columns"

    ''' <summary>
    ''' Stays Nothing until CreateColumns runs, so the matching property returns Nothing before
    ''' then.
    ''' </summary>
    Protected _TMPLST02_FEGRUIDColumn As ModelColumn(Of String, String)
    Public ReadOnly Property TMPLST02_FEGRUIDColumn As ModelColumn(Of String, String)
        Get
            Return _TMPLST02_FEGRUIDColumn
        End Get
    End Property

    Protected _TMPLST02_FEGRUDESCColumn As ModelColumn(Of String, String)
    Public ReadOnly Property TMPLST02_FEGRUDESCColumn As ModelColumn(Of String, String)
        Get
            Return _TMPLST02_FEGRUDESCColumn
        End Get
    End Property

    ''' <inheritdoc />
    Protected Overrides Sub CreateColumns()

        ' Looks up the underlying table under the same name that the table constructor passes to
        ' its base class.
        Dim t As TMPLST02Table = DirectCast(MyBase._tables.Value("TMPLST02"), TMPLST02Table)

        ' The view column takes a "TMPLST02_" prefix and wraps the table's FEGRUID column, so
        ' values pass through to the underlying table column.
        _TMPLST02_FEGRUIDColumn = New ModelColumn(Of String, String)("TMPLST02_FEGRUID", t.FEGRUIDColumn)
        MyBase.Columns.Add(_TMPLST02_FEGRUIDColumn)

        _TMPLST02_FEGRUDESCColumn = New ModelColumn(Of String, String)("TMPLST02_FEGRUDESC", t.FEGRUDESCColumn)
        MyBase.Columns.Add(_TMPLST02_FEGRUDESCColumn)

    End Sub

#End Region

#Region "Row view"

    '''<inheritdoc/>
    Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase

        ' The inner row must be a TMPLST02Row, or the cast fails. The row view wraps it together
        ' with this view.
        Return New TMPLST02RowView(Me, DirectCast(innerRow, TMPLST02Table.TMPLST02Row))

    End Function

    ''' <inheritdoc />
    Public Overrides ReadOnly Property RowType As System.Type
        Get
            Return GetType(TMPLST02RowView)
        End Get
    End Property

    Partial Public Class TMPLST02RowView
        Inherits ObroFen.Data.ModelRowView

        ''' <summary>
        ''' DisplayName shows the column under its table name without the view prefix.
        ''' </summary>
        <DisplayName("FEGRUID")>
        Public Property TMPLST02_FEGRUID As String
            Get
                ' Reads through the view column, so the value comes from the wrapped table column
                ' of the inner row. This requires the container to be a TMPLST02View.
                Return MyBase.Get(DirectCast(_container, TMPLST02View).TMPLST02_FEGRUIDColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, TMPLST02View).TMPLST02_FEGRUIDColumn, value)
            End Set
        End Property

        <DisplayName("FEGRUDESC")>
        Public Property TMPLST02_FEGRUDESC As String
            Get
                Return MyBase.Get(DirectCast(_container, TMPLST02View).TMPLST02_FEGRUDESCColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, TMPLST02View).TMPLST02_FEGRUDESCColumn, value)
            End Set
        End Property

    End Class
#End Region

End Class
End Namespace
