' Exposes a two-column view (application date and application number) over a list table of eight
' columns, and lets each row of that table reach its own child rows. PFAMST01Table is built as a
' child of PFAMView.PFAMTable: it adds its columns, creates the PFAMST01ST01 child table and links
' its PKEY to the child's REFPKEY. Its CreateView picks one of the PFAMST01View constructors by
' the runtime type of the parent row. The view's CreateColumns maps each view column onto a table
' column, and NewRow wraps each table row in a PFAMST01RowView, whose properties read and write
' through those view columns.
Imports System.ComponentModel
Imports PO7DataClassLibrary.BaseTypes.PI.PFAM.PFAMST01View
Imports ObroFen.Data
Imports ObroFen.Data.Generic
#Region "PFAMST01"


Namespace BaseTypes.PI.PFAM
Partial Public Class PFAMST01View
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' Builds an unparented view straight over the table; CreateView uses it when no parent row is
    ''' given.
    ''' </summary>
    Public Sub New(ByVal mt As PFAMST01Table)

        MyBase.New("PFAM_PFAMST01", mt)
    End Sub

    ''' <summary>
    ''' This and the next three overloads bind the view to one parent row through a relation, one
    ''' for each parent row type CreateView distinguishes; the cast to ModelRowBase selects the base
    ''' constructor.
    ''' </summary>
    Public Sub New(ByVal parentRow As PFAMView.PFAMRowView, ByVal relation As ModelRelation)

        MyBase.New("PFAM_PFAMST01", CType(parentRow, ModelRowBase), relation)
    End Sub

    Public Sub New(ByVal parentRow As PFAMView.PFAMTable.PFAMRow, ByVal relation As ModelRelation)

        MyBase.New("PFAM_PFAMST01", CType(parentRow, ModelRowBase), relation)
    End Sub
    Public Sub New(ByVal parentRow As PFAMST01RowView, ByVal relation As ModelRelation)

        MyBase.New("PFAM_PFAMST01", CType(parentRow, ModelRowBase), relation)
    End Sub

    Public Sub New(ByVal parentRow As PFAMST01Table.PFAMST01Row, ByVal relation As ModelRelation)

        MyBase.New("PFAM_PFAMST01", CType(parentRow, ModelRowBase), relation)
    End Sub

    Protected Overrides Sub CreateColumns()
        ' "PFAMST01" is the same key the table constructors pass to MyBase.New, which is how the
        ' table is found in _tables.
        Dim mt As PFAMST01Table = CType(_tables("PFAMST01"), PFAMST01Table)

        ' The view column gets the "PFAMST01_" prefix but reads the table's own INPAAPPDATE
        ' column, so views of several tables can share one column set without name clashes.
        _PFAMST01_INPAAPPDATEColumn = New ModelColumn(Of DateTime, DateTime)("PFAMST01_INPAAPPDATE", mt.INPAAPPDATEColumn, Nothing, Nothing)
        Columns.Add(_PFAMST01_INPAAPPDATEColumn)

        _PFAMST01_INPAAPPNUMBERColumn = New ModelColumn(Of String, String)("PFAMST01_INPAAPPNUMBER", mt.INPAAPPNUMBERColumn, Nothing, Nothing)
        Columns.Add(_PFAMST01_INPAAPPNUMBERColumn)
    End Sub

    ''' <summary>
    ''' Within this file, assigned only in CreateColumns, so it holds Nothing until that has run.
    ''' </summary>
    Protected _PFAMST01_INPAAPPDATEColumn As ModelColumn(Of DateTime, DateTime)

    Public ReadOnly Property PFAMST01_INPAAPPDATEColumn As ModelColumn(Of DateTime, DateTime)
        Get
            Return _PFAMST01_INPAAPPDATEColumn
        End Get
    End Property

    Protected _PFAMST01_INPAAPPNUMBERColumn As ModelColumn(Of String, String)

    Public ReadOnly Property PFAMST01_INPAAPPNUMBERColumn As ModelColumn(Of String, String)
        Get
            Return _PFAMST01_INPAAPPNUMBERColumn
        End Get
    End Property


    ''' <summary>
    ''' The cast requires innerRow to be a PFAMST01Row; a row of any other type makes CType throw
    ''' InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
        Return New PFAMST01RowView(Me, CType(innerRow, PFAMST01Table.PFAMST01Row))
    End Function

    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(PFAMST01RowView)
        End Get
    End Property

#Region "NestedTable"

    Public Class PFAMST01Table
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>The PKEY column</summary>
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        ''' <summary>The USERDATZUIDBER column</summary>
        Public ReadOnly USERDATZUIDBERColumn As New ModelColumn(Of String)("USERDATZUIDBER", Nothing)
        ''' <summary>The USERDATAENIDBER column</summary>
        Public ReadOnly USERDATAENIDBERColumn As New ModelColumn(Of String)("USERDATAENIDBER", Nothing)
        ''' <summary>The REFPKEY column</summary>
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
        ''' <summary>The REFPKEYMAIN column</summary>
        Public ReadOnly REFPKEYMAINColumn As New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
        ''' <summary>The IDX column</summary>
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
        ''' <summary>The INPAAPPNUMBER column</summary>
        Public ReadOnly INPAAPPNUMBERColumn As New ModelColumn(Of String)("INPAAPPNUMBER", Nothing)
        ''' <summary>The INPAAPPDATE column</summary>
        Public ReadOnly INPAAPPDATEColumn As New ModelColumn(Of DateTime)("INPAAPPDATE", Nothing)

        ''' <summary>
        ''' A new instance of table <see cref="T:PFAMST01Table" /> is created
        ''' </summary>
        Protected Sub New()
            ' Used only by Clone here: no parent table, and neither child tables nor the relation
            ' are created, just the columns.
            MyBase.New("PFAMST01")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Creates child table
        ''' </summary>
        Public Sub New(ByVal parentTable As PFAMView.PFAMTable)
            ' Attaches this table to its parent PFAM table; the order of the following steps
            ' matters.
            MyBase.New("PFAMST01", parentTable)
            AddColumns()
            ' Must run before CreateRelation, because the relation looks up the REFPKEY column of
            ' the PFAMST01ST01 child table that this call creates.
            CreateChildTables()
            ' Links this table's PKEY to the child table's REFPKEY; the PFAMST01ST01_Row and
            ' PFAMST01ST01_Rows properties find child rows through the same pairing.
            CreateRelation("PFAMST01_PFAMST01ST01", Columns.Column("PKEY"), Me.Column("PFAMST01ST01", "REFPKEY"), True)
            InitClass()
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' The clone starts from the parameterless constructor, so it gets columns but no
            ' parent table, child table or relation of its own.
            Return InitClone(New PFAMST01Table())
        End Function

        Protected Sub AddColumns()
            Columns.Add(PKEYColumn)
            Columns.Add(USERDATZUIDBERColumn)
            Columns.Add(USERDATAENIDBERColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(REFPKEYMAINColumn)
            Columns.Add(IDXColumn)
            Columns.Add(INPAAPPNUMBERColumn)
            Columns.Add(INPAAPPDATEColumn)
        End Sub

        Protected Overridable Sub CreateChildTables()
            ' The child table is constructed with this table as its parent; the relation created
            ' in New depends on it.
            Dim t = New PFAMST01ST01View.PFAMST01ST01Table(Me)

        End Sub

        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            ' Nothing yields the unparented view; a parent row of an unrecognised type falls
            ' through to the base implementation.
            If parentRow Is Nothing Then
                Return New PFAMST01View(Me)
            ElseIf TypeOf parentRow Is PFAMView.PFAMRowView Then
                Return New PFAMST01View(CType(parentRow, PFAMView.PFAMRowView), parentRelation)
            ElseIf TypeOf parentRow Is PFAMView.PFAMTable.PFAMRow Then
                Return New PFAMST01View(CType(parentRow, PFAMView.PFAMTable.PFAMRow), parentRelation)
            ElseIf TypeOf parentRow Is PFAMST01RowView Then
                ' A PFAMST01 row can itself act as parent, giving a view of this same table
                ' through the given relation.
                Return New PFAMST01View(CType(parentRow, PFAMST01RowView), parentRelation)
            ElseIf TypeOf parentRow Is PFAMST01Table.PFAMST01Row Then
                Return New PFAMST01View(CType(parentRow, PFAMST01Table.PFAMST01Row), parentRelation)
            End If
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function

        Protected Overloads Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' Every row made by NewRow starts with its primary key equal to its RowIdentifier.
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New PFAMST01Row(Me))
        End Function

        Public Overloads Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(PFAMST01Row)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                ' Marks the table as a list, that is, several rows per parent.
                Return PatConstants.enumTableKind.List
            End Get
        End Property

        Public Class PFAMST01Row
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As PFAMST01Table)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    ' Each accessor casts _container to PFAMST01Table, so a row only works while
                    ' it belongs to a table of this type.
                    Return Me.Get(CType(_container, PFAMST01Table).PKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, PFAMST01Table).PKEYColumn, value)
                End Set
            End Property
            Public Property USERDATZUIDBER As String
                Get
                    Return Me.Get(CType(_container, PFAMST01Table).USERDATZUIDBERColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, PFAMST01Table).USERDATZUIDBERColumn, value)
                End Set
            End Property
            Public Property USERDATAENIDBER As String
                Get
                    Return Me.Get(CType(_container, PFAMST01Table).USERDATAENIDBERColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, PFAMST01Table).USERDATAENIDBERColumn, value)
                End Set
            End Property
            Public Property REFPKEY As String
                Get
                    Return Me.Get(CType(_container, PFAMST01Table).REFPKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, PFAMST01Table).REFPKEYColumn, value)
                End Set
            End Property
            Public Property REFPKEYMAIN As String
                Get
                    Return Me.Get(CType(_container, PFAMST01Table).REFPKEYMAINColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, PFAMST01Table).REFPKEYMAINColumn, value)
                End Set
            End Property
            Public Property IDX As Integer
                Get
                    Return Me.Get(CType(_container, PFAMST01Table).IDXColumn)
                End Get
                Set(value As Integer)
                    Me.Set(CType(_container, PFAMST01Table).IDXColumn, value)
                End Set
            End Property
            Public Property INPAAPPNUMBER As String
                Get
                    Return Me.Get(CType(_container, PFAMST01Table).INPAAPPNUMBERColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, PFAMST01Table).INPAAPPNUMBERColumn, value)
                End Set
            End Property
            Public Property INPAAPPDATE As Date
                Get
                    ' The column was declared with a Nothing default, which VB converts to the
                    ' default DateTime value for an unset cell.
                    Return Me.Get(CType(_container, PFAMST01Table).INPAAPPDATEColumn)
                End Get
                Set(value As Date)
                    Me.Set(CType(_container, PFAMST01Table).INPAAPPDATEColumn, value)
                End Set
            End Property

            Default Public Shadows ReadOnly Property PFAMST01ST01_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As PFAMST01ST01View.PFAMST01ST01Table.PFAMST01ST01Row
                Get
                    ' Fetches the PFAMST01ST01 child table by name so the rows linked to this row
                    ' can be looked up.
                    Dim ct As PFAMST01ST01View.PFAMST01ST01Table = CType(GetSafeChildTableProperties("PFAMST01ST01"), PFAMST01ST01View.PFAMST01ST01Table)
                    ' Index on the child's REFPKEY, filtered to this row's PKEY, gives exactly the
                    ' child rows linked to this row.
                    Dim rows = CType(ct, ModelRowContainer).IndexContainer.GetIndex(New ModelColumn() {ct.REFPKEYColumn}).Rows(PKEY)

                    ' rowIndex is zero-based; with 3 linked rows, indexes 0 to 2 return an
                    ' existing row without creating anything.
                    If rows.Count > rowIndex Then
                        Return CType(rows(rowIndex), PFAMST01ST01View.PFAMST01ST01Table.PFAMST01ST01Row)
                    End If

                    ' With ensureRow, missing rows are appended up to rowIndex; with 2 existing
                    ' rows and rowIndex 4, rows with IDX 2, 3 and 4 are added and the last is
                    ' returned.
                    If ensureRow Then
                        Dim nr As PFAMST01ST01View.PFAMST01ST01Table.PFAMST01ST01Row = Nothing
                        Do
                            nr = CType(ct.NewRow(), PFAMST01ST01View.PFAMST01ST01Table.PFAMST01ST01Row)
                            ' Format "N" gives 32 hex digits without hyphens as the new child's
                            ' key.
                            nr.PKEY = Guid.NewGuid().ToString("N")
                            nr.REFPKEY = PKEY
                            ' IDX takes the count before AddRow, so the appended rows are numbered
                            ' in sequence after the existing ones.
                            nr.IDX = rows.Count
                            ct.AddRow(nr)
                        Loop While rows.Count <= rowIndex
                        Return nr
                    End If

                    ' Without ensureRow, an index past the end gives Nothing rather than an
                    ' exception.
                    Return Nothing
                End Get
            End Property

            Public Shadows ReadOnly Property PFAMST01ST01_Rows As IEnumerable(Of PFAMST01ST01View.PFAMST01ST01Table.PFAMST01ST01Row)
                Get
                    Dim ct As PFAMST01ST01View.PFAMST01ST01Table = CType(GetSafeChildTableProperties("PFAMST01ST01"), PFAMST01ST01View.PFAMST01ST01Table)
                    ' Same index lookup as the indexer, but all of this row's child rows are
                    ' returned as typed rows and none are created.
                    Return CType(ct, ModelRowContainer).IndexContainer.GetIndex(New ModelColumn() {ct.REFPKEYColumn}).Rows(PKEY).AsEnumerable(Of PFAMST01ST01View.PFAMST01ST01Table.PFAMST01ST01Row)

                End Get
            End Property

        End Class ' Row

    End Class '   Table
#End Region
#Region "ModelRowView"

    Partial Public Class PFAMST01RowView
        Inherits ModelRowView

        ''' <summary>
        ''' DisplayName shows the bare column name in data-binding and property-grid UIs, without
        ''' the view's "PFAMST01_" prefix.
        ''' </summary>
        <DisplayName("INPAAPPDATE")>
        Public Property PFAMST01_INPAAPPDATE As DateTime
            Get
                ' The container must be a PFAMST01View; the view column is cast to ModelColumn(Of
                ' DateTime) to match the row's Get and Set.
                Return Me.Get(CType(CType(_container, PFAMST01View).PFAMST01_INPAAPPDATEColumn, ModelColumn(Of DateTime)))
            End Get
            Set(value As DateTime)
                Me.Set(CType(CType(_container, PFAMST01View).PFAMST01_INPAAPPDATEColumn, ModelColumn(Of DateTime)), value)
            End Set
        End Property

        <DisplayName("INPAAPPNUMBER")>
        Public Property PFAMST01_INPAAPPNUMBER As String
            Get
                ' Reads the view's number column, which maps onto the table's INPAAPPNUMBER column
                ' as set up in CreateColumns.
                Return Me.Get(CType(CType(_container, PFAMST01View).PFAMST01_INPAAPPNUMBERColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(CType(_container, PFAMST01View).PFAMST01_INPAAPPNUMBERColumn, ModelColumn(Of String)), value)
            End Set
        End Property

    End Class ' PFAMST01RowView
#End Region

End Class
End Namespace
#End Region
