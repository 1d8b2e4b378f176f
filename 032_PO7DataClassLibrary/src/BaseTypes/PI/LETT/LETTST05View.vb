' Defines the LETTST05 data table with its rows, a CITID info child table, and a view that shows
' the CITID columns next to each LETTST05 row. LETTST05Table is built under a LETT parent table.
' It creates its LETTST05ST01 and CITID child tables and links each child's REFPKEY to its own
' PKEY. A LETTST05Row finds its children through that REFPKEY index using its own PKEY, and it
' creates missing child rows on demand with fresh GUID keys. LETTST05View comes from the table's
' CreateView, builds its columns from the CITID table's columns, and wraps each inner row in a
' LETTST05RowView that reads and writes through those columns.
Imports System.ComponentModel
Imports ObroFen.Common.CommonFunctions
Imports ObroFen.Interfaces
Imports ObroFen.Data.Generic
Imports ObroFen.Data
Imports ObroFen.Data.Collections

Namespace BaseTypes.PI.LETT
    ''' <summary>
    ''' A view named "LETT_LETTST05" over LETTST05 rows, whose twelve extra string columns each
    ''' mirror one column of the CITID child table under a name with a "CITID_" prefix.
    ''' </summary>
    Public Class LETTST05View

        Inherits ObroFen.Data.Specialized.ModelView

#Region "Column-Property-Definitions"

        ''' <summary>
        ''' These fields are set once in CreateColumns and exposed read-only below. They stay
        ''' Nothing until CreateColumns has run, and the row view's accessors read them through the
        ''' view.
        ''' </summary>
        Protected _CITID_VALUEColumn As ModelColumn(Of String, String)
        Protected _CITID_VALUE1Column As ModelColumn(Of String, String)
        Protected _CITID_VALUE2Column As ModelColumn(Of String, String)
        Protected _CITID_VALUE3Column As ModelColumn(Of String, String)
        Protected _CITID_VALUE4Column As ModelColumn(Of String, String)
        Protected _CITID_VALUE5Column As ModelColumn(Of String, String)
        Protected _CITID_VALUE6Column As ModelColumn(Of String, String)
        Protected _CITID_VALUE7Column As ModelColumn(Of String, String)
        Protected _CITID_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _CITID_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _CITID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _CITID_VALUEQMODEColumn As ModelColumn(Of String, String)

#End Region

#Region "Constructor..."

        ''' <summary>
        ''' An unfiltered view over the whole table; CreateView uses this overload when there is no
        ''' parent row.
        ''' </summary>
        Public Sub New(mt As LETTST05Table)

            MyBase.New("LETT_LETTST05", mt)

        End Sub

        ''' <summary>
        ''' The four parent-row overloads differ only in the static type of the parent, and all pass
        ''' the row and relation to the base view under the same name. CreateView chooses among them
        ''' by the runtime type of the parent row.
        ''' </summary>
        Public Sub New(parentRow As LETTView.LETTRowView, relation As ObroFen.Data.ModelRelation)

            MyBase.New("LETT_LETTST05", parentRow, relation)

        End Sub

        Public Sub New(parentRow As LETTView.LETTTable.LETTRow, relation As ObroFen.Data.ModelRelation)

            MyBase.New("LETT_LETTST05", parentRow, relation)

        End Sub

        ''' <summary>
        ''' Takes a row view of this same LETTST05 table as the parent, for a view reached through a
        ''' relation from LETTST05 rows.
        ''' </summary>
        Public Sub New(parentRow As LETTST05RowView, relation As ObroFen.Data.ModelRelation)

            MyBase.New("LETT_LETTST05", parentRow, relation)

        End Sub

        Public Sub New(parentRow As LETTST05Table.LETTST05Row, relation As ObroFen.Data.ModelRelation)

            MyBase.New("LETT_LETTST05", parentRow, relation)

        End Sub

#End Region

#Region "Column-Properties..."

        ''' <summary>
        ''' Builds the view columns from the table the view holds under the key "CITID". DirectCast
        ''' throws if that entry is a different table type.
        ''' </summary>
        Protected Overrides Sub CreateColumns()

            Dim tmpTable As CITIDTable = DirectCast(_tables.Value("CITID"), CITIDTable)

            ' Each view column pairs its "CITID_" name with the CITID source column it carries.
            ' Both type arguments are String because every mirrored CITID column is a string
            ' column.
            _CITID_VALUEColumn = New ModelColumn(Of String, String)("CITID_VALUE", tmpTable.VALUEColumn, Nothing, Nothing)
            ' Adding the column to Columns makes it part of the view. The field only keeps a typed
            ' handle that the row view's accessors use.
            Columns.Add(_CITID_VALUEColumn)

            _CITID_VALUE1Column = New ModelColumn(Of String, String)("CITID_VALUE1", tmpTable.VALUE1Column, Nothing, Nothing)
            Columns.Add(_CITID_VALUE1Column)

            _CITID_VALUE2Column = New ModelColumn(Of String, String)("CITID_VALUE2", tmpTable.VALUE2Column, Nothing, Nothing)
            Columns.Add(_CITID_VALUE2Column)

            _CITID_VALUE3Column = New ModelColumn(Of String, String)("CITID_VALUE3", tmpTable.VALUE3Column, Nothing, Nothing)
            Columns.Add(_CITID_VALUE3Column)

            _CITID_VALUE4Column = New ModelColumn(Of String, String)("CITID_VALUE4", tmpTable.VALUE4Column, Nothing, Nothing)
            Columns.Add(_CITID_VALUE4Column)

            _CITID_VALUE5Column = New ModelColumn(Of String, String)("CITID_VALUE5", tmpTable.VALUE5Column, Nothing, Nothing)
            Columns.Add(_CITID_VALUE5Column)

            _CITID_VALUE6Column = New ModelColumn(Of String, String)("CITID_VALUE6", tmpTable.VALUE6Column, Nothing, Nothing)
            Columns.Add(_CITID_VALUE6Column)

            _CITID_VALUE7Column = New ModelColumn(Of String, String)("CITID_VALUE7", tmpTable.VALUE7Column, Nothing, Nothing)
            Columns.Add(_CITID_VALUE7Column)

            ' The view's order (VALUE, VALUE1 to VALUE7, then these four) differs from
            ' CITIDTable's column order. Match columns by name or through these fields, not by
            ' position.
            _CITID_VALUEDBColumn = New ModelColumn(Of String, String)("CITID_VALUEDB", tmpTable.VALUEDBColumn, Nothing, Nothing)
            Columns.Add(_CITID_VALUEDBColumn)

            _CITID_VALUEFICColumn = New ModelColumn(Of String, String)("CITID_VALUEFIC", tmpTable.VALUEFICColumn, Nothing, Nothing)
            Columns.Add(_CITID_VALUEFICColumn)

            _CITID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("CITID_VALUEINFOCONDPARAM", tmpTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_CITID_VALUEINFOCONDPARAMColumn)

            _CITID_VALUEQMODEColumn = New ModelColumn(Of String, String)("CITID_VALUEQMODE", tmpTable.VALUEQMODEColumn, Nothing, Nothing)
            Columns.Add(_CITID_VALUEQMODEColumn)

        End Sub

        ''' <summary>
        ''' Read-only accessors for the columns built in CreateColumns. Each one returns Nothing if
        ''' it is read before CreateColumns has run.
        ''' </summary>
        Public ReadOnly Property CITID_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _CITID_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property CITID_VALUE1Column As ModelColumn(Of String, String)
            Get
                Return _CITID_VALUE1Column
            End Get
        End Property

        Public ReadOnly Property CITID_VALUE2Column As ModelColumn(Of String, String)
            Get
                Return _CITID_VALUE2Column
            End Get
        End Property

        Public ReadOnly Property CITID_VALUE3Column As ModelColumn(Of String, String)
            Get
                Return _CITID_VALUE3Column
            End Get
        End Property

        Public ReadOnly Property CITID_VALUE4Column As ModelColumn(Of String, String)
            Get
                Return _CITID_VALUE4Column
            End Get
        End Property

        Public ReadOnly Property CITID_VALUE5Column As ModelColumn(Of String, String)
            Get
                Return _CITID_VALUE5Column
            End Get
        End Property

        Public ReadOnly Property CITID_VALUE6Column As ModelColumn(Of String, String)
            Get
                Return _CITID_VALUE6Column
            End Get
        End Property

        Public ReadOnly Property CITID_VALUE7Column As ModelColumn(Of String, String)
            Get
                Return _CITID_VALUE7Column
            End Get
        End Property

        Public ReadOnly Property CITID_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _CITID_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property CITID_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _CITID_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property CITID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _CITID_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property CITID_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _CITID_VALUEQMODEColumn
            End Get
        End Property

#End Region

        ''' <summary>
        ''' Wraps each inner row in a LETTST05RowView. DirectCast throws InvalidCastException when
        ''' the inner row is not a LETTST05Row, so this view only works over LETTST05Table rows.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase

            Return New LETTST05RowView(Me, DirectCast(innerRow, LETTST05Table.LETTST05Row))

        End Function

        ''' <summary>
        ''' Reports the wrapper type that NewRow produces, so it must stay in step with NewRow.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(LETTST05RowView)
            End Get
        End Property

#Region "Class LETTST05Table..."

        ''' <summary>
        ''' The LETTST05 data table. It holds PKEY, two user-data strings, the keys REFPKEY and
        ''' REFPKEYMAIN, and an integer IDX, and it owns the LETTST05ST01 and CITID child tables.
        ''' </summary>
        Public Class LETTST05Table

            Inherits ObroFen.Data.Specialized.ModelTable

#Region "Column-Definitions..."

            ''' <summary>
            ''' PKEY is the primary key column. InitRow fills it with the row identifier, and both
            ''' child relations join on it.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly USERDATZUIDBERColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATZUIDBER", Nothing)
            Public ReadOnly USERDATAENIDBERColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATAENIDBER", Nothing)
            Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly REFPKEYMAINColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEYMAIN", Nothing)
            ''' <summary>
            ''' IDX is the only integer column here. It is created with 0 where the string columns
            ''' pass Nothing.
            ''' </summary>
            Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)

#End Region

#Region "Constructor..."

            ''' <summary>
            ''' Clone calls this constructor. It adds the columns but creates no child tables and no
            ''' relations.
            ''' </summary>
            Protected Sub New()

                MyBase.New("LETTST05")

                AddColumns()

                InitClass()

            End Sub

            ''' <summary>
            ''' Used when the table sits under a LETT table. Columns come first, then child tables,
            ''' then the two relations, and InitClass runs last.
            ''' </summary>
            Public Sub New(parentTable As LETTView.LETTTable)

                MyBase.New("LETTST05", parentTable)

                AddColumns()
                ' The child tables are built before the relations below, because each relation
                ' names a child table's REFPKEY column through Column(tableName, columnName).
                CreateChildTables()

                ' Links this table's PKEY to LETTST05ST01.REFPKEY. LETTST05ST01_Row and
                ' LETTST05ST01_Rows read the children through the REFPKEY index in the same
                ' direction.
                CreateRelation("LETTST05_LETTST05ST01",
                               Columns.Column("PKEY"),
                               Column("LETTST05ST01", "REFPKEY"),
                               True)

                ' Links PKEY to CITID.REFPKEY in the same way. CITID_Row only ever reads the first
                ' matching CITID row.
                CreateRelation("LETTST05_CITID",
                               Columns.Column("PKEY"),
                               Column("CITID", "REFPKEY"),
                               True)

                InitClass()

            End Sub

            ''' <summary>
            ''' The new instance comes from the bare constructor, so before InitClone runs it has
            ''' the same columns but none of the child tables or relations that the public
            ''' constructor creates.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New LETTST05Table())
            End Function

#End Region

#Region "Add-Columns..."

            ''' <summary>
            ''' Registers the six columns in a fixed order. Both constructors call it before
            ''' anything else touches Columns.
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
            ''' Overridable so a derived table can supply its own children. Each child is
            ''' constructed with this table as its parent, and the relations in the constructor
            ''' refer to them by the names "LETTST05ST01" and "CITID".
            ''' </summary>
            Protected Overridable Sub CreateChildTables()

                Dim lettst05st01Table As New LETTST05ST01View.LETTST05ST01Table(Me)
                Dim citidTable As New CITIDTable(Me)

            End Sub

#End Region

#Region "Create-View..."

            ''' <summary>
            ''' Returns a view typed for this table: an unfiltered one when there is no parent row,
            ''' otherwise one bound to the parent row and relation.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView

                If parentRow Is Nothing Then
                    Return New LETTST05View(Me)

                ElseIf TypeOf parentRow Is LETTView.LETTRowView Then
                    ' Each branch casts to the exact type it just tested, so the matching
                    ' constructor overload is chosen at compile time. A LETTRowView and a LETTRow
                    ' are distinct types and need separate tests.
                    Return New LETTST05View(DirectCast(parentRow, LETTView.LETTRowView), parentRelation)

                ElseIf TypeOf parentRow Is LETTView.LETTTable.LETTRow Then
                    Return New LETTST05View(DirectCast(parentRow, LETTView.LETTTable.LETTRow), parentRelation)

                ElseIf TypeOf parentRow Is LETTST05View.LETTST05RowView Then
                    Return New LETTST05View(DirectCast(parentRow, LETTST05View.LETTST05RowView), parentRelation)

                ElseIf TypeOf parentRow Is LETTST05View.LETTST05Table.LETTST05Row Then
                    Return New LETTST05View(DirectCast(parentRow, LETTST05View.LETTST05Table.LETTST05Row), parentRelation)

                End If

                ' Any parent row type not listed above falls back to the base class's view.
                Return MyBase.CreateView(parentRelation, parentRow)

            End Function

#End Region

            ''' <summary>
            ''' Gives each row made through NewRow a primary key equal to its RowIdentifier, so the
            ''' row has a key before it is added. Code that builds child rows itself, such as the
            ''' getters in LETTST05Row, can still overwrite that key afterwards.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

                result.Item(PrimaryKeyColumn) = result.RowIdentifier

                Return result

            End Function

            ''' <summary>
            ''' Rows made through NewRow pass through InitRow and so get the RowIdentifier key. A
            ''' row made with New LETTST05Row directly does not.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase

                Return InitRow(New LETTST05Row(Me))

            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(LETTST05Row)
                End Get
            End Property

            ''' <summary>
            ''' Marks this as a Data table, while its CITID child reports Info.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Data
                End Get
            End Property

#Region "Class LETTST05Row..."

            ''' <summary>
            ''' A typed row over LETTST05Table. Each column property finds its column by casting
            ''' _container to LETTST05Table, so the row must belong to a LETTST05Table or the cast
            ''' throws.
            ''' </summary>
            Public Class LETTST05Row

                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As LETTST05Table)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        ' Every getter and setter in this row repeats this pattern with its own
                        ' column. The type argument must match the column's declared type.
                        Return Me.Get(Of String)(DirectCast(_container, LETTST05Table).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, LETTST05Table).PKEYColumn, value)
                    End Set
                End Property

                Public Property USERDATZUIDBER As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, LETTST05Table).USERDATZUIDBERColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, LETTST05Table).USERDATZUIDBERColumn, value)
                    End Set
                End Property

                Public Property USERDATAENIDBER As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, LETTST05Table).USERDATAENIDBERColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, LETTST05Table).USERDATAENIDBERColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, LETTST05Table).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, LETTST05Table).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEYMAIN As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, LETTST05Table).REFPKEYMAINColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, LETTST05Table).REFPKEYMAINColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IDX is the only Integer property, so Get and Set use Integer here to match
                ''' IDXColumn.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(_container, LETTST05Table).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)(DirectCast(_container, LETTST05Table).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The default property. It returns the LETTST05ST01 child at position rowIndex
                ''' among the children whose REFPKEY equals this row's PKEY, or Nothing when there
                ''' are not that many children and ensureRow is False.
                ''' </summary>
                Public Default ReadOnly Property LETTST05ST01_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As LETTST05ST01View.LETTST05ST01Table.LETTST05ST01Row
                    Get

                        Dim tmpTable As LETTST05ST01View.LETTST05ST01Table = DirectCast(GetSafeChildTableProperties("LETTST05ST01"), LETTST05ST01View.LETTST05ST01Table)

                        ' rowIndex counts positions in this collection. It is not compared with
                        ' the children's IDX values.
                        Dim tmpRows As ModelRowCollection = tmpTable.IndexContainer.GetIndex(tmpTable.REFPKEYColumn).Rows(PKEY)

                        ' Example: with two children, rowIndex 1 returns the second child, while
                        ' rowIndex 2 falls through to the ensureRow branch.
                        If tmpRows.Count > rowIndex Then
                            Return DirectCast(tmpRows(rowIndex), LETTST05ST01View.LETTST05ST01Table.LETTST05ST01Row)

                        ElseIf ensureRow Then
                            Dim tmpRow As LETTST05ST01View.LETTST05ST01Table.LETTST05ST01Row

                            ' Appends children until the collection holds rowIndex + 1 entries.
                            ' Count is re-read on each pass, so the loop ends only because each
                            ' added row shows up in tmpRows. Example: with one existing child and
                            ' rowIndex 3, it adds three rows with IDX 1, 2 and 3 and returns the
                            ' last one.
                            Do
                                tmpRow = DirectCast(tmpTable.NewRow(), LETTST05ST01View.LETTST05ST01Table.LETTST05ST01Row)
                                ' The new child gets a fresh GUID key in format N (32 hex digits,
                                ' no hyphens), replacing the RowIdentifier key that NewRow gave
                                ' it.
                                tmpRow.PKEY = Guid.NewGuid().ToString("N")
                                ' Setting REFPKEY to this row's PKEY ties the child to this row
                                ' through the relation and the REFPKEY index.
                                tmpRow.REFPKEY = PKEY
                                ' IDX records the child's position, taken as the count before the
                                ' child is added.
                                tmpRow.IDX = tmpRows.Count

                                tmpTable.AddRow(tmpRow)
                            Loop Until tmpRows.Count > rowIndex

                            ' Only the last row created is returned, which is the one at position
                            ' rowIndex.
                            Return tmpRow

                        End If

                        Return Nothing

                    End Get
                End Property

                ''' <summary>
                ''' Returns all LETTST05ST01 children of this row from the same REFPKEY index, typed
                ''' by AsEnumerable. Unlike the indexer, it never creates rows.
                ''' </summary>
                Public ReadOnly Property LETTST05ST01_Rows() As IEnumerable(Of LETTST05ST01View.LETTST05ST01Table.LETTST05ST01Row)
                    Get
                        Dim tmpTable As LETTST05ST01View.LETTST05ST01Table = DirectCast(GetSafeChildTableProperties("LETTST05ST01"), LETTST05ST01View.LETTST05ST01Table)

                        Return tmpTable.IndexContainer.GetIndex(tmpTable.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of LETTST05ST01View.LETTST05ST01Table.LETTST05ST01Row)()
                    End Get
                End Property

                ''' <summary>
                ''' Returns the first CITID row whose REFPKEY equals PKEY. When none exists it
                ''' creates one with a GUID key and adds it, so even reading this property can add a
                ''' row to the CITID table.
                ''' </summary>
                Public ReadOnly Property CITID_Row As LETTST05View.CITIDTable.CITIDRow
                    Get
                        Dim tmpTable As LETTST05View.CITIDTable = DirectCast(GetSafeChildTableProperties("CITID"), LETTST05View.CITIDTable)

                        ' The same lookup as for LETTST05ST01 children, but on the CITID table's
                        ' REFPKEY index.
                        Dim tmpRows As ModelRowCollection = tmpTable.IndexContainer.GetIndex(tmpTable.REFPKEYColumn).Rows(PKEY)

                        ' Any further CITID rows under the same PKEY are ignored; only index 0 is
                        ' used.
                        If tmpRows.Count <> 0 Then
                            Return DirectCast(tmpRows(0), LETTST05View.CITIDTable.CITIDRow)
                        End If

                        ' Unlike the LETTST05ST01 getter, this code does not assign IDX.
                        Dim tmpRow As LETTST05View.CITIDTable.CITIDRow = DirectCast(tmpTable.NewRow(), LETTST05View.CITIDTable.CITIDRow)
                        tmpRow.PKEY = Guid.NewGuid().ToString("N")
                        tmpRow.REFPKEY = PKEY

                        ' The row is added before it is returned, so the next read finds it at
                        ' index 0 instead of creating another.
                        tmpTable.AddRow(tmpRow)

                        Return tmpRow
                    End Get
                End Property

                ''' <summary>
                ''' The stored CITID value, kept in VALUEDB of the CITID row. Reading it goes
                ''' through CITID_Row, so it can create that row.
                ''' </summary>
                Public Property CITID As String
                    Get
                        Return CITID_Row.VALUEDB
                    End Get
                    Set(value As String)
                        ' CITID_Row is read once into tmpRow, so every write below goes to the
                        ' same row and a missing row is created only once.
                        Dim tmpRow = CITID_Row

                        ' Only a value that Compare.String finds different triggers the update.
                        ' Setting the same value again leaves VALUE1 to VALUE7 as they are.
                        If Not Compare.String.Invoke(tmpRow.VALUEDB, value) Then

                            ' Example: when VALUEDB "A" is set to "B", VALUEDB and VALUE both
                            ' become "B" and VALUE1 to VALUE7 become Nothing. VALUEFIC, VALUEQMODE
                            ' and VALUEINFOCONDPARAM are not touched.
                            tmpRow.VALUEDB = value

                            ' VALUE takes the new raw value, so CITID_DESC returns that value
                            ' until something else writes VALUE.
                            tmpRow.VALUE = value

                            ' The numbered values are cleared on every change, so any code that
                            ' fills them must run after this setter.
                            tmpRow.VALUE1 = Nothing
                            tmpRow.VALUE2 = Nothing
                            tmpRow.VALUE3 = Nothing
                            tmpRow.VALUE4 = Nothing
                            tmpRow.VALUE5 = Nothing
                            tmpRow.VALUE6 = Nothing
                            tmpRow.VALUE7 = Nothing

                        End If
                    End Set
                End Property

                ''' <summary>
                ''' Reads VALUE of the CITID row through CITID_Row, so it too can create that row.
                ''' </summary>
                Public ReadOnly Property CITID_DESC() As String
                    Get
                        Return CITID_Row.VALUE
                    End Get
                End Property

            End Class

#End Region

        End Class

#End Region

#Region "Class CITIDTable..."

        ''' <summary>
        ''' The info table for CITID entries under a LETTST05 row. It holds REFPKEY back to that
        ''' row, an IDX, and string values: VALUE, VALUEDB, VALUE1 to VALUE7 and three more. It has
        ''' no child tables or relations of its own.
        ''' </summary>
        Public Class CITIDTable

            Inherits ObroFen.Data.Specialized.ModelTable

#Region "Column-Definitions..."

            ''' <summary>
            ''' PKEY is the primary key. REFPKEY holds the owning LETTST05 row's PKEY and is the
            ''' column whose index LETTST05Row.CITID_Row searches.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
            Public ReadOnly VALUE1Column As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE1", Nothing)
            Public ReadOnly VALUE2Column As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE2", Nothing)
            Public ReadOnly VALUE3Column As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE3", Nothing)
            Public ReadOnly VALUE4Column As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE4", Nothing)
            Public ReadOnly VALUE5Column As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE5", Nothing)
            Public ReadOnly VALUE6Column As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE6", Nothing)
            Public ReadOnly VALUE7Column As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE7", Nothing)

#End Region

#Region "Constructor..."

            ''' <summary>
            ''' Clone calls this constructor. With no parent table, it adds the same columns as the
            ''' public constructor.
            ''' </summary>
            Protected Sub New()

                MyBase.New("CITID")

                AddColumns()

                InitClass()

            End Sub

            ''' <summary>
            ''' LETTST05Table.CreateChildTables builds this table with itself as the parent.
            ''' </summary>
            Public Sub New(parentTable As LETTST05View.LETTST05Table)

                MyBase.New("CITID", parentTable)

                AddColumns()

                InitClass()

            End Sub

            ''' <summary>
            ''' The copy starts from a parentless instance made by the bare constructor before
            ''' InitClone runs.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New CITIDTable())
            End Function

#End Region

#Region "Add-Columns..."

            ''' <summary>
            ''' Registers all fifteen declared columns in the order they are declared.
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
                Columns.Add(VALUE1Column)
                Columns.Add(VALUE2Column)
                Columns.Add(VALUE3Column)
                Columns.Add(VALUE4Column)
                Columns.Add(VALUE5Column)
                Columns.Add(VALUE6Column)
                Columns.Add(VALUE7Column)

            End Sub

#End Region

            ''' <summary>
            ''' Uses the same key rule as LETTST05Table.InitRow. The primary key starts as the
            ''' RowIdentifier until CITID_Row replaces it with a GUID.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

                result.Item(PrimaryKeyColumn) = result.RowIdentifier

                Return result

            End Function

            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase

                Return InitRow(New CITIDRow(Me))

            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(CITIDRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Info
                End Get
            End Property

#Region "Class CITIDRow..."

            ''' <summary>
            ''' A typed CITID row. Every property casts _container to CITIDTable to find its column,
            ''' so the row must belong to a CITIDTable.
            ''' </summary>
            Public Class CITIDRow

                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As CITIDTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, CITIDTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, CITIDTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, CITIDTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, CITIDTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(_container, CITIDTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)(DirectCast(_container, CITIDTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' LETTST05Row.CITID_DESC returns this VALUE.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, CITIDTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, CITIDTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, CITIDTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, CITIDTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, CITIDTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, CITIDTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, CITIDTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, CITIDTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' LETTST05Row.CITID reads and compares VALUEDB. Writing it here directly skips
                ''' that setter's reset of VALUE and VALUE1 to VALUE7.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, CITIDTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, CITIDTable).VALUEDBColumn, value)
                    End Set
                End Property

                Public Property VALUE1 As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, CITIDTable).VALUE1Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, CITIDTable).VALUE1Column, value)
                    End Set
                End Property

                Public Property VALUE2 As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, CITIDTable).VALUE2Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, CITIDTable).VALUE2Column, value)
                    End Set
                End Property

                Public Property VALUE3 As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, CITIDTable).VALUE3Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, CITIDTable).VALUE3Column, value)
                    End Set
                End Property

                Public Property VALUE4 As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, CITIDTable).VALUE4Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, CITIDTable).VALUE4Column, value)
                    End Set
                End Property

                Public Property VALUE5 As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, CITIDTable).VALUE5Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, CITIDTable).VALUE5Column, value)
                    End Set
                End Property

                Public Property VALUE6 As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, CITIDTable).VALUE6Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, CITIDTable).VALUE6Column, value)
                    End Set
                End Property

                Public Property VALUE7 As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, CITIDTable).VALUE7Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, CITIDTable).VALUE7Column, value)
                    End Set
                End Property

            End Class

#End Region

        End Class

#End Region

#Region "Partial-Class LETTST05RowView..."

        Partial Public Class LETTST05RowView
            Inherits ObroFen.Data.ModelRowView

            ''' <summary>
            ''' The DisplayName gives this property the name CITID_DESC, the same name LETTST05Row
            ''' uses for VALUE. The property reads and writes the CITID_VALUE view column.
            ''' </summary>
            <DisplayName("CITID_DESC")>
            Public Property CITID_VALUE As String
                Get
                    ' Casts _container to LETTST05View to reach the column, so this row view must
                    ' belong to a LETTST05View.
                    Return Me.Get(Of String)(DirectCast(_container, LETTST05View).CITID_VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, LETTST05View).CITID_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' From here on, each property uses its own name as its display name and maps
            ''' one-to-one to the view column of that name, except CITID_VALUEDB.
            ''' </summary>
            <DisplayName("CITID_VALUE1")>
            Public Property CITID_VALUE1 As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, LETTST05View).CITID_VALUE1Column)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, LETTST05View).CITID_VALUE1Column, value)
                End Set
            End Property

            <DisplayName("CITID_VALUE2")>
            Public Property CITID_VALUE2 As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, LETTST05View).CITID_VALUE2Column)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, LETTST05View).CITID_VALUE2Column, value)
                End Set
            End Property

            <DisplayName("CITID_VALUE3")>
            Public Property CITID_VALUE3 As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, LETTST05View).CITID_VALUE3Column)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, LETTST05View).CITID_VALUE3Column, value)
                End Set
            End Property

            <DisplayName("CITID_VALUE4")>
            Public Property CITID_VALUE4 As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, LETTST05View).CITID_VALUE4Column)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, LETTST05View).CITID_VALUE4Column, value)
                End Set
            End Property

            <DisplayName("CITID_VALUE5")>
            Public Property CITID_VALUE5 As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, LETTST05View).CITID_VALUE5Column)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, LETTST05View).CITID_VALUE5Column, value)
                End Set
            End Property

            <DisplayName("CITID_VALUE6")>
            Public Property CITID_VALUE6 As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, LETTST05View).CITID_VALUE6Column)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, LETTST05View).CITID_VALUE6Column, value)
                End Set
            End Property

            <DisplayName("CITID_VALUE7")>
            Public Property CITID_VALUE7 As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, LETTST05View).CITID_VALUE7Column)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, LETTST05View).CITID_VALUE7Column, value)
                End Set
            End Property

            ''' <summary>
            ''' Displayed as CITID, matching LETTST05Row.CITID, which also reads VALUEDB.
            ''' </summary>
            <DisplayName("CITID")>
            Public Property CITID_VALUEDB As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, LETTST05View).CITID_VALUEDBColumn)
                End Get
                Set(value As String)
                    ' Writes through the view column rather than calling LETTST05Row.CITID, so
                    ' this setter does not itself clear VALUE or VALUE1 to VALUE7.
                    Me.Set(Of String)(DirectCast(_container, LETTST05View).CITID_VALUEDBColumn, value)
                End Set
            End Property

            <DisplayName("CITID_VALUEFIC")>
            Public Property CITID_VALUEFIC As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, LETTST05View).CITID_VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, LETTST05View).CITID_VALUEFICColumn, value)
                End Set
            End Property

            <DisplayName("CITID_VALUEINFOCONDPARAM")>
            Public Property CITID_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, LETTST05View).CITID_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, LETTST05View).CITID_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            <DisplayName("CITID_VALUEQMODE")>
            Public Property CITID_VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, LETTST05View).CITID_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    ' The last of the twelve mirrored columns. Adding another CITID column to the
                    ' view takes a field, an entry in CreateColumns, an accessor and a property
                    ' here.
                    Me.Set(Of String)(DirectCast(_container, LETTST05View).CITID_VALUEQMODEColumn, value)
                End Set
            End Property

        End Class

#End Region

    End Class
End Namespace
