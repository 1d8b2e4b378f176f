' Exposes the "MBARST01ST01" sub-table through a model view that shows only its GROUPID and
' GROUPCAPTION columns. The nested table declares eight columns. When it is built under an
' MBARST01Table, it also creates its own "MBARST01ST01ST01" child table and links its PKEY to that
' child's REFPKEY. CreateView picks a view constructor from the runtime type of the parent row.
' The view's CreateColumns binds view columns to the table's columns, and NewRow wraps each table
' row in a row view. Rows and row views reach their columns by casting their _container to this
' table or view.
Imports System.ComponentModel
Imports PatConstants.PatServer
Imports PO7DataClassLibrary.BaseTypes.PS.MBAR.MBARST01View
Imports PO7DataClassLibrary.InterfaceCollection.PS
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Interfaces
Imports ObroFen.Collections
Imports PatConstants

Namespace BaseTypes.PS.MBAR

    Partial Public Class MBARST01ST01View
        Inherits ObroFen.Data.Specialized.ModelView

#Region " Fields "

        ''' <summary>
        ''' View column bound to the table's GROUPID column; it stays Nothing until CreateColumns
        ''' assigns it, and so does the GROUPCAPTION field below.
        ''' </summary>
        Protected _MBARST01ST01_GROUPIDColumn As ModelColumn(Of String, String)
        Protected _MBARST01ST01_GROUPCAPTIONColumn As ModelColumn(Of String, String)

#End Region

#Region " Constructors "

        ''' <summary>
        ''' Builds a view over the whole table with no parent row to filter by. Every constructor
        ''' passes the same view name "MBARST01_MBARST01ST01".
        ''' </summary>
        Public Sub New(ByVal mt As MBARST01ST01Table)
            MyBase.New("MBARST01_MBARST01ST01", mt)
        End Sub

        ''' <summary>
        ''' Builds a view filtered by a parent row view from the MBARST01 level, following the given
        ''' relation; CreateView selects this overload for that row type.
        ''' </summary>
        Public Sub New(ByVal parentRow As MBARST01View.MBARST01RowView,
                       ByVal relation As ModelRelation)
            MyBase.New("MBARST01_MBARST01ST01", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As MBARST01View.MBARST01Table.MBARST01Row,
                       ByVal relation As ModelRelation)
            MyBase.New("MBARST01_MBARST01ST01", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Accepts a row view from this same level as parent, so a view of this table can be nested
        ''' under one of its own rows.
        ''' </summary>
        Public Sub New(ByVal parentRow As MBARST01ST01RowView,
                       ByVal relation As ModelRelation)
            MyBase.New("MBARST01_MBARST01ST01", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As MBARST01ST01Table.MBARST01ST01Row,
                       ByVal relation As ModelRelation)
            MyBase.New("MBARST01_MBARST01ST01", parentRow, relation)
        End Sub

#End Region

#Region " Methods "

        ''' <summary>
        ''' Fetches the table registered under "MBARST01ST01" and casts it; any other type
        ''' registered there makes the cast throw. Each view column is built from a view name and
        ''' the matching table column, with the last two arguments left Nothing. The order of the
        ''' Columns.Add calls fixes the view's column order: GROUPID, then GROUPCAPTION.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            Dim mainTable = DirectCast(_tables.Value("MBARST01ST01"), MBARST01ST01Table)

            _MBARST01ST01_GROUPIDColumn = New ModelColumn(Of String, String)("MBARST01ST01_GROUPID",
                                                                             mainTable.GROUPIDColumn,
                                                                             Nothing,
                                                                             Nothing)
            Columns.Add(_MBARST01ST01_GROUPIDColumn)
            _MBARST01ST01_GROUPCAPTIONColumn = New ModelColumn(Of String, String)("MBARST01ST01_GROUPCAPTION",
                                                                                  mainTable.GROUPCAPTIONColumn,
                                                                                  Nothing,
                                                                                  Nothing)
            Columns.Add(_MBARST01ST01_GROUPCAPTIONColumn)
        End Sub

        ''' <summary>
        ''' Wraps a table row in a typed row view; innerRow must be an MBARST01ST01Row or the
        ''' DirectCast throws.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New MBARST01ST01RowView(Me, DirectCast(innerRow, MBARST01ST01Table.MBARST01ST01Row))
        End Function

#End Region

#Region " Properties "

        Public ReadOnly Property MBARST01ST01_GROUPIDColumn As ModelColumn(Of String, String)
            Get
                Return _MBARST01ST01_GROUPIDColumn
            End Get
        End Property

        Public ReadOnly Property MBARST01ST01_GROUPCAPTIONColumn As ModelColumn(Of String, String)
            Get
                Return _MBARST01ST01_GROUPCAPTIONColumn
            End Get
        End Property

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(MBARST01ST01RowView)
            End Get
        End Property

#End Region

#Region " Tables "

        ''' <summary>
        ''' Data table for the sub-level. String columns default to Nothing and IDX defaults to 0.
        ''' </summary>
        Public Class MBARST01ST01Table
            Inherits ObroFen.Data.Specialized.ModelTable

#Region " Fields "

            ''' <summary>
            ''' IsPKey marks PKEY as the key column; it is the only column here flagged this way.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly USERDATZUIDBERColumn As New ModelColumn(Of String)("USERDATZUIDBER", Nothing)
            Public ReadOnly USERDATAENIDBERColumn As New ModelColumn(Of String)("USERDATAENIDBER", Nothing)
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly REFPKEYMAINColumn As New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly GROUPIDColumn As New ModelColumn(Of String)("GROUPID", Nothing)
            Public ReadOnly GROUPCAPTIONColumn As New ModelColumn(Of String)("GROUPCAPTION", Nothing)

#End Region

#Region " Constructors "

            ''' <summary>
            ''' Used only by Clone. It adds the columns but creates no child table and no relation,
            ''' unlike the public constructor.
            ''' </summary>
            Protected Sub New()
                MyBase.New("MBARST01ST01")

                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Steps must run in this order. AddColumns has to come first because the relation
            ''' looks up "PKEY" in Columns. CreateChildTables has to come before the relation
            ''' because the relation resolves the child table's "REFPKEY" column by name.
            ''' </summary>
            Public Sub New(ByVal parentTable As MBARST01Table)
                MyBase.New("MBARST01ST01",
                           parentTable)

                AddColumns()
                CreateChildTables()
                ' Creating relations to child tables
                CreateRelation("MBARST01ST01_MBARST01ST01ST01",
                               Columns.Column("PKEY"),
                               Column("MBARST01ST01ST01", "REFPKEY"),
                               True)

                InitClass()
            End Sub

#End Region

#Region " Methods "

            ''' <summary>
            ''' Builds an empty instance through the protected constructor and hands it to
            ''' InitClone, which completes it as the copy.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New MBARST01ST01Table)
            End Function

            ''' <summary>
            ''' The order of these calls sets the table's column order, from PKEY through
            ''' GROUPCAPTION.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(USERDATZUIDBERColumn)
                Columns.Add(USERDATAENIDBERColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(REFPKEYMAINColumn)
                Columns.Add(IDXColumn)
                Columns.Add(GROUPIDColumn)
                Columns.Add(GROUPCAPTIONColumn)
            End Sub

            ''' <summary>
            ''' The new child table is not kept in a variable here; the relation in the public
            ''' constructor finds it again only by the name "MBARST01ST01ST01".
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                Dim st01st01st01 As New MBARST01ST01ST01View.MBARST01ST01ST01Table(Me)
            End Sub

            ''' <summary>
            ''' Creates a view based on the current table.
            ''' </summary>
            ''' <param name="parentRelation">A relation object which leads to
            ''' the parent view.</param>
            ''' <param name="parentRow">A row which acts as parent for data
            ''' filtering in the view.</param>
            ''' <returns>A newly created view containing all appropriate data.
            ''' </returns>
            Public Overrides Function CreateView(
                                                ByVal parentRelation As ModelRelation,
                                                ByVal parentRow As ModelRowBase) _
                                        As ObroFen.Data.ModelView

                ' Without a parent row, the result is an unfiltered view. Otherwise the four
                ' supported parent types are tested in turn, and any other type falls through to
                ' the base implementation. For example, a MBARST01ST01Row passed as parent reaches
                ' the fourth check and gets the overload that takes a row of this same level.
                If parentRow Is Nothing Then
                    Return New MBARST01ST01View(Me)
                End If
                If TypeOf parentRow Is MBARST01View.MBARST01RowView Then
                    Return New MBARST01ST01View(DirectCast(parentRow, MBARST01View.MBARST01RowView),
                                                 parentRelation)
                End If
                If TypeOf parentRow Is MBARST01Table.MBARST01Row Then
                    Return New MBARST01ST01View(DirectCast(parentRow, MBARST01Table.MBARST01Row),
                                                 parentRelation)
                End If
                If TypeOf parentRow Is MBARST01ST01View.MBARST01ST01RowView Then
                    Return New MBARST01ST01View(DirectCast(parentRow, MBARST01ST01View.MBARST01ST01RowView),
                                                 parentRelation)
                End If
                If TypeOf parentRow Is MBARST01ST01Table.MBARST01ST01Row Then
                    Return New MBARST01ST01View(DirectCast(parentRow, MBARST01ST01Table.MBARST01ST01Row),
                                                 parentRelation)
                End If

                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' Initializes the primary key of a result.
            ''' </summary>
            ''' <param name="result">The result to be initialized.</param>
            ''' <returns>The parameter <paramref name="result"/>.</returns>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

                ' Copies the row's RowIdentifier into the primary key column, so a row made by
                ' NewRow already carries a key before the caller sets any field.
                result(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Every row made here goes through InitRow, so it arrives with its key already set.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New MBARST01ST01Row(Me))
            End Function

#End Region

#Region " Properties "

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(MBARST01ST01Row)
                End Get
            End Property

            ''' <summary>
            ''' Reports this table as a sub-table rather than a top-level table.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.SubTable
                End Get
            End Property

#End Region

#Region " Rows "

            ''' <summary>
            ''' Typed row. Each property casts _container to MBARST01ST01Table, so a row that
            ''' belongs to any other table makes every accessor throw.
            ''' </summary>
            Public Class MBARST01ST01Row
                Inherits ObroFen.Data.ModelRow

#Region " Constructors "

                Public Sub New(ByVal table As MBARST01ST01Table)
                    MyBase.New(table)
                End Sub

#End Region

#Region " Properties "

                '
                ' Columns for table "MBARST01ST01"
                '
                Public Property PKEY As String
                    Get
                        Return [Get](DirectCast(_container,
                                                MBARST01ST01Table).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, MBARST01ST01Table).PKEYColumn, value)
                    End Set
                End Property

                Public Property USERDATZUIDBER As String
                    Get
                        Return [Get](DirectCast(_container,
                                                MBARST01ST01Table).USERDATZUIDBERColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, MBARST01ST01Table).USERDATZUIDBERColumn, value)
                    End Set
                End Property

                Public Property USERDATAENIDBER As String
                    Get
                        Return [Get](DirectCast(_container,
                                                MBARST01ST01Table).USERDATAENIDBERColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, MBARST01ST01Table).USERDATAENIDBERColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](DirectCast(_container,
                                                MBARST01ST01Table).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, MBARST01ST01Table).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEYMAIN As String
                    Get
                        Return [Get](DirectCast(_container,
                                                MBARST01ST01Table).REFPKEYMAINColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, MBARST01ST01Table).REFPKEYMAINColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Integer position column with a default of 0. For rows created by the child
                ''' indexer, this column receives the number of siblings that existed before the new
                ''' row.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return [Get](DirectCast(_container,
                                                MBARST01ST01Table).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](DirectCast(_container, MBARST01ST01Table).IDXColumn, value)
                    End Set
                End Property

                Public Property GROUPID As String
                    Get
                        Return [Get](DirectCast(_container,
                                                MBARST01ST01Table).GROUPIDColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, MBARST01ST01Table).GROUPIDColumn, value)
                    End Set
                End Property

                Public Property GROUPCAPTION As String
                    Get
                        Return [Get](DirectCast(_container,
                                                MBARST01ST01Table).GROUPCAPTIONColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, MBARST01ST01Table).GROUPCAPTIONColumn, value)
                    End Set
                End Property

#End Region

#Region " Child Tables' Properties "

                ''' <summary>
                ''' Finds the child rows whose REFPKEY equals this row's PKEY, using the child
                ''' table's REFPKEY index. If rowIndex is inside that set, it returns the row at
                ''' that position. If not and ensureRow is set, it appends rows until the set is
                ''' long enough and returns the last one added. Otherwise it returns Nothing. For
                ''' example, with 2 children, rowIndex 4 and ensureRow True, it adds rows with IDX
                ''' 2, 3 and 4 and returns the IDX 4 row.
                ''' </summary>
                Default Public ReadOnly Property MBARST01ST01ST01_Row(ByVal rowIndex As Integer,
                                                                      Optional ByVal ensureRow As Boolean = False) _
                                               As MBARST01ST01ST01View.MBARST01ST01ST01Table.MBARST01ST01ST01Row
                    Get
                        Dim childTable = DirectCast(GetSafeChildTableProperties("MBARST01ST01ST01"),
                                                    MBARST01ST01ST01View.MBARST01ST01ST01Table)

                        ' The index's row collection is read once for the whole With block. The
                        ' loop below reads .Count again on each pass, so it ends only if AddRow
                        ' makes new rows appear in this same collection.
                        With childTable.IndexContainer.
                                        GetIndex(childTable.REFPKEYColumn).
                                        Rows(PKEY)

                            If .Count > rowIndex Then
                                Return DirectCast(.Item(rowIndex),
                                                  MBARST01ST01ST01View.MBARST01ST01ST01Table.MBARST01ST01ST01Row)
                            ElseIf ensureRow Then
                                Dim result As MBARST01ST01ST01View.MBARST01ST01ST01Table.MBARST01ST01ST01Row
                                Do
                                    result = DirectCast(childTable.NewRow,
                                                        MBARST01ST01ST01View.MBARST01ST01ST01Table.MBARST01ST01ST01Row)
                                    ' The "N" format yields 32 hex digits with no hyphens, giving
                                    ' each child row its own key. Setting REFPKEY to this row's
                                    ' PKEY is what places the new row under this parent in the
                                    ' index.
                                    result.PKEY = System.Guid.NewGuid.ToString("N")
                                    result.REFPKEY = PKEY
                                    ' .Count is read before AddRow, so IDX is zero-based. With 2
                                    ' existing children, the first new row gets 2 and the next
                                    ' gets 3.
                                    result.IDX = .Count

                                    ' The row is added only after its key, parent link and
                                    ' position are set, so the index files it under this parent's
                                    ' PKEY.
                                    DirectCast(childTable, ObroFen.Data.ModelTable).AddRow(result)
                                Loop While .Count <= rowIndex
                                Return result
                            End If

                            Return Nothing
                        End With
                    End Get
                End Property

                ''' <summary>
                ''' Runs the same REFPKEY index lookup as the indexer but returns every child of
                ''' this row as typed rows, without creating any.
                ''' </summary>
                Public ReadOnly Property MBARST01ST01ST01_Rows() _
                                    As IEnumerable(Of MBARST01ST01ST01View.MBARST01ST01ST01Table.MBARST01ST01ST01Row)
                    Get
                        Dim childTable = DirectCast(GetSafeChildTableProperties("MBARST01ST01ST01"),
                                                    MBARST01ST01ST01View.MBARST01ST01ST01Table)

                        With childTable.IndexContainer.
                                        GetIndex(childTable.REFPKEYColumn).
                                        Rows(PKEY)

                            Return .AsEnumerable(Of MBARST01ST01ST01View.MBARST01ST01ST01Table.MBARST01ST01ST01Row)
                        End With
                    End Get
                End Property

#End Region

            End Class

#End Region

        End Class

#End Region

#Region " Row Views "

        Partial Public Class MBARST01ST01RowView
            Inherits ModelRowView

#Region " Properties "

            ''' <summary>
            ''' DisplayName sets the name that TypeDescriptor-based UI, such as grids and property
            ''' editors, shows for this property. The accessors cast _container to MBARST01ST01View
            ''' and go through its view column, which is bound to the table's GROUPID column.
            ''' </summary>
            <DisplayName("GROUPID")>
            Public Property MBARST01ST01_GROUPID As String
                Get
                    Return [Get](DirectCast(_container,
                                            MBARST01ST01View).MBARST01ST01_GROUPIDColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, MBARST01ST01View).MBARST01ST01_GROUPIDColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Same pattern as GROUPID: the label is "GROUPCAPTION", and reads and writes pass
            ''' through the view column bound to the table's GROUPCAPTION column.
            ''' </summary>
            <DisplayName("GROUPCAPTION")>
            Public Property MBARST01ST01_GROUPCAPTION As String
                Get
                    Return [Get](DirectCast(_container,
                                            MBARST01ST01View).MBARST01ST01_GROUPCAPTIONColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, MBARST01ST01View).MBARST01ST01_GROUPCAPTIONColumn, value)
                End Set
            End Property

#End Region

        End Class

#End Region

    End Class

End Namespace
