Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports PatConstants

Namespace BaseTypes.GS.NERO
''' <summary>
''' View named "NERO_NEROST01" over a NEROST01Table; it can cover the whole table or only the rows
''' under a given parent row and relation.
''' </summary>
Public Class NEROST01View
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' Typed model table registered under the name "NEROST01"; a row's PKEY is the key its child
    ''' rows store in REFPKEY.
    ''' </summary>
    Public Class NEROST01Table
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' Only this column is flagged IsPKey, so it is the column InitRow fills with the row
        ''' identifier on every new row.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly USERDATZUIDBERColumn As ModelColumn(Of String)
        Public ReadOnly USERDATAENIDBERColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String)
        Public ReadOnly IDXColumn As ModelColumn(Of Int32)
        Public ReadOnly TABLENAMEColumn As ModelColumn(Of String)
        Public ReadOnly CHANGEDESCColumn As ModelColumn(Of String)
        Public ReadOnly TABLECHANGETYPEColumn As ModelColumn(Of Int32)
        Public ReadOnly PARENTTABLEColumn As ModelColumn(Of String)
        Public ReadOnly IDXMULDELBERColumn As ModelColumn(Of String)

        ''' <summary>
        ''' Used only by Clone; it adds the same columns as the public constructor but creates no
        ''' child tables or relations.
        ''' </summary>
        Protected Sub New()
            MyBase.New("NEROST01")

            PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER")
            USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER")
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN")
            IDXColumn = New ModelColumn(Of Int32)("IDX")
            TABLENAMEColumn = New ModelColumn(Of String)("TABLENAME")
            CHANGEDESCColumn = New ModelColumn(Of String)("CHANGEDESC")
            TABLECHANGETYPEColumn = New ModelColumn(Of Int32)("TABLECHANGETYPE")
            PARENTTABLEColumn = New ModelColumn(Of String)("PARENTTABLE")
            IDXMULDELBERColumn = New ModelColumn(Of String)("IDXMULDELBER")

            ' Columns must be registered before InitClass runs, so the base class sees the full
            ' column set.
            AddColumns()

            InitClass()
        End Sub

        ''' <summary>
        ''' Builds the table as a child of a NERO table, then hangs its own two child tables and
        ''' their relations below it.
        ''' </summary>
        Public Sub New(parentTable As NEROView.NEROTable)
            MyBase.New("NEROST01", parentTable)

            PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER")
            USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER")
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN")
            IDXColumn = New ModelColumn(Of Int32)("IDX")
            TABLENAMEColumn = New ModelColumn(Of String)("TABLENAME")
            CHANGEDESCColumn = New ModelColumn(Of String)("CHANGEDESC")
            TABLECHANGETYPEColumn = New ModelColumn(Of Int32)("TABLECHANGETYPE")
            PARENTTABLEColumn = New ModelColumn(Of String)("PARENTTABLE")
            IDXMULDELBERColumn = New ModelColumn(Of String)("IDXMULDELBER")

            AddColumns()

            ' The child tables must exist before the two CreateRelation calls, because those calls
            ' look the child REFPKEY columns up by table name.
            CreateChildTables()
            ' Links each row's PKEY to the REFPKEY of rows in NEROST01ST01; the child row
            ' accessors below rely on that same key pair through an index.
            CreateRelation("NEROST01_NEROST01ST01", Columns.Column("PKEY"), Column("NEROST01ST01", "REFPKEY"), True)
            CreateRelation("NEROST01_NEROST01ST02", Columns.Column("PKEY"), Column("NEROST01ST02", "REFPKEY"), True)

            InitClass()
        End Sub

        ''' <summary>
        ''' Builds the copy from the parameterless constructor, so it starts without child tables or
        ''' relations, and hands it to InitClone.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New NEROST01Table())
        End Function

        ''' <summary>
        ''' Called by both constructors so that the column order is the same in each; PKEY comes
        ''' first.
        ''' </summary>
        Protected Sub AddColumns()
            Columns.Add(PKEYColumn)
            Columns.Add(USERDATZUIDBERColumn)
            Columns.Add(USERDATAENIDBERColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(REFPKEYMAINColumn)
            Columns.Add(IDXColumn)
            Columns.Add(TABLENAMEColumn)
            Columns.Add(CHANGEDESCColumn)
            Columns.Add(TABLECHANGETYPEColumn)
            Columns.Add(PARENTTABLEColumn)
            Columns.Add(IDXMULDELBERColumn)
        End Sub

        ''' <summary>
        ''' The two child tables are built with Me as their parent; the locals are not read
        ''' afterwards. A subclass that overrides this must still create tables named NEROST01ST01
        ''' and NEROST01ST02, or the relation lookups in the constructor have nothing to find.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()
            Dim nEROST01ST01Table = New NEROST01ST01View.NEROST01ST01Table(Me)
            Dim nEROST01ST02Table = New NEROST01ST02View.NEROST01ST02Table(Me)
        End Sub


        ''' <summary>
        ''' Chooses the view constructor that matches the runtime type of the parent row, so the
        ''' view can be scoped to that row through the given relation.
        ''' </summary>
        Public Overloads Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
            ' With no parent row, the view covers the whole table and parentRelation is ignored.
            If parentRow Is Nothing Then
                Return New NEROST01View(Me)
            ElseIf TypeOf parentRow Is NEROView.NERORowView Then
                Return New NEROST01View(DirectCast(parentRow, NEROView.NERORowView), parentRelation)
            ElseIf TypeOf parentRow Is NEROView.NEROTable.NERORow Then
                Return New NEROST01View(DirectCast(parentRow, NEROView.NEROTable.NERORow), parentRelation)
            ElseIf TypeOf parentRow Is NEROST01View.NEROST01RowView Then
                Return New NEROST01View(DirectCast(parentRow, NEROST01View.NEROST01RowView), parentRelation)
            ElseIf TypeOf parentRow Is NEROST01View.NEROST01Table.NEROST01Row Then
                Return New NEROST01View(DirectCast(parentRow, NEROST01View.NEROST01Table.NEROST01Row), parentRelation)
            Else
                ' Any other parent row type, such as a row from an unrelated table, falls back to
                ' the base implementation.
                Return MyBase.CreateView(parentRelation, parentRow)
            End If
        End Function

        ''' <summary>
        ''' Sets the primary key to the row's RowIdentifier, so each row from NewRow has a PKEY
        ''' before a caller adds it to the table.
        ''' </summary>
        Protected Overloads Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier

            Return result
        End Function

        ''' <summary>
        ''' Every new row passes through InitRow; callers may still overwrite PKEY afterwards, as
        ''' the child row accessors do for their own rows.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New NEROST01Table.NEROST01Row(Me))
        End Function


        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(NEROST01Table.NEROST01Row)
            End Get
        End Property

        ''' <summary>
        ''' Reports this table as a standard table to code that branches on enumTableKind.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.STANDARD
            End Get
        End Property

        ''' <summary>
        ''' Typed row; each property casts _container to NEROST01Table, so a row whose container is
        ''' another table type throws InvalidCastException on first access.
        ''' </summary>
        Public Class NEROST01Row
            Inherits ObroFen.Data.ModelRow

            Public Sub New(table As NEROST01Table)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' Each property reads or writes through the column object held by the owning table,
            ''' not through a column name lookup.
            ''' </summary>
            Public Property PKEY As String
                Get
                    Return [Get](CType(_container, NEROST01Table).PKEYColumn)
                End Get
                Set
                    [Set](CType(_container, NEROST01Table).PKEYColumn, value)
                End Set
            End Property
            Public Property USERDATZUIDBER As String
                Get
                    Return [Get](CType(_container, NEROST01Table).USERDATZUIDBERColumn)
                End Get
                Set
                    [Set](CType(_container, NEROST01Table).USERDATZUIDBERColumn, value)
                End Set
            End Property
            Public Property USERDATAENIDBER As String
                Get
                    Return [Get](CType(_container, NEROST01Table).USERDATAENIDBERColumn)
                End Get
                Set
                    [Set](CType(_container, NEROST01Table).USERDATAENIDBERColumn, value)
                End Set
            End Property
            Public Property REFPKEY As String
                Get
                    Return [Get](CType(_container, NEROST01Table).REFPKEYColumn)
                End Get
                Set
                    [Set](CType(_container, NEROST01Table).REFPKEYColumn, value)
                End Set
            End Property
            Public Property REFPKEYMAIN As String
                Get
                    Return [Get](CType(_container, NEROST01Table).REFPKEYMAINColumn)
                End Get
                Set
                    [Set](CType(_container, NEROST01Table).REFPKEYMAINColumn, value)
                End Set
            End Property
            Public Property IDX As Int32
                Get
                    Return [Get](CType(_container, NEROST01Table).IDXColumn)
                End Get
                Set
                    [Set](CType(_container, NEROST01Table).IDXColumn, value)
                End Set
            End Property
            Public Property TABLENAME As String
                Get
                    Return [Get](CType(_container, NEROST01Table).TABLENAMEColumn)
                End Get
                Set
                    [Set](CType(_container, NEROST01Table).TABLENAMEColumn, value)
                End Set
            End Property
            Public Property CHANGEDESC As String
                Get
                    Return [Get](CType(_container, NEROST01Table).CHANGEDESCColumn)
                End Get
                Set
                    [Set](CType(_container, NEROST01Table).CHANGEDESCColumn, value)
                End Set
            End Property
            Public Property TABLECHANGETYPE As Int32
                Get
                    Return [Get](CType(_container, NEROST01Table).TABLECHANGETYPEColumn)
                End Get
                Set
                    [Set](CType(_container, NEROST01Table).TABLECHANGETYPEColumn, value)
                End Set
            End Property
            Public Property PARENTTABLE As String
                Get
                    Return [Get](CType(_container, NEROST01Table).PARENTTABLEColumn)
                End Get
                Set
                    [Set](CType(_container, NEROST01Table).PARENTTABLEColumn, value)
                End Set
            End Property
            Public Property IDXMULDELBER As String
                Get
                    Return [Get](CType(_container, NEROST01Table).IDXMULDELBERColumn)
                End Get
                Set
                    [Set](CType(_container, NEROST01Table).IDXMULDELBERColumn, value)
                End Set
            End Property

            ' ChildRelations

            Default Public ReadOnly Property NEROST01ST01_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As NEROST01ST01View.NEROST01ST01Table.NEROST01ST01Row
                Get
                    ' As the default property, row(i) reads as this; it fetches the child table by
                    ' name on each call.
                    Dim t = DirectCast(GetSafeChildTableProperties("NEROST01ST01"), NEROST01ST01View.NEROST01ST01Table)
                    ' Gets the rows of NEROST01ST01 whose REFPKEY equals this row's PKEY, using
                    ' the REFPKEY index instead of a scan.
                    Dim rowset = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(PKEY)

                    ' rowIndex is a zero-based position and is expected to be zero or more; any
                    ' index below the count returns an existing row without changes.
                    If rowset.Count > rowIndex Then
                        Return DirectCast(rowset(rowIndex), NEROST01ST01View.NEROST01ST01Table.NEROST01ST01Row)
                    ElseIf ensureRow Then
                        Dim row As NEROST01ST01View.NEROST01ST01Table.NEROST01ST01Row = Nothing
                        ' Appends rows until the set reaches rowIndex and returns the last row
                        ' added. For example, with one existing child and rowIndex 3, rows with
                        ' IDX 1, 2 and 3 are added and the IDX 3 row is returned. The loop
                        ' condition rereads rowset.Count, so it relies on the index's row set
                        ' growing as each row is added.
                        Do
                            row = DirectCast(t.NewRow(), NEROST01ST01View.NEROST01ST01Table.NEROST01ST01Row)
                            ' Replaces the key that NewRow set with a fresh GUID in "N" format,
                            ' which is 32 hex digits without hyphens.
                            row.PKEY = Guid.NewGuid.ToString("N")
                            row.REFPKEY = PKEY
                            ' IDX records the row's position among this parent's children, taken
                            ' as the count before the row is added.
                            row.IDX = rowset.Count
                            t.AddRow(row)
                        Loop While rowset.Count <= rowIndex
                        Return row
                    Else
                        ' Without ensureRow, an index past the end yields Nothing instead of an
                        ' exception.
                        Return Nothing
                    End If
                End Get
            End Property

            ''' <summary>
            ''' Returns every NEROST01ST01 row keyed to this PKEY, typed and unchanged; unlike the
            ''' indexed accessor, it never creates rows.
            ''' </summary>
            Public ReadOnly Property NEROST01ST01_Rows As IEnumerable(Of NEROST01ST01View.NEROST01ST01Table.NEROST01ST01Row)
                Get
                    Dim t = DirectCast(GetSafeChildTableProperties("NEROST01ST01"), NEROST01ST01View.NEROST01ST01Table)
                    Return t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of NEROST01ST01View.NEROST01ST01Table.NEROST01ST01Row)()
                End Get
            End Property

            ''' <summary>
            ''' Same lookup and on-demand creation as NEROST01ST01_Row, but on child table
            ''' NEROST01ST02 and its REFPKEY index.
            ''' </summary>
            Public ReadOnly Property NEROST01ST02_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As NEROST01ST02View.NEROST01ST02Table.NEROST01ST02Row
                Get
                    Dim t = DirectCast(GetSafeChildTableProperties("NEROST01ST02"), NEROST01ST02View.NEROST01ST02Table)
                    Dim rowset = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(PKEY)

                    If rowset.Count > rowIndex Then
                        Return DirectCast(rowset(rowIndex), NEROST01ST02View.NEROST01ST02Table.NEROST01ST02Row)
                    ElseIf ensureRow Then
                        Dim row As NEROST01ST02View.NEROST01ST02Table.NEROST01ST02Row = Nothing
                        Do
                            row = DirectCast(t.NewRow(), NEROST01ST02View.NEROST01ST02Table.NEROST01ST02Row)
                            row.PKEY = Guid.NewGuid.ToString("N")
                            row.REFPKEY = PKEY
                            row.IDX = rowset.Count
                            t.AddRow(row)
                        Loop While rowset.Count <= rowIndex
                        Return row
                    Else
                        Return Nothing
                    End If
                End Get
            End Property

            ''' <summary>
            ''' Returns every NEROST01ST02 row keyed to this PKEY; like NEROST01ST01_Rows, it never
            ''' adds rows.
            ''' </summary>
            Public ReadOnly Property NEROST01ST02_Rows As IEnumerable(Of NEROST01ST02View.NEROST01ST02Table.NEROST01ST02Row)
                Get
                    Dim t = DirectCast(GetSafeChildTableProperties("NEROST01ST02"), NEROST01ST02View.NEROST01ST02Table)
                    Return t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of NEROST01ST02View.NEROST01ST02Table.NEROST01ST02Row)()
                End Get
            End Property

        End Class

    End Class

    ''' <summary>
    ''' View columns are set in CreateColumns and stay Nothing until it runs. Each one pairs a
    ''' "NEROST01_"-prefixed view name with the matching table column. Only six of the table's
    ''' eleven columns are exposed.
    ''' </summary>
    Protected _NEROST01_CHANGEDESCColumn As ModelColumn(Of String, String)
    Protected _NEROST01_IDXMULDELBERColumn As ModelColumn(Of String, String)
    Protected _NEROST01_PARENTTABLEColumn As ModelColumn(Of String, String)
    Protected _NEROST01_PKEYColumn As ModelColumn(Of String, String)
    Protected _NEROST01_TABLECHANGETYPEColumn As ModelColumn(Of Int32, Int32)
    Protected _NEROST01_TABLENAMEColumn As ModelColumn(Of String, String)

    ''' <summary>
    ''' View over the whole given table, as created by CreateView when there is no parent row.
    ''' </summary>
    Public Sub New(mt As NEROST01Table)
        MyBase.New("NERO_NEROST01", mt)
    End Sub

    ''' <summary>
    ''' These four constructors differ only in the parent row type and match the four typed branches
    ''' in NEROST01Table.CreateView.
    ''' </summary>
    Public Sub New(parentRow As NEROView.NERORowView, relation As ModelRelation)
        MyBase.New("NERO_NEROST01", parentRow, relation)
    End Sub

    Public Sub New(parentRow As NEROView.NEROTable.NERORow, relation As ModelRelation)
        MyBase.New("NERO_NEROST01", parentRow, relation)
    End Sub

    Public Sub New(parentRow As NEROST01RowView, relation As ModelRelation)
        MyBase.New("NERO_NEROST01", parentRow, relation)
    End Sub

    Public Sub New(parentRow As NEROST01Table.NEROST01Row, relation As ModelRelation)
        MyBase.New("NERO_NEROST01", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Requires the base view to have registered the table under "NEROST01" in _tables, since the
    ''' lookup is by that exact name.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        ' DirectCast throws if the table registered under that name is not a NEROST01Table.
        Dim t = DirectCast(_tables("NEROST01"), NEROST01Table)

        _NEROST01_CHANGEDESCColumn = New ModelColumn(Of String, String)("NEROST01_CHANGEDESC", t.CHANGEDESCColumn)
        Columns.Add(_NEROST01_CHANGEDESCColumn)

        _NEROST01_IDXMULDELBERColumn = New ModelColumn(Of String, String)("NEROST01_IDXMULDELBER", t.IDXMULDELBERColumn)
        Columns.Add(_NEROST01_IDXMULDELBERColumn)

        _NEROST01_PARENTTABLEColumn = New ModelColumn(Of String, String)("NEROST01_PARENTTABLE", t.PARENTTABLEColumn)
        Columns.Add(_NEROST01_PARENTTABLEColumn)

        _NEROST01_PKEYColumn = New ModelColumn(Of String, String)("NEROST01_PKEY", t.PKEYColumn)
        Columns.Add(_NEROST01_PKEYColumn)

        _NEROST01_TABLECHANGETYPEColumn = New ModelColumn(Of Int32, Int32)("NEROST01_TABLECHANGETYPE", t.TABLECHANGETYPEColumn)
        Columns.Add(_NEROST01_TABLECHANGETYPEColumn)

        _NEROST01_TABLENAMEColumn = New ModelColumn(Of String, String)("NEROST01_TABLENAME", t.TABLENAMEColumn)
        Columns.Add(_NEROST01_TABLENAMEColumn)

    End Sub

    ''' <summary>
    ''' These properties expose the fields as filled by CreateColumns; they return Nothing if read
    ''' before CreateColumns has run.
    ''' </summary>
    Public ReadOnly Property NEROST01_CHANGEDESCColumn As ModelColumn(Of String, String)
        Get
            Return _NEROST01_CHANGEDESCColumn
        End Get
    End Property
    Public ReadOnly Property NEROST01_IDXMULDELBERColumn As ModelColumn(Of String, String)
        Get
            Return _NEROST01_IDXMULDELBERColumn
        End Get
    End Property
    Public ReadOnly Property NEROST01_PARENTTABLEColumn As ModelColumn(Of String, String)
        Get
            Return _NEROST01_PARENTTABLEColumn
        End Get
    End Property
    Public ReadOnly Property NEROST01_PKEYColumn As ModelColumn(Of String, String)
        Get
            Return _NEROST01_PKEYColumn
        End Get
    End Property
    Public ReadOnly Property NEROST01_TABLECHANGETYPEColumn As ModelColumn(Of Int32, Int32)
        Get
            Return _NEROST01_TABLECHANGETYPEColumn
        End Get
    End Property
    Public ReadOnly Property NEROST01_TABLENAMEColumn As ModelColumn(Of String, String)
        Get
            Return _NEROST01_TABLENAMEColumn
        End Get
    End Property

    ''' <summary>
    ''' Wraps a table row in a NEROST01RowView bound to this view; CType throws if innerRow is not a
    ''' NEROST01Row.
    ''' </summary>
    Protected Overloads Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
        Return New NEROST01RowView(Me, CType(innerRow, NEROST01Table.NEROST01Row))
    End Function

    ''' <summary>
    ''' Reports the row-view type, not the table row type that NEROST01Table.RowType gives.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(NEROST01RowView)
        End Get
    End Property

    ''' <summary>
    ''' Row wrapper whose properties go through the view's prefixed columns instead of the table's
    ''' columns.
    ''' </summary>
    Public Class NEROST01RowView
        Inherits ModelRowView

        ''' <summary>
        ''' DisplayName gives property grids and data binding the unprefixed column name in place of
        ''' the property name.
        ''' </summary>
        <DisplayName("CHANGEDESC")>
        Public Property NEROST01_CHANGEDESC As String
            Get
                ' Casts the view's two-type column to ModelColumn(Of String) and passes it to
                ' [Get]; the setter uses the same cast for [Set].
                Return [Get](DirectCast(CType(_container, NEROST01View).NEROST01_CHANGEDESCColumn, ModelColumn(Of String)))
            End Get
            Set
                [Set](DirectCast(CType(_container, NEROST01View).NEROST01_CHANGEDESCColumn, ModelColumn(Of String)), Value)
            End Set
        End Property

        <DisplayName("IDXMULDELBER")>
        Public Property NEROST01_IDXMULDELBER As String
            Get
                Return [Get](DirectCast(CType(_container, NEROST01View).NEROST01_IDXMULDELBERColumn, ModelColumn(Of String)))
            End Get
            Set
                [Set](DirectCast(CType(_container, NEROST01View).NEROST01_IDXMULDELBERColumn, ModelColumn(Of String)), Value)
            End Set
        End Property

        <DisplayName("PARENTTABLE")>
        Public Property NEROST01_PARENTTABLE As String
            Get
                Return [Get](DirectCast(CType(_container, NEROST01View).NEROST01_PARENTTABLEColumn, ModelColumn(Of String)))
            End Get
            Set
                [Set](DirectCast(CType(_container, NEROST01View).NEROST01_PARENTTABLEColumn, ModelColumn(Of String)), Value)
            End Set
        End Property

        <DisplayName("PKEY")>
        Public Property NEROST01_PKEY As String
            Get
                Return [Get](DirectCast(CType(_container, NEROST01View).NEROST01_PKEYColumn, ModelColumn(Of String)))
            End Get
            Set
                [Set](DirectCast(CType(_container, NEROST01View).NEROST01_PKEYColumn, ModelColumn(Of String)), Value)
            End Set
        End Property

        <DisplayName("TABLECHANGETYPE")>
        Public Property NEROST01_TABLECHANGETYPE As Int32
            Get
                Return [Get](DirectCast(CType(_container, NEROST01View).NEROST01_TABLECHANGETYPEColumn, ModelColumn(Of Int32)))
            End Get
            Set
                [Set](DirectCast(CType(_container, NEROST01View).NEROST01_TABLECHANGETYPEColumn, ModelColumn(Of Int32)), Value)
            End Set
        End Property

        <DisplayName("TABLENAME")>
        Public Property NEROST01_TABLENAME As String
            Get
                Return [Get](DirectCast(CType(_container, NEROST01View).NEROST01_TABLENAMEColumn, ModelColumn(Of String)))
            End Get
            Set
                [Set](DirectCast(CType(_container, NEROST01View).NEROST01_TABLENAMEColumn, ModelColumn(Of String)), Value)
            End Set
        End Property

    End Class

End Class ' NEROST01View
End Namespace ' NEROST01View.vb
