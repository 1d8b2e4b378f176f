' Builds a model view over the BIBLST03 sub-table, plus a field table (CLASSIFICATION_IDTable)
' that holds one set of classification values per BIBLST03 row. When BIBLST03Table is built from a
' parent table, it creates two child tables and links its PKEY to their REFPKEY. BIBLST03Row
' reaches its child rows through an index on REFPKEY keyed by its own PKEY: it creates the
' classification row on first read, and creates list rows on request. The view's CreateColumns
' maps five classification columns into view columns, and the BIBLST03RowView properties read and
' write them through those columns.
Imports ObroFen.Data

Namespace BaseTypes.PI.BIBL
    ''' <summary>
    ''' Every constructor passes the view name "BIBL_BIBLST03" to the base. They differ only in
    ''' whether there is a parent row, and in its static type.
    ''' </summary>
    Public Class BIBLST03View
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' These five view columns stay Nothing until CreateColumns runs. The public read-only
        ''' properties below return them unchanged.
        ''' </summary>
        Protected _CLASSIFICATION_ID_VALUEColumn As Generic.ModelColumn(Of String, String)
        Protected _CLASSIFICATION_ID_VALUEDBColumn As Generic.ModelColumn(Of String, String)
        Protected _CLASSIFICATION_ID_VALUEFICColumn As Generic.ModelColumn(Of String, String)
        Protected _CLASSIFICATION_ID_VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
        Protected _CLASSIFICATION_ID_VALUEQMODEColumn As Generic.ModelColumn(Of String, String)

        ''' <summary>
        ''' Root view directly over a BIBLST03Table, with no parent row. BIBLST03Table.CreateView
        ''' uses it when parentRow is Nothing.
        ''' </summary>
        Public Sub New(ByVal mt As BIBLST03Table)
            MyBase.New("BIBL_BIBLST03", mt)
        End Sub

        ''' <summary>
        ''' The four parent-row constructors are identical apart from the parameter type.
        ''' BIBLST03Table.CreateView chooses among them by the runtime type of the parent row.
        ''' </summary>
        Public Sub New(ByVal parentRow As BIBLView.BIBLRowView, ByVal relation As ModelRelation)
            MyBase.New("BIBL_BIBLST03", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As BIBLView.BIBLTable.BIBLRow, ByVal relation As ModelRelation)
            MyBase.New("BIBL_BIBLST03", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As BIBLST03RowView, ByVal relation As ModelRelation)
            MyBase.New("BIBL_BIBLST03", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As BIBLST03Table.BIBLST03Row, ByVal relation As ModelRelation)
            MyBase.New("BIBL_BIBLST03", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Expects _tables to hold a CLASSIFICATION_IDTable under the key "CLASSIFICATION_ID"; the
        ''' DirectCast throws InvalidCastException if that entry has another type. Each view column
        ''' wraps one child-table column and is then added to Columns. Its name is the child
        ''' column's name with a "CLASSIFICATION_ID_" prefix.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            Dim childTable As CLASSIFICATION_IDTable = DirectCast(_tables.Value("CLASSIFICATION_ID"), CLASSIFICATION_IDTable)
            ' The view column "CLASSIFICATION_ID_VALUE" wraps the child VALUE column, which
            ' BIBLST03Row.CLASSIFICATION_ID_DESC also returns. That is why the row view shows it
            ' under the display name CLASSIFICATION_ID_DESC.
            _CLASSIFICATION_ID_VALUEColumn = New Generic.ModelColumn(Of String, String)("CLASSIFICATION_ID_VALUE", childTable.VALUEColumn, Nothing, Nothing)
            Columns.Add(_CLASSIFICATION_ID_VALUEColumn)
            ' The view column "CLASSIFICATION_ID_VALUEDB" wraps the child VALUEDB column. That is
            ' the column behind BIBLST03Row.CLASSIFICATION_ID.
            _CLASSIFICATION_ID_VALUEDBColumn = New Generic.ModelColumn(Of String, String)("CLASSIFICATION_ID_VALUEDB", childTable.VALUEDBColumn, Nothing, Nothing)
            Columns.Add(_CLASSIFICATION_ID_VALUEDBColumn)
            _CLASSIFICATION_ID_VALUEFICColumn = New Generic.ModelColumn(Of String, String)("CLASSIFICATION_ID_VALUEFIC", childTable.VALUEFICColumn, Nothing, Nothing)
            Columns.Add(_CLASSIFICATION_ID_VALUEFICColumn)
            _CLASSIFICATION_ID_VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String, String)("CLASSIFICATION_ID_VALUEINFOCONDPARAM", childTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_CLASSIFICATION_ID_VALUEINFOCONDPARAMColumn)
            _CLASSIFICATION_ID_VALUEQMODEColumn = New Generic.ModelColumn(Of String, String)("CLASSIFICATION_ID_VALUEQMODE", childTable.VALUEQMODEColumn, Nothing, Nothing)
            Columns.Add(_CLASSIFICATION_ID_VALUEQMODEColumn)
        End Sub

        Public ReadOnly Property CLASSIFICATION_ID_VALUEColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _CLASSIFICATION_ID_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property CLASSIFICATION_ID_VALUEDBColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _CLASSIFICATION_ID_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property CLASSIFICATION_ID_VALUEFICColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _CLASSIFICATION_ID_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property CLASSIFICATION_ID_VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _CLASSIFICATION_ID_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property CLASSIFICATION_ID_VALUEQMODEColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _CLASSIFICATION_ID_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' Wraps a table row in a BIBLST03RowView bound to this view. innerRow must be a
        ''' BIBLST03Row, or the DirectCast throws InvalidCastException.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New BIBLST03RowView(Me, DirectCast(innerRow, BIBLST03Table.BIBLST03Row))
        End Function

        ''' <summary>
        ''' Matches the type that NewRow creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(BIBLST03RowView)
            End Get
        End Property

        ''' <summary>
        ''' Sub-table of BIBLST03 rows. PKEY identifies each row, and child tables point back to it
        ''' through their REFPKEY.
        ''' </summary>
        Public Class BIBLST03Table
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Assigned in both constructors, each with Nothing as the second argument, except IDX,
            ''' which gets 0. PKEY is the only column marked IsPKey.
            ''' </summary>
            Public ReadOnly PKEYColumn As Generic.ModelColumn(Of String)
            Public ReadOnly USERDATZUIDBERColumn As Generic.ModelColumn(Of String)
            Public ReadOnly USERDATAENIDBERColumn As Generic.ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As Generic.ModelColumn(Of String)
            Public ReadOnly REFPKEYMAINColumn As Generic.ModelColumn(Of String)
            Public ReadOnly IDXColumn As Generic.ModelColumn(Of Integer)

            ''' <summary>
            ''' Used only by Clone. Unlike the parent-table constructor, it creates no child tables
            ''' and no relations.
            ''' </summary>
            Protected Sub New()
                MyBase.New("BIBLST03")
                PKEYColumn = New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                USERDATZUIDBERColumn = New Generic.ModelColumn(Of String)("USERDATZUIDBER", Nothing)
                USERDATAENIDBERColumn = New Generic.ModelColumn(Of String)("USERDATAENIDBER", Nothing)
                REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
                REFPKEYMAINColumn = New Generic.ModelColumn(Of String)("REFPKEYMAIN", Nothing)
                IDXColumn = New Generic.ModelColumn(Of Integer)("IDX", 0)
                ' Must follow the field assignments above, because AddColumns adds these fields to
                ' Columns; called earlier, it would add Nothing.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Full construction under a parent BIBL table: add the columns, create the child
            ''' tables, relate them, then InitClass.
            ''' </summary>
            Public Sub New(ByVal parentTable As BIBLView.BIBLTable)
                MyBase.New("BIBLST03", parentTable)
                PKEYColumn = New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                USERDATZUIDBERColumn = New Generic.ModelColumn(Of String)("USERDATZUIDBER", Nothing)
                USERDATAENIDBERColumn = New Generic.ModelColumn(Of String)("USERDATAENIDBER", Nothing)
                REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
                REFPKEYMAINColumn = New Generic.ModelColumn(Of String)("REFPKEYMAIN", Nothing)
                IDXColumn = New Generic.ModelColumn(Of Integer)("IDX", 0)
                AddColumns()
                ' The child tables are created before the relations, because each CreateRelation
                ' names a child table ("CLASSIFICATION_ID", "BIBLST03ST01") when it looks up that
                ' table's REFPKEY column.
                CreateChildTables()
                ' Relates this table's PKEY to the classification table's REFPKEY.
                ' BIBLST03Row.CLASSIFICATION_ID_Row finds its child through the same
                ' PKEY-to-REFPKEY pairing, via an index.
                CreateRelation("BIBLST03_CLASSIFICATION_ID", Columns.Column("PKEY"), Column("CLASSIFICATION_ID", "REFPKEY"), True)
                ' The relation to the list table is named "CLASSELEMENTS", not after the child
                ' table. It uses the same PKEY-to-REFPKEY link that BIBLST03ST01_Row and
                ' BIBLST03ST01_Rows follow.
                CreateRelation("CLASSELEMENTS", Columns.Column("PKEY"), Column("BIBLST03ST01", "REFPKEY"), True)
                InitClass()
            End Sub

            ''' <summary>
            ''' The clone starts from the protected parameterless constructor, so it is built
            ''' without the child tables and relations that the parent-table constructor adds.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New BIBLST03Table())
            End Function

            ''' <summary>
            ''' Adds the columns in the same order as the fields are declared. Both constructors
            ''' call it after assigning every column field.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(USERDATZUIDBERColumn)
                Columns.Add(USERDATAENIDBERColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(REFPKEYMAINColumn)
                Columns.Add(IDXColumn)
            End Sub

            ''' <summary>
            ''' Each child table is constructed with Me as its parent, and the local reference is
            ''' then dropped. This method keeps no reference to either table. Because it is
            ''' Overridable, a derived table can change which child tables are created.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                Dim noop As New CLASSIFICATION_IDTable(Me)
                Dim noop1 As New BIBLST03ST01View.BIBLST03ST01Table(Me)
            End Sub

            ''' <summary>
            ''' Tests the parent row's runtime type in a fixed order. Nothing gives a root view;
            ''' each of the four known row types gets its matching constructor. For example, a
            ''' BIBLST03Row parent goes to the BIBLST03Row constructor with parentRelation. Any
            ''' other row type is handed to the base CreateView.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                Dim result As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    result = New BIBLST03View(Me)
                ElseIf TypeOf parentRow Is BIBLView.BIBLRowView Then
                    result = New BIBLST03View(DirectCast(parentRow, BIBLView.BIBLRowView), parentRelation)
                ElseIf TypeOf parentRow Is BIBLView.BIBLTable.BIBLRow Then
                    result = New BIBLST03View(DirectCast(parentRow, BIBLView.BIBLTable.BIBLRow), parentRelation)
                ElseIf TypeOf parentRow Is BIBLST03RowView Then
                    result = New BIBLST03View(DirectCast(parentRow, BIBLST03RowView), parentRelation)
                ElseIf TypeOf parentRow Is BIBLST03Row Then
                    result = New BIBLST03View(DirectCast(parentRow, BIBLST03Row), parentRelation)
                Else
                    result = MyBase.CreateView(parentRelation, parentRow)
                End If
                Return result
            End Function

            ''' <summary>
            ''' Copies the row's RowIdentifier into the primary-key column, which for this table is
            ''' PKEY (the only IsPKey column).
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Creates and initializes a row but does not add it to the table. The callers in this
            ''' file call AddRow themselves after filling in the keys.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New BIBLST03Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(BIBLST03Row)
                End Get
            End Property

            ''' <summary>
            ''' Reports SubTable. The classification table reports FieldTable instead.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.SubTable
                End Get
            End Property

            ''' <summary>
            ''' Typed access to a BIBLST03Table row. Every property casts _container to
            ''' BIBLST03Table, so a row of any other table type fails with InvalidCastException.
            ''' </summary>
            Public Class BIBLST03Row
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As BIBLST03Table)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return [Get](DirectCast(_container, BIBLST03Table).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, BIBLST03Table).PKEYColumn, value)
                    End Set
                End Property

                Public Property USERDATZUIDBER As String
                    Get
                        Return [Get](DirectCast(_container, BIBLST03Table).USERDATZUIDBERColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, BIBLST03Table).USERDATZUIDBERColumn, value)
                    End Set
                End Property

                Public Property USERDATAENIDBER As String
                    Get
                        Return [Get](DirectCast(_container, BIBLST03Table).USERDATAENIDBERColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, BIBLST03Table).USERDATAENIDBERColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](DirectCast(_container, BIBLST03Table).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, BIBLST03Table).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEYMAIN As String
                    Get
                        Return [Get](DirectCast(_container, BIBLST03Table).REFPKEYMAINColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, BIBLST03Table).REFPKEYMAINColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return [Get](DirectCast(_container, BIBLST03Table).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](DirectCast(_container, BIBLST03Table).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Get-or-create: reading this property can add a row to the classification table,
                ''' so it never returns Nothing. If several child rows share this PKEY as REFPKEY,
                ''' only the first one from the index is used.
                ''' </summary>
                Public ReadOnly Property CLASSIFICATION_ID_Row As CLASSIFICATION_IDTable.CLASSIFICATION_IDRow
                    Get
                        Dim result As CLASSIFICATION_IDTable.CLASSIFICATION_IDRow
                        ' The name must match "CLASSIFICATION_ID", which CLASSIFICATION_IDTable
                        ' passes to its base constructor.
                        Dim childTable As CLASSIFICATION_IDTable = GetSafeChildTableProperties("CLASSIFICATION_ID")

                        Dim cl As Collections.ModelRowCollection
                        ' Looks up, through the REFPKEY index, the child rows whose REFPKEY equals
                        ' this row's PKEY.
                        cl = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
                        ' The Integer Count is converted to Boolean: any nonzero count takes the
                        ' existing-row branch.
                        If cl.Count Then
                            result = DirectCast(cl(0), CLASSIFICATION_IDTable.CLASSIFICATION_IDRow)
                        Else
                            ' There is no child row yet, so one is created, linked back by
                            ' REFPKEY, and added, so that the next read finds it through the
                            ' index.
                            result = DirectCast(childTable.NewRow(), CLASSIFICATION_IDTable.CLASSIFICATION_IDRow)
                            ' The "N" format gives 32 hex digits with no hyphens. It replaces the
                            ' RowIdentifier that InitRow wrote into PKEY.
                            result.PKEY = Guid.NewGuid.ToString("N")
                            result.REFPKEY = PKEY
                            childTable.AddRow(result)
                        End If

                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' The getter returns the child's VALUEDB column. The setter writes both VALUEDB
                ''' and VALUE, so CLASSIFICATION_ID_DESC returns the same string until something
                ''' else changes VALUE.
                ''' </summary>
                Public Property CLASSIFICATION_ID As String
                    Get
                        Return CLASSIFICATION_ID_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        ' With evaluates CLASSIFICATION_ID_Row once, so the comparison and both
                        ' writes go to the same child row. That row is created first if it does
                        ' not exist.
                        With CLASSIFICATION_ID_Row
                            ' Nothing is written when Compare.String reports the values equal,
                            ' which leaves both columns untouched on a repeated assignment.
                            If ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, value) = False Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Returns the child's VALUE column. Like every classification accessor, it creates
                ''' the child row on first read.
                ''' </summary>
                Public ReadOnly Property CLASSIFICATION_ID_DESC As String
                    Get
                        Return CLASSIFICATION_ID_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Default property: row(i) returns the i-th list child, counted from zero in index
                ''' order. When the index holds no more than rowIndex rows, the result is Nothing,
                ''' unless ensureRow is True.
                ''' </summary>
                Default Public ReadOnly Property BIBLST03ST01_Row(ByVal rowIndex As Integer, Optional ensureRow As Boolean = False) As BIBLST03ST01View.BIBLST03ST01Table.BIBLST03ST01Row
                    Get
                        Dim result As BIBLST03ST01View.BIBLST03ST01Table.BIBLST03ST01Row
                        ' "BIBLST03ST01" is the same child table name that the CLASSELEMENTS
                        ' relation uses.
                        Dim childTable As BIBLST03ST01View.BIBLST03ST01Table = GetSafeChildTableProperties("BIBLST03ST01")

                        Dim cl As Collections.ModelRowCollection
                        cl = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
                        ' Count must be strictly greater than rowIndex, so with 3 rows the valid
                        ' indexes are 0, 1 and 2.
                        If cl.Count > rowIndex Then
                            result = DirectCast(cl(rowIndex), BIBLST03ST01View.BIBLST03ST01Table.BIBLST03ST01Row)
                        ElseIf ensureRow Then
                            ' Keeps appending rows until the index covers rowIndex. The loop ends
                            ' only because cl.Count grows as each row is added to childTable. For
                            ' example, with 2 rows and rowIndex 4, it adds rows with IDX 2, 3 and
                            ' 4, then returns the last one, IDX 4.
                            Do
                                result = DirectCast(childTable.NewRow(), BIBLST03ST01View.BIBLST03ST01Table.BIBLST03ST01Row)
                                result.PKEY = Guid.NewGuid.ToString("N")
                                result.REFPKEY = PKEY
                                ' IDX records the row's position at the moment it is created,
                                ' which is the count before it is added. Existing rows' IDX values
                                ' are not checked.
                                result.IDX = cl.Count
                                childTable.AddRow(result)
                            Loop Until cl.Count > rowIndex
                        Else
                            result = Nothing
                        End If

                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' Lazy iterator: the index lookup runs only when enumeration starts, and unlike
                ''' BIBLST03ST01_Row it never creates rows. Rows come in the order the REFPKEY index
                ''' returns them.
                ''' </summary>
                Public ReadOnly Iterator Property BIBLST03ST01_Rows As IEnumerable(Of BIBLST03ST01View.BIBLST03ST01Table.BIBLST03ST01Row)
                    Get
                        Dim childTable As BIBLST03ST01View.BIBLST03ST01Table = GetSafeChildTableProperties("BIBLST03ST01")

                        For Each row As BIBLST03ST01View.BIBLST03ST01Table.BIBLST03ST01Row In childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
                            Yield row
                        Next
                    End Get
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Field table with one row per BIBLST03 row, linked by REFPKEY. Both constructors build
        ''' the same eight columns; neither creates child tables or relations.
        ''' </summary>
        Public Class CLASSIFICATION_IDTable
            Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly PKEYColumn As Generic.ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As Generic.ModelColumn(Of String)
            Public ReadOnly IDXColumn As Generic.ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As Generic.ModelColumn(Of String)

            ''' <summary>
            ''' Used only by Clone. It differs from the other constructor only in having no parent
            ''' table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("CLASSIFICATION_ID")
                PKEYColumn = New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New Generic.ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New Generic.ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New Generic.ModelColumn(Of String)("VALUEDB", Nothing)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The constructor that BIBLST03Table.CreateChildTables calls, with that table as
            ''' parentTable.
            ''' </summary>
            Public Sub New(ByVal parentTable As BIBLST03Table)
                MyBase.New("CLASSIFICATION_ID", parentTable)
                PKEYColumn = New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New Generic.ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New Generic.ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New Generic.ModelColumn(Of String)("VALUEDB", Nothing)
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New CLASSIFICATION_IDTable())
            End Function

            ''' <summary>
            ''' Called by both constructors after every column field has been assigned.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)
            End Sub

            ''' <summary>
            ''' Writes the RowIdentifier into PKEY. BIBLST03Row.CLASSIFICATION_ID_Row then
            ''' overwrites it with a GUID string.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' The returned row is not yet in the table. BIBLST03Row.CLASSIFICATION_ID_Row adds it
            ''' with AddRow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New CLASSIFICATION_IDRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(CLASSIFICATION_IDRow)
                End Get
            End Property

            ''' <summary>
            ''' Reports FieldTable, in contrast to the SubTable kind of BIBLST03Table.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.FieldTable
                End Get
            End Property

            ''' <summary>
            ''' Typed accessors for a classification row. Each property casts _container to
            ''' CLASSIFICATION_IDTable.
            ''' </summary>
            Public Class CLASSIFICATION_IDRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As CLASSIFICATION_IDTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return [Get](DirectCast(_container, CLASSIFICATION_IDTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, CLASSIFICATION_IDTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](DirectCast(_container, CLASSIFICATION_IDTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, CLASSIFICATION_IDTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return [Get](DirectCast(_container, CLASSIFICATION_IDTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](DirectCast(_container, CLASSIFICATION_IDTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return [Get](DirectCast(_container, CLASSIFICATION_IDTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, CLASSIFICATION_IDTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](DirectCast(_container, CLASSIFICATION_IDTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, CLASSIFICATION_IDTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](DirectCast(_container, CLASSIFICATION_IDTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, CLASSIFICATION_IDTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](DirectCast(_container, CLASSIFICATION_IDTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, CLASSIFICATION_IDTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        Return [Get](DirectCast(_container, CLASSIFICATION_IDTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, CLASSIFICATION_IDTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        Partial Public Class BIBLST03RowView
            Inherits ObroFen.Data.ModelRowView

            ''' <summary>
            ''' Shown as CLASSIFICATION_ID_DESC because it wraps the child VALUE column, the same
            ''' column that BIBLST03Row.CLASSIFICATION_ID_DESC returns.
            ''' </summary>
            <System.ComponentModel.DisplayName("CLASSIFICATION_ID_DESC")>
            Public Property CLASSIFICATION_ID_VALUE As String
                Get
                    ' The view column is narrowed from ModelColumn(Of String, String) to
                    ' ModelColumn(Of String) for the [Get]/[Set] call. This requires _container to
                    ' be a BIBLST03View.
                    Return [Get](DirectCast(DirectCast(_container, BIBLST03View).CLASSIFICATION_ID_VALUEColumn, Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](DirectCast(DirectCast(_container, BIBLST03View).CLASSIFICATION_ID_VALUEColumn, Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Shown as CLASSIFICATION_ID because it wraps VALUEDB, which
            ''' BIBLST03Row.CLASSIFICATION_ID returns. Setting it here writes only the
            ''' VALUEDB-mapped column, whereas the BIBLST03Row.CLASSIFICATION_ID setter writes both
            ''' VALUEDB and VALUE.
            ''' </summary>
            <System.ComponentModel.DisplayName("CLASSIFICATION_ID")>
            Public Property CLASSIFICATION_ID_VALUEDB As String
                Get
                    Return [Get](DirectCast(DirectCast(_container, BIBLST03View).CLASSIFICATION_ID_VALUEDBColumn, Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](DirectCast(DirectCast(_container, BIBLST03View).CLASSIFICATION_ID_VALUEDBColumn, Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Reads and writes the child VALUEFIC column through the matching view column.
            ''' </summary>
            <System.ComponentModel.DisplayName("CLASSIFICATION_ID_VALUEFIC")>
            Public Property CLASSIFICATION_ID_VALUEFIC As String
                Get
                    Return [Get](DirectCast(DirectCast(_container, BIBLST03View).CLASSIFICATION_ID_VALUEFICColumn, Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](DirectCast(DirectCast(_container, BIBLST03View).CLASSIFICATION_ID_VALUEFICColumn, Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Reads and writes the child VALUEINFOCONDPARAM column through the matching view
            ''' column.
            ''' </summary>
            <System.ComponentModel.DisplayName("CLASSIFICATION_ID_VALUEINFOCONDPARAM")>
            Public Property CLASSIFICATION_ID_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](DirectCast(DirectCast(_container, BIBLST03View).CLASSIFICATION_ID_VALUEINFOCONDPARAMColumn, Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](DirectCast(DirectCast(_container, BIBLST03View).CLASSIFICATION_ID_VALUEINFOCONDPARAMColumn, Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Reads and writes the child VALUEQMODE column through the matching view column.
            ''' </summary>
            <System.ComponentModel.DisplayName("CLASSIFICATION_ID_VALUEQMODE")>
            Public Property CLASSIFICATION_ID_VALUEQMODE As String
                Get
                    Return [Get](DirectCast(DirectCast(_container, BIBLST03View).CLASSIFICATION_ID_VALUEQMODEColumn, Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](DirectCast(DirectCast(_container, BIBLST03View).CLASSIFICATION_ID_VALUEQMODEColumn, Generic.ModelColumn(Of String)), value)
                End Set
            End Property

        End Class

    End Class

End Namespace
