' Defines a typed data model for a table named BIBLST07 and a view over it that exposes one
' column, KINDDOCUMENT, under the name BIBLST07_KINDDOCUMENT. The table is built as a child of a
' BIBLTable and creates its own child table BIBLST07ST01, linked by a relation from this table's
' PKEY to the child's REFPKEY. The table's CreateView picks a view constructor from the runtime
' type of the parent row, and the view's NewRow wraps each table row in a BIBLST07RowView. New
' table rows get their primary key from RowIdentifier in InitRow. Each row reaches its child rows
' through an index on the child table's REFPKEY column, looked up by the row's own PKEY.
Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Constraints
Imports ObroFen.Data.Filters
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports PatConstants

Namespace BaseTypes.PI.BIBL

    Partial Public Class BIBLST07View
        Inherits ObroFen.Data.Specialized.ModelView

#Region "ModelView"

        ''' <summary>
        ''' Builds a view over the whole table; every constructor passes the same view name,
        ''' "BIBL_BIBLST07", to the base class.
        ''' </summary>
        Public Sub New(ByVal mt As BIBLST07Table)
            MyBase.New("BIBL_BIBLST07", mt)
        End Sub

        ''' <summary>
        ''' The four overloads that take a parent row and a relation match, one for one, the four
        ''' parent row types that BIBLST07Table.CreateView tests for.
        ''' </summary>
        Public Sub New(ByVal parentRow As BIBLView.BIBLRowView, ByVal relation As ModelRelation)
            MyBase.New("BIBL_BIBLST07", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As BIBLView.BIBLTable.BIBLRow, ByVal relation As ModelRelation)
            MyBase.New("BIBL_BIBLST07", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As BIBLST07View.BIBLST07RowView, ByVal relation As ModelRelation)
            MyBase.New("BIBL_BIBLST07", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As BIBLST07View.BIBLST07Table.BIBLST07Row, ByVal relation As ModelRelation)
            MyBase.New("BIBL_BIBLST07", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Looks up the table registered under "BIBLST07" and wraps its KINDDOCUMENTColumn, so
        ''' reads and writes of BIBLST07_KINDDOCUMENT go to that table column. Only this one column
        ''' is added to the view; the other table columns stay reachable through BIBLST07Row.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            Dim BIBLST07T As BIBLST07Table = _tables.Value("BIBLST07")
            _BIBLST07_KINDDOCUMENTColumn = New ModelColumn(Of String, String)("BIBLST07_KINDDOCUMENT", BIBLST07T.KINDDOCUMENTColumn)
            Columns.Add(_BIBLST07_KINDDOCUMENTColumn)
        End Sub

        ''' <summary>
        ''' Holds Nothing until CreateColumns has run.
        ''' </summary>
        Protected _BIBLST07_KINDDOCUMENTColumn As ModelColumn(Of String, String)
        Public ReadOnly Property BIBLST07_KINDDOCUMENTColumn() As ModelColumn(Of String, String)
            Get
                Return _BIBLST07_KINDDOCUMENTColumn
            End Get
        End Property

        ''' <summary>
        ''' The cast throws InvalidCastException if innerRow is not a BIBLST07Row.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New BIBLST07RowView(Me, CType(innerRow, BIBLST07Table.BIBLST07Row))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(BIBLST07RowView)
            End Get
        End Property

#End Region

#Region "Table"

        Partial Public Class BIBLST07Table
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' VB runs these field initializers right after MyBase.New, so the columns exist by the
            ''' time AddColumns runs in either constructor. PKEY is marked as the primary key, the
            ''' string columns default to Nothing, and IDX defaults to 0.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly USERDATZUIDBERColumn As New ModelColumn(Of String)("USERDATZUIDBER", Nothing)
            Public ReadOnly USERDATAENIDBERColumn As New ModelColumn(Of String)("USERDATAENIDBER", Nothing)
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly REFPKEYMAINColumn As New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly KINDDOCUMENTColumn As New ModelColumn(Of String)("KINDDOCUMENT", Nothing)

            '''<summary>Creates a parent BIBLST07Table.</summary>
            Protected Sub New()
                ' Used by Clone; it adds the columns but creates no child table and no relation.
                MyBase.New("BIBLST07")
                AddColumns()
                InitClass()
            End Sub

            '''<summary>Creates a child BIBLST07Table.</summary>
            Public Sub New(ByVal parentTable As BIBLView.BIBLTable)
                ' The order matters: columns go in before CreateRelation looks up PKEY in
                ' Me.Columns, and CreateChildTables must run first so that Column("BIBLST07ST01",
                ' "REFPKEY") can find the child table.
                MyBase.New("BIBLST07", parentTable)
                AddColumns()
                CreateChildTables()
                CreateRelation("BIBLST07_BIBLST07ST01", Me.Columns.Column("PKEY"), Column("BIBLST07ST01", "REFPKEY"), True)
                InitClass()
            End Sub
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' The new instance comes from the parameterless constructor and is then handed to
                ' InitClone.
                Return InitClone(New BIBLST07Table)
            End Function


            ''' <summary>
            ''' Columns are added in this fixed order, which sets their order in the Columns
            ''' collection.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(USERDATZUIDBERColumn)
                Columns.Add(USERDATAENIDBERColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(REFPKEYMAINColumn)
                Columns.Add(IDXColumn)
                Columns.Add(KINDDOCUMENTColumn)
            End Sub

            Protected Overridable Sub CreateChildTables()
                ' The variable is never read again; the child table is built with Me as its parent
                ' and is later found by the name BIBLST07ST01.
                Dim BIBLST07ST01T As New BIBLST07ST01View.BIBLST07ST01Table(Me)
            End Sub
            ''' <summary>
            ''' A Nothing parent gives a view over the whole table. A parent row of any type not
            ''' tested here falls through to the base implementation.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New BIBLST07View(Me)
                ElseIf TypeOf parentRow Is BIBLView.BIBLRowView Then
                    Return New BIBLST07View(DirectCast(parentRow, BIBLView.BIBLRowView), parentRelation)
                ElseIf TypeOf parentRow Is BIBLView.BIBLTable.BIBLRow Then
                    Return New BIBLST07View(DirectCast(parentRow, BIBLView.BIBLTable.BIBLRow), parentRelation)
                ElseIf TypeOf parentRow Is BIBLST07View.BIBLST07RowView Then
                    Return New BIBLST07View(DirectCast(parentRow, BIBLST07View.BIBLST07RowView), parentRelation)
                ElseIf TypeOf parentRow Is BIBLST07View.BIBLST07Table.BIBLST07Row Then
                    Return New BIBLST07View(DirectCast(parentRow, BIBLST07View.BIBLST07Table.BIBLST07Row), parentRelation)
                End If
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' Sets the primary key to the row's RowIdentifier, so every row from NewRow has a PKEY
            ''' before it is added to a table.
            ''' </summary>
            Protected Overloads Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New BIBLST07Table.BIBLST07Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(BIBLST07Table.BIBLST07Row)
                End Get
            End Property

            ''' <summary>
            ''' Reports this table as a standard table kind.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return enumTableKind.Standard
                End Get
            End Property

            ''' <summary>
            ''' Every typed accessor casts _container to BIBLST07Table on each call, so a row must
            ''' belong to that table type.
            ''' </summary>
            Public Class BIBLST07Row
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As BIBLST07Table)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, BIBLST07Table).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, BIBLST07Table).PKEYColumn, value)
                    End Set
                End Property

                Public Property USERDATZUIDBER() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, BIBLST07Table).USERDATZUIDBERColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, BIBLST07Table).USERDATZUIDBERColumn, value)
                    End Set
                End Property

                Public Property USERDATAENIDBER() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, BIBLST07Table).USERDATAENIDBERColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, BIBLST07Table).USERDATAENIDBERColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, BIBLST07Table).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, BIBLST07Table).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEYMAIN() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, BIBLST07Table).REFPKEYMAINColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, BIBLST07Table).REFPKEYMAINColumn, value)
                    End Set
                End Property

                Public Property IDX() As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(_container, BIBLST07Table).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(Of Integer)(CType(_container, BIBLST07Table).IDXColumn, value)
                    End Set
                End Property

                Public Property KINDDOCUMENT() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, BIBLST07Table).KINDDOCUMENTColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, BIBLST07Table).KINDDOCUMENTColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Finds the child rows whose REFPKEY equals this row's PKEY and returns the one at
                ''' position rowIndex in the index, not the one whose IDX equals rowIndex. If there
                ''' are too few children and ensureRow is False, it returns Nothing. If ensureRow is
                ''' True, it appends rows until the position exists. For example, with 2 children
                ''' and rowIndex 4, it adds rows with IDX 2, 3 and 4 and returns the last one.
                ''' </summary>
                Default Public ReadOnly Property BIBLST07ST01_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As BIBLST07ST01View.BIBLST07ST01Table.BIBLST07ST01Row
                    Get
                        Dim childTable As BIBLST07ST01View.BIBLST07ST01Table = GetSafeChildTableProperties("BIBLST07ST01")
                        Dim index As ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(PKEY)
                        Dim childRow As BIBLST07ST01View.BIBLST07ST01Table.BIBLST07ST01Row
                        If index.Count > rowIndex Then
                            childRow = index.Item(rowIndex)
                        Else
                            If ensureRow Then
                                ' The loop condition reads index.Count again, so the loop ends
                                ' only if the index collection grows with each AddRow.
                                Do
                                    childRow = childTable.NewRow
                                    ' Replaces the key given by the child table's NewRow with a
                                    ' fresh GUID written as 32 hex digits with no hyphens. IDX is
                                    ' then set to the current child count.
                                    childRow.PKEY = Guid.NewGuid.ToString("N")
                                    childRow.REFPKEY = Me.PKEY
                                    childRow.IDX = index.Count
                                    childTable.AddRow(childRow)
                                Loop While index.Count <= rowIndex
                            Else
                                Return Nothing
                            End If
                        End If
                        Return childRow
                    End Get
                End Property

                ''' <summary>
                ''' Uses the same index lookup as the indexer but never creates rows; it yields an
                ''' empty sequence when the row has no children.
                ''' </summary>
                Public ReadOnly Property BIBLST07ST01_Rows() As IEnumerable(Of BIBLST07ST01View.BIBLST07ST01Table.BIBLST07ST01Row)
                    Get
                        Dim result As BIBLST07ST01View.BIBLST07ST01Table = GetSafeChildTableProperties("BIBLST07ST01")
                        Return result.IndexContainer.GetIndex(New ModelColumn() {result.REFPKEYColumn}).Rows(PKEY).AsEnumerable(Of BIBLST07ST01View.BIBLST07ST01Table.BIBLST07ST01Row)()
                    End Get
                End Property

            End Class

        End Class

#End Region

#Region "Row"

        Partial Public Class BIBLST07RowView
            Inherits ModelRowView

            ''' <summary>
            ''' The DisplayName attribute from System.ComponentModel sets the label that property
            ''' grids and data binding show for this property.
            ''' </summary>
            <DisplayName("KINDDOCUMENT")>
            Public Property BIBLST07_KINDDOCUMENT As String
                Get
                    ' Reads through the view column, which maps to
                    ' BIBLST07Table.KINDDOCUMENTColumn; the cast requires the row view to belong
                    ' to a BIBLST07View.
                    Return Me.Get(Of String)(CType(_container, BIBLST07View).BIBLST07_KINDDOCUMENTColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BIBLST07View).BIBLST07_KINDDOCUMENTColumn, value)
                End Set
            End Property

        End Class
#End Region

    End Class

End Namespace
