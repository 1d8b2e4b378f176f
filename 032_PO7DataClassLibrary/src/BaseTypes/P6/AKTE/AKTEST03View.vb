' Defines a model view over a detail table, AKTEST03Table, and its one-row-per-parent property
' table, VERWEIIDTable. AKTEST03Table is built under an AKTETable parent. It creates two child
' tables (AKTEST03ST01 and VERWEIID) and links each child's REFPKEY to its own PKEY through named
' relations. Row properties find child rows by looking up the parent PKEY in the child's REFPKEY
' index, and VERWEIID_Row creates the VERWEIID row on first access. The view exposes six VERWEIID
' value columns as flattened columns with a VERWEIID_ prefix, and AKTEST03RowView reads and writes
' them through the view's column properties.
Imports PO7DataClassLibrary.BaseTypes.P6.AKTE.AKTEView.AKTETable
Imports ObroFen.Common.CommonFunctions
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports PO7DataClassLibrary.BaseTypes.P6.ControlTypes

Namespace BaseTypes.P6.AKTE

    ''' <summary>
    ''' Every constructor passes the view name "AKTE_AKTEST03" to ModelView; they differ only in
    ''' which parent they attach to. The four parent-row overloads match the four row types that
    ''' AKTEST03Table.CreateView checks for.
    ''' </summary>
    Public Class AKTEST03View
        Inherits ModelView

        ''' <summary>
        ''' The six flattened columns stay Nothing until CreateColumns assigns them, so the public
        ''' column properties below return Nothing before that.
        ''' </summary>
        Protected _VERWEIID_VALUEColumn As ModelColumn(Of String, String)
        Protected _VERWEIID_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _VERWEIID_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _VERWEIID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _VERWEIID_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _VERWEIID_VALUE1Column As ModelColumn(Of String, String)

        ''' <summary>
        ''' View over the table with no parent row; CreateView uses this overload when parentRow is
        ''' Nothing.
        ''' </summary>
        Public Sub New(mt As AKTEST03Table)
            MyBase.New("AKTE_AKTEST03", mt)
        End Sub

        ''' <summary>
        ''' The parent is a row view of the AKTE view; the rows shown are narrowed through the given
        ''' relation.
        ''' </summary>
        Public Sub New(parentRow As AKTEView.AKTERowView, relation As ObroFen.Data.ModelRelation)
            MyBase.New("AKTE_AKTEST03", parentRow, relation)
        End Sub

        Public Sub New(parentRow As AKTEView.AKTETable.AKTERow, relation As ObroFen.Data.ModelRelation)
            MyBase.New("AKTE_AKTEST03", parentRow, relation)
        End Sub

        Public Sub New(parentRow As AKTEST03RowView, relation As ObroFen.Data.ModelRelation)
            MyBase.New("AKTE_AKTEST03", parentRow, relation)
        End Sub

        Public Sub New(parentRow As AKTEST03Table.AKTEST03Row, relation As ObroFen.Data.ModelRelation)
            MyBase.New("AKTE_AKTEST03", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Pulls the VERWEIID table out of _tables and wraps six of its columns, leaving out PKEY,
        ''' REFPKEY and IDX. CType throws an InvalidCastException if the "VERWEIID" entry is not a
        ''' VERWEIIDTable. Each view column is named "VERWEIID_" plus the source column name and is
        ''' registered in Columns in the order the source table declares it. The third constructor
        ''' argument is passed as Nothing for all six.
        ''' </summary>
        Protected Overrides Sub CreateColumns()

            With CType(_tables.Value("VERWEIID"), VERWEIIDTable)
                _VERWEIID_VALUEColumn = New ModelColumn(Of String, String)("VERWEIID_VALUE", .VALUEColumn, Nothing)
                Columns.Add(_VERWEIID_VALUEColumn)
                _VERWEIID_VALUEFICColumn = New ModelColumn(Of String, String)("VERWEIID_VALUEFIC", .VALUEFICColumn, Nothing)
                Columns.Add(_VERWEIID_VALUEFICColumn)
                _VERWEIID_VALUEQMODEColumn = New ModelColumn(Of String, String)("VERWEIID_VALUEQMODE", .VALUEQMODEColumn, Nothing)
                Columns.Add(_VERWEIID_VALUEQMODEColumn)
                _VERWEIID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("VERWEIID_VALUEINFOCONDPARAM", .VALUEINFOCONDPARAMColumn, Nothing)
                Columns.Add(_VERWEIID_VALUEINFOCONDPARAMColumn)
                _VERWEIID_VALUEDBColumn = New ModelColumn(Of String, String)("VERWEIID_VALUEDB", .VALUEDBColumn, Nothing)
                Columns.Add(_VERWEIID_VALUEDBColumn)
                _VERWEIID_VALUE1Column = New ModelColumn(Of String, String)("VERWEIID_VALUE1", .VALUE1Column, Nothing)
                Columns.Add(_VERWEIID_VALUE1Column)
            End With

        End Sub

        ''' <summary>
        ''' Gives the view's VERWEIID_VALUE column to AKTEST03RowView.VERWEIID_VALUE, which casts
        ''' _container to AKTEST03View to reach it.
        ''' </summary>
        Public ReadOnly Property VERWEIID_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _VERWEIID_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property VERWEIID_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _VERWEIID_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property VERWEIID_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _VERWEIID_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property VERWEIID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _VERWEIID_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property VERWEIID_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _VERWEIID_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property VERWEIID_VALUE1Column As ModelColumn(Of String, String)
            Get
                Return _VERWEIID_VALUE1Column
            End Get
        End Property

        ''' <summary>
        ''' Wraps each inner row in an AKTEST03RowView bound to this view; the cast throws if the
        ''' inner row is not an AKTEST03Row.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New AKTEST03RowView(Me, CType(innerRow, AKTEST03Table.AKTEST03Row))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(AKTEST03RowView)
            End Get
        End Property

        ''' <summary>
        ''' Storage table for the detail rows under an AKTE row; it owns the AKTEST03ST01 and
        ''' VERWEIID child tables.
        ''' </summary>
        Public Class AKTEST03Table
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' PKEY is the only column flagged IsPKey. InitRow fills the primary key from
            ''' RowIdentifier, and child tables join on it through their REFPKEY columns.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
            Public ReadOnly REFPKEYMAINColumn As New ModelColumn(Of String)("REFPKEYMAIN")
            ''' <summary>
            ''' IDX is a position number; the indexer on AKTEST03Row sets it on the child rows it
            ''' appends.
            ''' </summary>
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")

            ''' <summary>
            ''' Parameterless constructor used by Clone: this constructor adds the columns but
            ''' creates no child tables or relations itself before handing the instance to
            ''' InitClone.
            ''' </summary>
            Protected Sub New()
                MyBase.New("AKTEST03")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Order matters here: columns first, then the child tables, then the relations.
            ''' CreateRelation finds each child's REFPKEY by table name through Me.Column, so the
            ''' child tables must already exist. InitClass runs last, after the structure is
            ''' complete.
            ''' </summary>
            Public Sub New(parentTable As AKTEView.AKTETable)
                MyBase.New("AKTEST03", parentTable)
                AddColumns()
                CreateChildTables()
                ' Links this table's PKEY to AKTEST03ST01.REFPKEY; the row properties below follow
                ' this link through a REFPKEY index.
                CreateRelation("AKTEST03_AKTEST03ST01", Columns.Column("PKEY"), Me.Column("AKTEST03ST01", "REFPKEY"), True)
                CreateRelation("AKTEST03_VERWEIID", Columns.Column("PKEY"), Me.Column("VERWEIID", "REFPKEY"), True)
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New AKTEST03Table)
            End Function

            Protected Sub AddColumns()

                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(REFPKEYMAINColumn)
                Columns.Add(IDXColumn)

            End Sub

            ''' <summary>
            ''' Each child table is constructed with this table as its parent. The names
            ''' "AKTEST03ST01" and "VERWEIID" used in the constructor's relations and in
            ''' GetSafeChildTableProperties must match these tables.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()

                Dim tmpAKTEST03ST01Table As New AKTEST03ST01View.AKTEST03ST01Table(Me)
                Dim tmpVERWEIIDTable As New VERWEIIDTable(Me)

            End Sub

            ''' <summary>
            ''' Picks the view constructor from the runtime type of parentRow and checks the types
            ''' in this order: no row, AKTE row view, AKTE row, AKTEST03 row view, AKTEST03 row. Any
            ''' other type goes to the base implementation.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New AKTEST03View(Me)
                ElseIf TypeOf parentRow Is AKTEView.AKTERowView Then
                    Return New AKTEST03View(CType(parentRow, AKTEView.AKTERowView), parentRelation)
                ElseIf TypeOf parentRow Is AKTEView.AKTETable.AKTERow Then
                    Return New AKTEST03View(CType(parentRow, AKTEView.AKTETable.AKTERow), parentRelation)
                ElseIf TypeOf parentRow Is AKTEST03RowView Then
                    Return New AKTEST03View(CType(parentRow, AKTEST03RowView), parentRelation)
                ElseIf TypeOf parentRow Is AKTEST03Row Then
                    Return New AKTEST03View(CType(parentRow, AKTEST03Row), parentRelation)
                End If

                Return MyBase.CreateView(parentRelation, parentRow)

            End Function

            ''' <summary>
            ''' Seeds the primary key with the row's RowIdentifier. VERWEIID_Row and the
            ''' AKTEST03ST01 indexer then replace it with a new GUID string.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Only builds and initialises the row; it joins the table only when a caller passes it
            ''' to AddRow.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New AKTEST03Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(AKTEST03Row)
                End Get
            End Property

            ''' <summary>
            ''' Marks this as a detail table; VERWEIIDTable reports PropertyPO7Table instead.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.DetailPO7Table
                End Get
            End Property

            ''' <summary>
            ''' Typed row. Each column property casts _container to AKTEST03Table to get the column
            ''' object, then reads or writes through the base Get and Set.
            ''' </summary>
            Public Class AKTEST03Row
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As AKTEST03Table)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        Return Me.Get(CType(_container, AKTEST03Table).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, AKTEST03Table).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(CType(_container, AKTEST03Table).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, AKTEST03Table).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEYMAIN() As String
                    Get
                        Return Me.Get(CType(_container, AKTEST03Table).REFPKEYMAINColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, AKTEST03Table).REFPKEYMAINColumn, value)
                    End Set
                End Property

                Public Property IDX() As Integer
                    Get
                        Return Me.Get(CType(_container, AKTEST03Table).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(CType(_container, AKTEST03Table).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Default indexer over this row's AKTEST03ST01 children, found by looking up PKEY
                ''' in the child table's REFPKEY index. An index below the child count returns that
                ''' child. Otherwise, with ensureRow False it returns Nothing. With ensureRow True
                ''' it appends children until the count passes rowIndex and returns the last one
                ''' appended.
                ''' </summary>
                Default Public ReadOnly Property AKTEST03ST01_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As AKTEST03ST01View.AKTEST03ST01Table.AKTEST03ST01Row
                    Get
                        Dim tmpAKTEST03ST01Table = CType(GetSafeChildTableProperties("AKTEST03ST01"), AKTEST03ST01View.AKTEST03ST01Table)
                        Dim tmpIndex = tmpAKTEST03ST01Table.IndexContainer.GetIndex(tmpAKTEST03ST01Table.REFPKEYColumn)
                        Dim tmpRows = tmpIndex.Rows(PKEY)

                        ' Example: with 2 children, rowIndex 1 returns the second child directly.
                        If tmpRows.Count > rowIndex Then
                            Return CType(tmpRows.Item(rowIndex), AKTEST03ST01View.AKTEST03ST01Table.AKTEST03ST01Row)
                        ElseIf ensureRow Then
                            Dim tmpNewRow As AKTEST03ST01View.AKTEST03ST01Table.AKTEST03ST01Row = Nothing
                            ' The loop re-reads tmpRows.Count after each AddRow, so the new rows
                            ' are expected to show up in that same collection. With 2 children and
                            ' rowIndex 4, it adds rows with IDX 2, 3 and 4 and returns the IDX 4
                            ' row. With rowIndex equal to the count, it adds exactly one row.
                            Do
                                tmpNewRow = CType(tmpAKTEST03ST01Table.NewRow(), AKTEST03ST01View.AKTEST03ST01Table.AKTEST03ST01Row)
                                ' The "N" format gives 32 hex digits without hyphens; this
                                ' replaces the key InitRow seeded.
                                tmpNewRow.PKEY = Guid.NewGuid.ToString("N")
                                tmpNewRow.REFPKEY = Me.PKEY
                                tmpNewRow.IDX = tmpRows.Count
                                tmpAKTEST03ST01Table.AddRow(tmpNewRow)
                            Loop While tmpRows.Count <= rowIndex
                            Return tmpNewRow
                        End If

                        Return Nothing

                    End Get
                End Property

                ''' <summary>
                ''' Same index lookup as the indexer, but it never creates rows; a parent with no
                ''' children yields an empty sequence.
                ''' </summary>
                Public ReadOnly Property AKTEST03ST01_Rows As System.Collections.Generic.IEnumerable(Of AKTEST03ST01View.AKTEST03ST01Table.AKTEST03ST01Row)
                    Get
                        Dim tmpAKTEST03ST01Table = CType(GetSafeChildTableProperties("AKTEST03ST01"), AKTEST03ST01View.AKTEST03ST01Table)
                        Dim tmpIndex = tmpAKTEST03ST01Table.IndexContainer.GetIndex(tmpAKTEST03ST01Table.REFPKEYColumn)
                        Dim tmpRows = tmpIndex.Rows(PKEY)
                        Return tmpRows.AsEnumerable(Of AKTEST03ST01View.AKTEST03ST01Table.AKTEST03ST01Row)
                    End Get
                End Property

                ''' <summary>
                ''' Returns the first VERWEIID row whose REFPKEY equals this row's PKEY. If none
                ''' exists, it creates one, so even a read can add a row to the VERWEIID table. A
                ''' created row gets a new GUID key and this row's PKEY as REFPKEY; IDX is not set.
                ''' </summary>
                Public ReadOnly Property VERWEIID_Row As AKTEST03View.VERWEIIDTable.VERWEIIDRow
                    Get
                        Dim tmpVERWEIIDTable = CType(GetSafeChildTableProperties("VERWEIID"), AKTEST03View.VERWEIIDTable)
                        Dim tmpIndex = tmpVERWEIIDTable.IndexContainer.GetIndex(tmpVERWEIIDTable.REFPKEYColumn)
                        Dim tmpRows = tmpIndex.Rows(PKEY)

                        If tmpRows.Count <> 0 Then
                            Return CType(tmpRows.Item(0), AKTEST03View.VERWEIIDTable.VERWEIIDRow)
                        End If

                        Dim tmpNewRow = CType(tmpVERWEIIDTable.NewRow(), AKTEST03View.VERWEIIDTable.VERWEIIDRow)

                        tmpNewRow.PKEY = Guid.NewGuid.ToString("N")
                        tmpNewRow.REFPKEY = Me.PKEY

                        tmpVERWEIIDTable.AddRow(tmpNewRow)

                        Return tmpNewRow

                    End Get
                End Property

                ''' <summary>
                ''' Reading returns VALUEDB. Writing goes through VERWEIID_Row, so it too creates
                ''' the property row if needed.
                ''' </summary>
                Public Property VERWEIID() As String
                    Get
                        Return VERWEIID_Row.VALUEDB
                    End Get
                    Set(value As String)
                        With VERWEIID_Row
                            ' Only when Compare.[String] reports a difference do VALUEDB and VALUE
                            ' both take the new value, and VALUE1 is cleared. Example: with
                            ' VALUEDB "A", setting "B" gives VALUEDB "B", VALUE "B" and VALUE1
                            ' Nothing. Setting "B" again changes nothing, so VALUE1 is kept.
                            If Compare.[String].Invoke(.VALUEDB, value) = False Then
                                .VALUEDB = value
                                .VALUE = value
                                .VALUE1 = Nothing
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE, the text the VERWEIID setter overwrites with the same value it
                ''' writes to VALUEDB.
                ''' </summary>
                Public ReadOnly Property VERWEIID_DESC() As String
                    Get
                        Return VERWEIID_Row.VALUE
                    End Get
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Property table holding the VERWEIID value columns for an AKTEST03 row.
        ''' AKTEST03Row.VERWEIID_Row reads only the first row per parent PKEY, and the view flattens
        ''' six of these columns.
        ''' </summary>
        Public Class VERWEIIDTable
            Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
            ''' <summary>
            ''' VALUE, VALUEDB and VALUE1 are the columns the AKTEST03Row.VERWEIID setter couples
            ''' together; the other value columns are only stored and exposed.
            ''' </summary>
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")
            Public ReadOnly VALUE1Column As New ModelColumn(Of String)("VALUE1")


            ''' <summary>
            ''' Used by Clone; builds the columns without a parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("VERWEIID")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Called from AKTEST03Table.CreateChildTables with that table as parent, which lets
            ''' the "AKTEST03_VERWEIID" relation find this table's REFPKEY.
            ''' </summary>
            Public Sub New(parentTable As AKTEST03View.AKTEST03Table)
                MyBase.New("VERWEIID", parentTable)
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New VERWEIIDTable)
            End Function

            Protected Sub AddColumns()

                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)
                Columns.Add(VALUE1Column)

            End Sub

            ''' <summary>
            ''' Same key seeding as AKTEST03Table.InitRow; VERWEIID_Row replaces the key with a GUID
            ''' afterwards.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New VERWEIIDRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(VERWEIIDRow)
                End Get
            End Property

            ''' <summary>
            ''' Marked as a property table, unlike the detail kind of its parent.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.PropertyPO7Table
                End Get
            End Property

            ''' <summary>
            ''' Typed row. Each property casts _container to VERWEIIDTable to get the column object,
            ''' then reads or writes through the base Get and Set.
            ''' </summary>
            Public Class VERWEIIDRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As VERWEIIDTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        Return Me.Get(CType(_container, VERWEIIDTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, VERWEIIDTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(CType(_container, VERWEIIDTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, VERWEIIDTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX() As Integer
                    Get
                        Return Me.Get(CType(_container, VERWEIIDTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(CType(_container, VERWEIIDTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE() As String
                    Get
                        Return Me.Get(CType(_container, VERWEIIDTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, VERWEIIDTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(CType(_container, VERWEIIDTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, VERWEIIDTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(CType(_container, VERWEIIDTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, VERWEIIDTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(CType(_container, VERWEIIDTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, VERWEIIDTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB is what AKTEST03Row.VERWEIID returns; its setter writes this column
                ''' together with VALUE.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(CType(_container, VERWEIIDTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, VERWEIIDTable).VALUEDBColumn, value)
                    End Set
                End Property

                Public Property VALUE1() As String
                    Get
                        Return Me.Get(CType(_container, VERWEIIDTable).VALUE1Column)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, VERWEIIDTable).VALUE1Column, value)
                    End Set
                End Property

            End Class

        End Class

        Partial Public Class AKTEST03RowView
            Inherits ObroFen.Data.ModelRowView

            ''' <summary>
            ''' The display name "VERWEIID_DESC" matches AKTEST03Row.VERWEIID_DESC, which also
            ''' returns the VALUE column.
            ''' </summary>
            <ComponentModel.DisplayName("VERWEIID_DESC")>
            Public Property VERWEIID_VALUE() As String
                Get
                    ' Reads through the view's flattened column, so _container must be an
                    ' AKTEST03View on which CreateColumns has already run.
                    Return Me.Get(Of String)(CType(_container, AKTEST03View).VERWEIID_VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, AKTEST03View).VERWEIID_VALUEColumn, value)
                End Set
            End Property

            <ComponentModel.DisplayName("VERWEIID_VALUEFIC")>
            Public Property VERWEIID_VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(CType(_container, AKTEST03View).VERWEIID_VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, AKTEST03View).VERWEIID_VALUEFICColumn, value)
                End Set
            End Property

            <ComponentModel.DisplayName("VERWEIID_VALUEQMODE")>
            Public Property VERWEIID_VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(CType(_container, AKTEST03View).VERWEIID_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, AKTEST03View).VERWEIID_VALUEQMODEColumn, value)
                End Set
            End Property

            <ComponentModel.DisplayName("VERWEIID_VALUEINFOCONDPARAM")>
            Public Property VERWEIID_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(CType(_container, AKTEST03View).VERWEIID_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, AKTEST03View).VERWEIID_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Shown as "VERWEIID", matching AKTEST03Row.VERWEIID, which reads the same VALUEDB
            ''' column. The VALUE and VALUE1 coupling is coded only in AKTEST03Row.VERWEIID; this
            ''' setter writes just this one column through Me.Set.
            ''' </summary>
            <ComponentModel.DisplayName("VERWEIID")>
            Public Property VERWEIID_VALUEDB() As String
                Get
                    Return Me.Get(Of String)(CType(_container, AKTEST03View).VERWEIID_VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, AKTEST03View).VERWEIID_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUE1 is the column the AKTEST03Row.VERWEIID setter clears whenever VALUEDB
            ''' changes.
            ''' </summary>
            <ComponentModel.DisplayName("VERWEIID_VALUE1")>
            Public Property VERWEIID_VALUE1() As String
                Get
                    Return Me.Get(Of String)(CType(_container, AKTEST03View).VERWEIID_VALUE1Column)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, AKTEST03View).VERWEIID_VALUE1Column, value)
                End Set
            End Property

        End Class

    End Class

End Namespace
