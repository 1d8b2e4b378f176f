' Defines a typed data model for AKTEST15 records: a head table keyed by PKEY, child tables joined
' to it by REFPKEY, and a view that projects the PTCLASSSYSTEM child columns onto each view row.
' AKTEST15Table adds its columns, creates the AKTEST15ST01 and PTCLASSSYSTEM child tables with
' itself as parent, and links its PKEY to each child's REFPKEY through named relations. CreateView
' picks a view constructor from the runtime type of the parent row. AKTEST15Row reaches its
' children through the index on the child REFPKEY column and creates missing child rows on demand
' with fresh GUID keys; its PTCLASSSYSTEM property keeps VALUEDB and VALUE together and clears
' VALUE1 through VALUE5 when the stored value changes. AKTEST15View maps ten PTCLASSSYSTEM_
' columns to the matching PTCLASSSYSTEMTable columns, and AKTEST15RowView exposes them as typed
' properties with display names.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Collections
Imports ObroFen.Data.Collections
Imports PatConstants
Imports ObroFen.Common.CommonFunctions

Namespace BaseTypes.PO.AKTE

    Partial Public Class AKTEST15View
        Inherits Specialized.ModelView

        ''' <summary>
        ''' Holders for the view's ten projected columns; each is assigned once in CreateColumns and
        ''' stays Nothing until that override has run, so the read-only properties below return
        ''' Nothing before then.
        ''' </summary>
        Protected _PTCLASSSYSTEM_VALUEColumn As ModelColumn(Of String, String)
        Protected _PTCLASSSYSTEM_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _PTCLASSSYSTEM_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _PTCLASSSYSTEM_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _PTCLASSSYSTEM_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _PTCLASSSYSTEM_VALUE1Column As ModelColumn(Of String, String)
        Protected _PTCLASSSYSTEM_VALUE2Column As ModelColumn(Of String, String)
        Protected _PTCLASSSYSTEM_VALUE3Column As ModelColumn(Of String, String)
        Protected _PTCLASSSYSTEM_VALUE4Column As ModelColumn(Of String, String)
        Protected _PTCLASSSYSTEM_VALUE5Column As ModelColumn(Of String, String)

        ''' <summary>
        ''' Root view over a table with no parent row, the one CreateView builds when parentRow is
        ''' Nothing; every constructor passes the same view name "AKTE_AKTEST15" to the base.
        ''' </summary>
        Public Sub New(ByVal mt As AKTEST15Table)
            MyBase.New("AKTE_AKTEST15", mt)
        End Sub

        ''' <summary>
        ''' Child view bound to a parent row and the relation linking it; the overloads differ only
        ''' in the parent row type, so CreateView can hand over each row after a DirectCast.
        ''' </summary>
        Public Sub New(ByVal parentRow As AKTEView.AKTERowView, ByVal relation As ModelRelation)
            MyBase.New("AKTE_AKTEST15", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As AKTEView.AKTETable.AKTERow, ByVal relation As ModelRelation)
            MyBase.New("AKTE_AKTEST15", parentRow, relation)
        End Sub

        ''' <summary>
        ''' These overloads accept an AKTEST15 row as parent, the case CreateView selects when the
        ''' parent row is itself an AKTEST15RowView or an AKTEST15Row.
        ''' </summary>
        Public Sub New(ByVal parentRow As AKTEST15RowView, ByVal relation As ModelRelation)
            MyBase.New("AKTE_AKTEST15", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As AKTEST15Table.AKTEST15Row, ByVal relation As ModelRelation)
            MyBase.New("AKTE_AKTEST15", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Each ModelColumn(Of String, String) gets a view name made of the PTCLASSSYSTEM_ prefix
        ''' plus the source column name and is bound to that column of the PTCLASSSYSTEMTable. Each
        ''' field is assigned before it is added, since the properties below and AKTEST15RowView
        ''' read the same objects.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' The cast and the member reads below rely on _tables holding a PTCLASSSYSTEMTable
            ' under the key "PTCLASSSYSTEM".
            Dim ptcs As PTCLASSSYSTEMTable = _tables("PTCLASSSYSTEM")

            _PTCLASSSYSTEM_VALUEColumn = New ModelColumn(Of String, String)("PTCLASSSYSTEM_VALUE", ptcs.VALUEColumn)
            Columns.Add(_PTCLASSSYSTEM_VALUEColumn)
            _PTCLASSSYSTEM_VALUEFICColumn = New ModelColumn(Of String, String)("PTCLASSSYSTEM_VALUEFIC", ptcs.VALUEFICColumn)
            Columns.Add(_PTCLASSSYSTEM_VALUEFICColumn)
            _PTCLASSSYSTEM_VALUEQMODEColumn = New ModelColumn(Of String, String)("PTCLASSSYSTEM_VALUEQMODE", ptcs.VALUEQMODEColumn)
            Columns.Add(_PTCLASSSYSTEM_VALUEQMODEColumn)
            _PTCLASSSYSTEM_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("PTCLASSSYSTEM_VALUEINFOCONDPARAM", ptcs.VALUEINFOCONDPARAMColumn)
            Columns.Add(_PTCLASSSYSTEM_VALUEINFOCONDPARAMColumn)
            ' The column named PTCLASSSYSTEM_VALUEDB is the one AKTEST15RowView shows under the
            ' display name "PTCLASSSYSTEM", matching the stored value that the table row's
            ' PTCLASSSYSTEM property reads and writes.
            _PTCLASSSYSTEM_VALUEDBColumn = New ModelColumn(Of String, String)("PTCLASSSYSTEM_VALUEDB", ptcs.VALUEDBColumn)
            Columns.Add(_PTCLASSSYSTEM_VALUEDBColumn)
            _PTCLASSSYSTEM_VALUE1Column = New ModelColumn(Of String, String)("PTCLASSSYSTEM_VALUE1", ptcs.VALUE1Column)
            Columns.Add(_PTCLASSSYSTEM_VALUE1Column)
            _PTCLASSSYSTEM_VALUE2Column = New ModelColumn(Of String, String)("PTCLASSSYSTEM_VALUE2", ptcs.VALUE2Column)
            Columns.Add(_PTCLASSSYSTEM_VALUE2Column)
            _PTCLASSSYSTEM_VALUE3Column = New ModelColumn(Of String, String)("PTCLASSSYSTEM_VALUE3", ptcs.VALUE3Column)
            Columns.Add(_PTCLASSSYSTEM_VALUE3Column)
            _PTCLASSSYSTEM_VALUE4Column = New ModelColumn(Of String, String)("PTCLASSSYSTEM_VALUE4", ptcs.VALUE4Column)
            Columns.Add(_PTCLASSSYSTEM_VALUE4Column)
            _PTCLASSSYSTEM_VALUE5Column = New ModelColumn(Of String, String)("PTCLASSSYSTEM_VALUE5", ptcs.VALUE5Column)
            Columns.Add(_PTCLASSSYSTEM_VALUE5Column)
        End Sub

        ''' <summary>
        ''' AKTEST15RowView casts its container to AKTEST15View and reads these accessors, so every
        ''' row view property reads and writes through the column object created in CreateColumns.
        ''' </summary>
        Public ReadOnly Property PTCLASSSYSTEM_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _PTCLASSSYSTEM_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property PTCLASSSYSTEM_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _PTCLASSSYSTEM_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property PTCLASSSYSTEM_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _PTCLASSSYSTEM_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property PTCLASSSYSTEM_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _PTCLASSSYSTEM_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property PTCLASSSYSTEM_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _PTCLASSSYSTEM_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property PTCLASSSYSTEM_VALUE1Column As ModelColumn(Of String, String)
            Get
                Return _PTCLASSSYSTEM_VALUE1Column
            End Get
        End Property
        Public ReadOnly Property PTCLASSSYSTEM_VALUE2Column As ModelColumn(Of String, String)
            Get
                Return _PTCLASSSYSTEM_VALUE2Column
            End Get
        End Property
        Public ReadOnly Property PTCLASSSYSTEM_VALUE3Column As ModelColumn(Of String, String)
            Get
                Return _PTCLASSSYSTEM_VALUE3Column
            End Get
        End Property
        Public ReadOnly Property PTCLASSSYSTEM_VALUE4Column As ModelColumn(Of String, String)
            Get
                Return _PTCLASSSYSTEM_VALUE4Column
            End Get
        End Property
        Public ReadOnly Property PTCLASSSYSTEM_VALUE5Column As ModelColumn(Of String, String)
            Get
                Return _PTCLASSSYSTEM_VALUE5Column
            End Get
        End Property

        ''' <summary>
        ''' Wraps each inner row in an AKTEST15RowView bound to this view, so the rows handed out
        ''' carry the typed PTCLASSSYSTEM_ properties; RowType below names the same class.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New AKTEST15RowView(Me, innerRow)
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(AKTEST15RowView)
            End Get
        End Property

        ' table class
        Public Class AKTEST15Table
            Inherits Specialized.ModelTable

            ''' <summary>
            ''' The column definitions are instance fields created with the table, so each table
            ''' object has its own column set; only PKEY is flagged IsPKey.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY") With {.IsPKey = True} 'pkey
            Public ReadOnly USERDATZUIDBERColumn As ModelColumn(Of String) = New ModelColumn(Of String)("USERDATZUIDBER") 'userdatzuidber
            Public ReadOnly USERDATAENIDBERColumn As ModelColumn(Of String) = New ModelColumn(Of String)("USERDATAENIDBER") 'userdataenidber
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY") 'refpkey
            Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEYMAIN") 'refpkeymain
            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX") 'idx

            ''' <summary>
            ''' Parameterless constructor used by Clone: it adds the columns and calls InitClass but
            ''' creates no child tables and no relations, so whatever a clone holds beyond its
            ''' columns comes from InitClone.
            ''' </summary>
            Protected Sub New()
                MyBase.New("AKTEST15")

                AddColumns()

                InitClass()
            End Sub

            ''' <summary>
            ''' Constructor used when the table sits under an AKTE table. The order matters: columns
            ''' first, then child tables, then relations, because CreateRelation finds this table's
            ''' PKEY through Columns and each child's REFPKEY through Me(tableName, columnName),
            ''' which needs the child to exist; InitClass runs last.
            ''' </summary>
            Public Sub New(ByVal parentTable As AKTEView.AKTETable)
                MyBase.New("AKTEST15", parentTable)

                AddColumns()
                CreateChildTables()

                ' Each relation ties this table's PKEY to a child's REFPKEY, the same pairing
                ' AKTEST15Row uses when it looks up child rows by PKEY in the child's REFPKEY
                ' index.
                CreateRelation("AKTEST15_AKTEST15ST01", Columns("PKEY"), Me("AKTEST15ST01", "REFPKEY"))
                CreateRelation("AKTEST15_PTCLASSSYSTEM", Columns("PKEY"), Me("PTCLASSSYSTEM", "REFPKEY"))

                InitClass()
            End Sub

            ''' <summary>
            ''' Clone goes through the protected constructor, so the new table is built without a
            ''' parent and without child tables before InitClone receives it.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New AKTEST15Table)
            End Function

            ''' <summary>
            ''' Registers the six column fields in a fixed order; both constructors call it before
            ''' anything that looks a column up by name.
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
            ''' Creates both child tables with this table as parent; they are held only in locals,
            ''' so the relations in the constructor find them by name through the parent handed to
            ''' each child's base constructor. The constructor's CreateRelation calls expect
            ''' children named AKTEST15ST01 and PTCLASSSYSTEM.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                Dim aktest15st01 As New AKTEST15ST01View.AKTEST15ST01Table(Me)
                Dim ptcs As New PTCLASSSYSTEMTable(Me)
            End Sub

            ''' <summary>
            ''' Select Case True takes the first case whose condition holds: a null row gives a root
            ''' view, the four known row types give a child view through parentRelation, and any
            ''' other type falls through to the base implementation. Example: an AKTEST15RowView
            ''' parent matches the third typed case and gets the matching constructor after a
            ''' DirectCast.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView
                Select Case True
                    Case parentRow Is Nothing
                        Return New AKTEST15View(Me)
                    Case TypeOf parentRow Is AKTEView.AKTERowView
                        Return New AKTEST15View(DirectCast(parentRow, AKTEView.AKTERowView), parentRelation)
                    Case TypeOf parentRow Is AKTEView.AKTETable.AKTERow
                        Return New AKTEST15View(DirectCast(parentRow, AKTEView.AKTETable.AKTERow), parentRelation)
                    Case TypeOf parentRow Is AKTEST15View.AKTEST15RowView
                        Return New AKTEST15View(DirectCast(parentRow, AKTEST15View.AKTEST15RowView), parentRelation)
                    Case TypeOf parentRow Is AKTEST15View.AKTEST15Table.AKTEST15Row
                        Return New AKTEST15View(DirectCast(parentRow, AKTEST15View.AKTEST15Table.AKTEST15Row), parentRelation)
                End Select
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' Gives each new row a key by copying its RowIdentifier into PrimaryKeyColumn; NewRow
            ''' goes through here, so an AKTEST15Row built with New directly gets no key set.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New AKTEST15Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(AKTEST15Row)
                End Get
            End Property

            ''' <summary>
            ''' Marks this as a Head table; PTCLASSSYSTEMTable reports Shared instead.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.Head
                End Get
            End Property

            ' table row class
            Public Class AKTEST15Row
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' Typed row for AKTEST15Table; each property casts _container to AKTEST15Table and
                ''' reads or writes through that table's column field, so the properties work only
                ''' while _container is an AKTEST15Table.
                ''' </summary>
                Public Sub New(ByVal table As AKTEST15Table)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return [Get](DirectCast(_container, AKTEST15Table).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, AKTEST15Table).PKEYColumn, value)
                    End Set
                End Property
                Public Property USERDATZUIDBER As String
                    Get
                        Return [Get](DirectCast(_container, AKTEST15Table).USERDATZUIDBERColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, AKTEST15Table).USERDATZUIDBERColumn, value)
                    End Set
                End Property
                Public Property USERDATAENIDBER As String
                    Get
                        Return [Get](DirectCast(_container, AKTEST15Table).USERDATAENIDBERColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, AKTEST15Table).USERDATAENIDBERColumn, value)
                    End Set
                End Property
                Public Property REFPKEY As String
                    Get
                        Return [Get](DirectCast(_container, AKTEST15Table).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, AKTEST15Table).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEYMAIN As String
                    Get
                        Return [Get](DirectCast(_container, AKTEST15Table).REFPKEYMAINColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, AKTEST15Table).REFPKEYMAINColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' The child rows created by AKTEST15ST01_Row receive their IDX from the child
                ''' group's count at the moment of creation.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return [Get](DirectCast(_container, AKTEST15Table).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](DirectCast(_container, AKTEST15Table).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Default indexed property returning the AKTEST15ST01 child at position rowIndex
                ''' among the rows whose REFPKEY equals this row's PKEY. With ensureRow False a
                ''' missing position yields Nothing; with ensureRow True rows are appended until the
                ''' position exists.
                ''' </summary>
                Default Public Overloads ReadOnly Property AKTEST15ST01_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As AKTEST15ST01View.AKTEST15ST01Table.AKTEST15ST01Row
                    Get
                        Dim test As AKTEST15ST01View.AKTEST15ST01Table = GetSafeChildTableProperties("AKTEST15ST01")
                        Dim index As ModelRowIndex = test.IndexContainer.GetIndex(test.REFPKEYColumn)
                        ' rowIndex counts positions in the collection Rows(PKEY) returns, which
                        ' need not match the IDX values stored in the rows.
                        Dim rowcoll As ModelRowCollection = index.Rows(PKEY)

                        ' A position exists when the group holds more rows than rowIndex, e.g.
                        ' three rows cover indexes 0, 1 and 2.
                        If rowcoll.Count > rowIndex Then
                            Return rowcoll.Item(rowIndex)
                        ElseIf ensureRow Then
                            Dim newRow As AKTEST15ST01View.AKTEST15ST01Table.AKTEST15ST01Row
                            ' Appends rows one at a time until the group holds rowIndex + 1 rows;
                            ' the loop ends only if rowcoll grows as AddRow adds to test. Each new
                            ' row gets a fresh GUID in format "N" (32 hex digits, no hyphens) as
                            ' PKEY, points REFPKEY at this row, and takes IDX from the count
                            ' before it is added. Example: two existing rows and rowIndex 4 add
                            ' rows with IDX 2, 3 and 4, and the last one is returned.
                            Do
                                newRow = test.NewRow
                                newRow.PKEY = Guid.NewGuid.ToString("N")
                                newRow.REFPKEY = PKEY
                                newRow.IDX = rowcoll.Count
                                test.AddRow(newRow)
                            Loop While rowcoll.Count <= rowIndex
                            Return newRow
                        End If
                        ' Reached only when the position is missing and ensureRow is False; no row
                        ' is created.
                        Return Nothing
                    End Get
                End Property

                ''' <summary>
                ''' All AKTEST15ST01 children linked to this row, read from the same REFPKEY index;
                ''' unlike the indexed property it never creates rows, so it yields nothing when no
                ''' child points at this PKEY.
                ''' </summary>
                Public ReadOnly Property AKTEST15ST01_Rows As IEnumerable(Of AKTEST15ST01View.AKTEST15ST01Table.AKTEST15ST01Row)
                    Get
                        Dim test As AKTEST15ST01View.AKTEST15ST01Table = GetSafeChildTableProperties("AKTEST15ST01")
                        Dim index As ModelRowIndex = test.IndexContainer.GetIndex(test.REFPKEYColumn)

                        Return index.Rows(PKEY).AsEnumerable(Of AKTEST15ST01View.AKTEST15ST01Table.AKTEST15ST01Row)()
                    End Get
                End Property

                ''' <summary>
                ''' Returns the PTCLASSSYSTEM child of this record and creates it on first access,
                ''' so even a read adds a row to the child table when none exists. If several rows
                ''' share this PKEY, only the first in the group is used.
                ''' </summary>
                Public ReadOnly Property PTCLASSSYSTEM_Row As PTCLASSSYSTEMTable.PTCLASSSYSTEMRow
                    Get
                        Dim ptcs As PTCLASSSYSTEMTable = GetSafeChildTableProperties("PTCLASSSYSTEM")
                        Dim index As ModelRowIndex = ptcs.IndexContainer.GetIndex(ptcs.REFPKEYColumn)
                        Dim rowcoll As ModelRowCollection = index.Rows(PKEY)

                        ' Count is converted to Boolean here, so any nonzero count takes the first
                        ' branch.
                        If rowcoll.Count Then
                            Return rowcoll.Item(0)
                        Else
                            ' The new row gets a fresh GUID as PKEY and REFPKEY pointing at this
                            ' row; IDX is not set by this code.
                            Dim newRow As PTCLASSSYSTEMTable.PTCLASSSYSTEMRow = ptcs.NewRow
                            newRow.PKEY = Guid.NewGuid.ToString("N")
                            newRow.REFPKEY = PKEY
                            ptcs.AddRow(newRow)
                            Return newRow
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' Stored value of the PTCLASSSYSTEM child; the getter reads VALUEDB through
                ''' PTCLASSSYSTEM_Row, creating the child row when needed.
                ''' </summary>
                Public Property PTCLASSSYSTEM As String
                    Get
                        Return PTCLASSSYSTEM_Row.VALUEDB
                    End Get
                    Set(value As String)
                        ' The With block evaluates PTCLASSSYSTEM_Row once, so the comparison and
                        ' every write below go to the same child row.
                        With PTCLASSSYSTEM_Row
                            ' A value that Compare.String judges equal leaves the row untouched,
                            ' so VALUE1 to VALUE5 survive. A different value is written to both
                            ' VALUEDB and VALUE and clears VALUE1 through VALUE5, while VALUEFIC,
                            ' VALUEQMODE and VALUEINFOCONDPARAM keep their contents. Example:
                            ' setting "B" over "A" stores "B" in VALUEDB and VALUE and empties the
                            ' five numbered values.
                            If Not Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                                .VALUE1 = Nothing
                                .VALUE2 = Nothing
                                .VALUE3 = Nothing
                                .VALUE4 = Nothing
                                .VALUE5 = Nothing
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Text from the child's VALUE column, read through PTCLASSSYSTEM_Row and so
                ''' creating the child when missing; the PTCLASSSYSTEM setter makes VALUE equal
                ''' VALUEDB, but direct writes to VALUE can make them differ.
                ''' </summary>
                Public ReadOnly Property PTCLASSSYSTEM_DESC As String
                    Get
                        Return PTCLASSSYSTEM_Row.VALUE
                    End Get
                End Property

            End Class

        End Class 'AKTEST15Table

        ''' <summary>
        ''' Child table for the PTCLASSSYSTEM values, linked by its REFPKEY to the parent's PKEY;
        ''' AKTEST15Row reads only the first row per parent. It reports TableKind Shared, has no
        ''' CreateView override and creates no child tables.
        ''' </summary>
        Public Class PTCLASSSYSTEMTable
            Inherits Specialized.ModelTable

            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY") With {.IsPKey = True} 'pkey
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY") 'refpkey
            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX") 'idx
            Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE") 'value
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC") 'valuefic
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE") 'valueqmode
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM") 'valueinfocondparam
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB") 'valuedb
            Public ReadOnly VALUE1Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE1") 'value1
            Public ReadOnly VALUE2Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE2") 'value2
            Public ReadOnly VALUE3Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE3") 'value3
            Public ReadOnly VALUE4Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE4") 'value4
            Public ReadOnly VALUE5Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE5") 'value5

            ''' <summary>
            ''' Parameterless constructor for Clone; the public one differs only in passing the
            ''' AKTEST15Table parent to the base.
            ''' </summary>
            Protected Sub New()
                MyBase.New("PTCLASSSYSTEM")

                AddColumns()

                InitClass()
            End Sub

            Public Sub New(ByVal parentTable As AKTEST15Table)
                MyBase.New("PTCLASSSYSTEM", parentTable)

                AddColumns()

                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New PTCLASSSYSTEMTable)
            End Function

            ''' <summary>
            ''' Besides registering the columns, tags VALUE1, VALUE2, VALUE3 and VALUE5 with a
            ''' "ColFunction" extended property, while VALUE4 gets none; VALUE1 to VALUE5 are also
            ''' the columns the parent's PTCLASSSYSTEM setter clears when the stored value changes.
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
                VALUE1Column.ExtendedProperties("ColFunction") = "GALBETO"
                Columns.Add(VALUE2Column)
                VALUE2Column.ExtendedProperties("ColFunction") = "QMODE"
                Columns.Add(VALUE3Column)
                VALUE3Column.ExtendedProperties("ColFunction") = "INFOCONDPARAM"
                Columns.Add(VALUE4Column)
                Columns.Add(VALUE5Column)
                VALUE5Column.ExtendedProperties("ColFunction") = "TOOLTIP"
            End Sub


            ''' <summary>
            ''' Same key rule as AKTEST15Table: the row identifier goes into PrimaryKeyColumn when
            ''' NewRow creates a row, after which AKTEST15Row assigns its own GUID to PKEY.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New PTCLASSSYSTEMRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(PTCLASSSYSTEMRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.Shared
                End Get
            End Property

            ' table row class
            Public Class PTCLASSSYSTEMRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' Typed row for PTCLASSSYSTEMTable; each accessor casts _container to that table
                ''' type and goes through its column fields.
                ''' </summary>
                Public Sub New(ByVal table As PTCLASSSYSTEMTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return [Get](DirectCast(_container, PTCLASSSYSTEMTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, PTCLASSSYSTEMTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY As String
                    Get
                        Return [Get](DirectCast(_container, PTCLASSSYSTEMTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, PTCLASSSYSTEMTable).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX As Integer
                    Get
                        Return [Get](DirectCast(_container, PTCLASSSYSTEMTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](DirectCast(_container, PTCLASSSYSTEMTable).IDXColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUE is the column the parent row exposes as PTCLASSSYSTEM_DESC and the view
                ''' maps to PTCLASSSYSTEM_VALUE.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return [Get](DirectCast(_container, PTCLASSSYSTEMTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, PTCLASSSYSTEMTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC As String
                    Get
                        Return [Get](DirectCast(_container, PTCLASSSYSTEMTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, PTCLASSSYSTEMTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE As String
                    Get
                        Return [Get](DirectCast(_container, PTCLASSSYSTEMTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, PTCLASSSYSTEMTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](DirectCast(_container, PTCLASSSYSTEMTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, PTCLASSSYSTEMTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUEDB holds the value behind the parent's PTCLASSSYSTEM property; writing it
                ''' through that property also sets VALUE and clears VALUE1 to VALUE5, while this
                ''' setter changes only this column.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return [Get](DirectCast(_container, PTCLASSSYSTEMTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, PTCLASSSYSTEMTable).VALUEDBColumn, value)
                    End Set
                End Property
                Public Property VALUE1 As String
                    Get
                        Return [Get](DirectCast(_container, PTCLASSSYSTEMTable).VALUE1Column)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, PTCLASSSYSTEMTable).VALUE1Column, value)
                    End Set
                End Property
                Public Property VALUE2 As String
                    Get
                        Return [Get](DirectCast(_container, PTCLASSSYSTEMTable).VALUE2Column)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, PTCLASSSYSTEMTable).VALUE2Column, value)
                    End Set
                End Property
                Public Property VALUE3 As String
                    Get
                        Return [Get](DirectCast(_container, PTCLASSSYSTEMTable).VALUE3Column)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, PTCLASSSYSTEMTable).VALUE3Column, value)
                    End Set
                End Property
                Public Property VALUE4 As String
                    Get
                        Return [Get](DirectCast(_container, PTCLASSSYSTEMTable).VALUE4Column)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, PTCLASSSYSTEMTable).VALUE4Column, value)
                    End Set
                End Property
                Public Property VALUE5 As String
                    Get
                        Return [Get](DirectCast(_container, PTCLASSSYSTEMTable).VALUE5Column)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, PTCLASSSYSTEMTable).VALUE5Column, value)
                    End Set
                End Property

            End Class

        End Class 'PTCLASSSYSTEMTable

        '' end of table class -> back to view class

        Partial Public Class AKTEST15RowView
            Inherits ModelRowView

            ''' <summary>
            ''' Each property reads or writes through the column the container view created in
            ''' CreateColumns, so _container must be an AKTEST15View. This one is displayed as
            ''' PTCLASSSYSTEM_DESC, the name of the table row property that also returns VALUE.
            ''' </summary>
            <System.ComponentModel.DisplayName("PTCLASSSYSTEM_DESC")>
            Public Property PTCLASSSYSTEM_VALUE As String
                Get
                    Return [Get](DirectCast(_container, AKTEST15View).PTCLASSSYSTEM_VALUEColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, AKTEST15View).PTCLASSSYSTEM_VALUEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("PTCLASSSYSTEM_VALUEFIC")>
            Public Property PTCLASSSYSTEM_VALUEFIC As String
                Get
                    Return [Get](DirectCast(_container, AKTEST15View).PTCLASSSYSTEM_VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, AKTEST15View).PTCLASSSYSTEM_VALUEFICColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("PTCLASSSYSTEM_VALUEQMODE")>
            Public Property PTCLASSSYSTEM_VALUEQMODE As String
                Get
                    Return [Get](DirectCast(_container, AKTEST15View).PTCLASSSYSTEM_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, AKTEST15View).PTCLASSSYSTEM_VALUEQMODEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("PTCLASSSYSTEM_VALUEINFOCONDPARAM")>
            Public Property PTCLASSSYSTEM_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](DirectCast(_container, AKTEST15View).PTCLASSSYSTEM_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, AKTEST15View).PTCLASSSYSTEM_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Displayed as "PTCLASSSYSTEM", like the table row property that returns VALUEDB; this
            ''' setter goes through the view column and does not itself run the clearing of VALUE1
            ''' to VALUE5 that the table row's PTCLASSSYSTEM setter performs.
            ''' </summary>
            <System.ComponentModel.DisplayName("PTCLASSSYSTEM")>
            Public Property PTCLASSSYSTEM_VALUEDB As String
                Get
                    Return [Get](DirectCast(_container, AKTEST15View).PTCLASSSYSTEM_VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, AKTEST15View).PTCLASSSYSTEM_VALUEDBColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' The numbered properties map to VALUE1 through VALUE5 of the child table; in
            ''' PTCLASSSYSTEMTable each of these source columns except VALUE4 carries a
            ''' "ColFunction" tag.
            ''' </summary>
            <System.ComponentModel.DisplayName("PTCLASSSYSTEM_VALUE1")>
            Public Property PTCLASSSYSTEM_VALUE1 As String
                Get
                    Return [Get](DirectCast(_container, AKTEST15View).PTCLASSSYSTEM_VALUE1Column)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, AKTEST15View).PTCLASSSYSTEM_VALUE1Column, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("PTCLASSSYSTEM_VALUE2")>
            Public Property PTCLASSSYSTEM_VALUE2 As String
                Get
                    Return [Get](DirectCast(_container, AKTEST15View).PTCLASSSYSTEM_VALUE2Column)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, AKTEST15View).PTCLASSSYSTEM_VALUE2Column, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("PTCLASSSYSTEM_VALUE3")>
            Public Property PTCLASSSYSTEM_VALUE3 As String
                Get
                    Return [Get](DirectCast(_container, AKTEST15View).PTCLASSSYSTEM_VALUE3Column)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, AKTEST15View).PTCLASSSYSTEM_VALUE3Column, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("PTCLASSSYSTEM_VALUE4")>
            Public Property PTCLASSSYSTEM_VALUE4 As String
                Get
                    Return [Get](DirectCast(_container, AKTEST15View).PTCLASSSYSTEM_VALUE4Column)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, AKTEST15View).PTCLASSSYSTEM_VALUE4Column, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("PTCLASSSYSTEM_VALUE5")>
            Public Property PTCLASSSYSTEM_VALUE5 As String
                Get
                    Return [Get](DirectCast(_container, AKTEST15View).PTCLASSSYSTEM_VALUE5Column)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, AKTEST15View).PTCLASSSYSTEM_VALUE5Column, value)
                End Set
            End Property

        End Class

    End Class 'AKTEST15View
End Namespace
