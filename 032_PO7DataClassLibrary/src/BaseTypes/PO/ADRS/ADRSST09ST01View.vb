' Defines a typed view, two typed tables and their row classes for one parent-child pair of model
' tables built on the ObroFen data classes. ADRSST09ST01Table holds rows keyed by PKEY. When it is
' built under an ADRSST09Table parent, it creates an ADRSIDANSPGRPTable child and relates the
' child's REFPKEY to its own PKEY. Each ADRSST09ST01Row reaches its child row through
' ADRSIDANSPGRP_Row, which adds that row on first read if none exists. The child's VALUEDB and
' VALUE strings surface on the row as ADRSIDANSPGRP and ADRSIDANSPGRP_DESC. ADRSST09ST01View adds
' five view columns bound to the child's VALUE-family columns, and ADRSST09ST01RowView reads and
' writes them through typed properties.
Namespace BaseTypes.PO.ADRS
    Partial Public Class ADRSST09ST01View
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' Stays Nothing until CreateColumns runs, and the matching read-only property returns
        ''' whatever is stored here. The same holds for the four column fields below.
        ''' </summary>
        Protected _ADRSIDANSPGRP_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _ADRSIDANSPGRP_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _ADRSIDANSPGRP_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _ADRSIDANSPGRP_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _ADRSIDANSPGRP_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)


        ''' <summary>
        ''' Each constructor passes the same view name, "ADRSST09_ADRSST09ST01", to the base. The
        ''' overloads differ only in whether the view starts from the table itself or from a parent
        ''' row of one of four row types plus the relation that links it.
        ''' ADRSST09ST01Table.CreateView chooses among them.
        ''' </summary>
        Public Sub New(mt As ADRSST09ST01Table)
            MyBase.New("ADRSST09_ADRSST09ST01", mt)
        End Sub

        ''' <summary>
        ''' Used when the parent is a row view of the ADRSST09 level. It is paired with the relation
        ''' the caller supplies.
        ''' </summary>
        Public Sub New(parentRow As ADRSST09View.ADRSST09RowView, relation As ObroFen.Data.ModelRelation)
            MyBase.New("ADRSST09_ADRSST09ST01", parentRow, relation)
        End Sub
        Public Sub New(parentRow As ADRSST09View.ADRSST09Table.ADRSST09Row, relation As ObroFen.Data.ModelRelation)
            MyBase.New("ADRSST09_ADRSST09ST01", parentRow, relation)
        End Sub
        ''' <summary>
        ''' Accepts a row view of this same level as parent. This lets a view be opened beneath
        ''' another ADRSST09ST01 row.
        ''' </summary>
        Public Sub New(parentRow As ADRSST09ST01RowView, relation As ObroFen.Data.ModelRelation)
            MyBase.New("ADRSST09_ADRSST09ST01", parentRow, relation)
        End Sub
        Public Sub New(parentRow As ADRSST09ST01Table.ADRSST09ST01Row, relation As ObroFen.Data.ModelRelation)
            MyBase.New("ADRSST09_ADRSST09ST01", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Looks up the ADRSIDANSPGRP table by name in _tables and builds one view column over each
        ''' of its five VALUE-family columns. The view therefore needs _tables to hold an entry
        ''' under exactly that key, and that entry must be an ADRSIDANSPGRPTable, or the DirectCast
        ''' fails.
        ''' </summary>
        Protected Overrides Sub CreateColumns()

            ' _tables is cast to the PeerToPeerDictionary type so that its Value lookup by key can
            ' be used. The result is cast again so the typed column fields of the child table can
            ' be read.
            Dim tADRSIDANSPGRP As ADRSIDANSPGRPTable = DirectCast(DirectCast(_tables, ObroFen.Collections.Generic.PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("ADRSIDANSPGRP"), ADRSIDANSPGRPTable)
            ' The view column gets a prefixed name, "ADRSIDANSPGRP_" plus the table column name.
            ' This keeps it distinct from the parent's own columns, and the RowView properties
            ' below are named after these prefixed names.
            _ADRSIDANSPGRP_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSIDANSPGRP_VALUE", tADRSIDANSPGRP.VALUEColumn)
            ' Each column must be added to Columns as well as stored in its field. The field gives
            ' typed access, while Columns is the collection the base view works with.
            Columns.Add(Me._ADRSIDANSPGRP_VALUEColumn)
            _ADRSIDANSPGRP_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSIDANSPGRP_VALUEFIC", tADRSIDANSPGRP.VALUEFICColumn)
            Columns.Add(Me._ADRSIDANSPGRP_VALUEFICColumn)
            _ADRSIDANSPGRP_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSIDANSPGRP_VALUEQMODE", tADRSIDANSPGRP.VALUEQMODEColumn)
            Columns.Add(Me._ADRSIDANSPGRP_VALUEQMODEColumn)
            _ADRSIDANSPGRP_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSIDANSPGRP_VALUEINFOCONDPARAM", tADRSIDANSPGRP.VALUEINFOCONDPARAMColumn)
            Columns.Add(Me._ADRSIDANSPGRP_VALUEINFOCONDPARAMColumn)
            _ADRSIDANSPGRP_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSIDANSPGRP_VALUEDB", tADRSIDANSPGRP.VALUEDBColumn)
            Columns.Add(Me._ADRSIDANSPGRP_VALUEDBColumn)

        End Sub

        ''' <summary>
        ''' Returns the field set in CreateColumns. It is read by ADRSST09ST01RowView to get and set
        ''' the VALUE column of the child.
        ''' </summary>
        Public ReadOnly Property ADRSIDANSPGRP_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ADRSIDANSPGRP_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property ADRSIDANSPGRP_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ADRSIDANSPGRP_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property ADRSIDANSPGRP_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ADRSIDANSPGRP_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property ADRSIDANSPGRP_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ADRSIDANSPGRP_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property ADRSIDANSPGRP_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ADRSIDANSPGRP_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' Wraps each inner table row in the typed row view. The cast requires the inner row to be
        ''' an ADRSST09ST01Row, so rows from any other table fail here.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New ADRSST09ST01RowView(Me, DirectCast(innerRow, ADRSST09ST01Table.ADRSST09ST01Row))
        End Function

        ''' <summary>
        ''' Reports ADRSST09ST01RowView so that callers working through the base type know which row
        ''' class this view produces.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(ADRSST09ST01RowView)
            End Get
        End Property

        ''' <summary>
        ''' The table for this level. The public constructor wires in the child table and relation.
        ''' The protected one builds only the columns, for use by Clone.
        ''' </summary>
        Public Class ADRSST09ST01Table
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' The six column fields are ReadOnly and are assigned only in the constructors, so
            ''' every row property below resolves to the same column objects for the life of the
            ''' table.
            ''' </summary>
            Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly USERDATZUIDBERColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly USERDATAENIDBERColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly REFPKEYMAINColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)

            ''' <summary>
            ''' Used only by Clone. It builds and adds the same six columns but skips
            ''' CreateChildTables and CreateRelation, so the bare table it makes has no
            ''' ADRSIDANSPGRP child or relation of its own.
            ''' </summary>
            Protected Sub New()
                MyBase.New("ADRSST09ST01")
                ' PKEY is the only column flagged IsPKey. InitRow writes each new row's
                ' RowIdentifier into it.
                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                USERDATZUIDBERColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATZUIDBER", Nothing)
                USERDATAENIDBERColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATAENIDBER", Nothing)
                REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
                REFPKEYMAINColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEYMAIN", Nothing)
                IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
                ' AddColumns must run after all six fields are assigned, because it adds each
                ' field to Columns; an unassigned field would be added as Nothing.
                AddColumns()
                InitClass()
            End Sub

            Public Sub New(parentTable As ADRSST09View.ADRSST09Table)
                MyBase.New("ADRSST09ST01", parentTable)
                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                USERDATZUIDBERColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATZUIDBER", Nothing)
                USERDATAENIDBERColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATAENIDBER", Nothing)
                REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
                REFPKEYMAINColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEYMAIN", Nothing)
                IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
                ' Columns come first, then the child table, then the relation. The relation looks
                ' up the ADRSIDANSPGRP table and its REFPKEY column by name, so it has to follow
                ' CreateChildTables.
                AddColumns()
                CreateChildTables()
                ' Links this table's PKEY to the child's REFPKEY under the name
                ' "ADRSST09ST01_ADRSIDANSPGRP". This is the same pairing that ADRSIDANSPGRP_Row
                ' relies on when it matches child rows by REFPKEY.
                MyBase.CreateRelation("ADRSST09ST01_ADRSIDANSPGRP", MyBase.Columns.Column("PKEY"), MyBase.Column("ADRSIDANSPGRP", "REFPKEY"), True)
                InitClass()
            End Sub

            ''' <summary>
            ''' Builds a new table through the protected constructor and hands it to InitClone, so
            ''' the copy starts with only the six columns.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New ADRSST09ST01Table())
            End Function

            ''' <summary>
            ''' The order of the Add calls sets the column order in Columns: PKEY, USERDATZUIDBER,
            ''' USERDATAENIDBER, REFPKEY, REFPKEYMAIN, IDX.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(USERDATZUIDBERColumn)
                Columns.Add(USERDATAENIDBERColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(REFPKEYMAINColumn)
                Columns.Add(IDXColumn)
            End Sub

            Protected Overridable Sub CreateChildTables()
                ' The new child table is kept in no field. The relation and
                ' GetSafeChildTableProperties later reach it by the name "ADRSIDANSPGRP" instead.
                Dim tADRSIDANSPGRP As New ADRSIDANSPGRPTable(Me)
            End Sub

            ''' <summary>
            ''' Picks a view constructor by the runtime type of parentRow. A Nothing parent gives a
            ''' view over this table alone. Each of the four known row types is cast and passed
            ''' along with parentRelation, and any other type is left to the base implementation.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                Dim view As ObroFen.Data.ModelView
                ' Tested first, because TypeOf on Nothing is False for every branch below, so a
                ' missing parent would otherwise fall through to the base.
                If parentRow Is Nothing Then
                    view = New ADRSST09ST01View(Me)
                ElseIf TypeOf parentRow Is ADRSST09View.ADRSST09RowView Then
                    view = New ADRSST09ST01View(DirectCast(parentRow, ADRSST09View.ADRSST09RowView), parentRelation)
                ElseIf TypeOf parentRow Is ADRSST09View.ADRSST09Table.ADRSST09Row Then
                    view = New ADRSST09ST01View(DirectCast(parentRow, ADRSST09View.ADRSST09Table.ADRSST09Row), parentRelation)
                ElseIf TypeOf parentRow Is ADRSST09ST01RowView Then
                    view = New ADRSST09ST01View(DirectCast(parentRow, ADRSST09ST01RowView), parentRelation)
                ElseIf TypeOf parentRow Is ADRSST09ST01Row Then
                    view = New ADRSST09ST01View(DirectCast(parentRow, ADRSST09ST01Row), parentRelation)
                Else
                    ' Reached for parent rows of types this table does not know. What happens then
                    ' is decided by the base ModelTable.
                    view = MyBase.CreateView(parentRelation, parentRow)
                End If
                Return view
            End Function

            ''' <summary>
            ''' Sets the primary key of every new row to its RowIdentifier, so rows from NewRow
            ''' always start with a PKEY.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Builds a typed row bound to this table and passes it through InitRow before
            ''' returning it. The row is not added to the table here; ADRSIDANSPGRP_Row calls AddRow
            ''' for its child row separately.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New ADRSST09ST01Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(ADRSST09ST01Row)
                End Get
            End Property

            ''' <summary>
            ''' Marks this table as SubTable, while ADRSIDANSPGRPTable reports FieldTable.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.SubTable
                End Get
            End Property

            ''' <summary>
            ''' Typed row of ADRSST09ST01Table. Each property casts _container to that table and
            ''' reads or writes through the table's column fields, so a row must belong to an
            ''' ADRSST09ST01Table for the casts to succeed.
            ''' </summary>
            Public Class ADRSST09ST01Row
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As ADRSST09ST01Table)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Reads and writes the key column. ADRSIDANSPGRP_Row uses this value to find or
                ''' create the matching child row.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, ADRSST09ST01Table).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(_container, ADRSST09ST01Table).PKEYColumn, value)
                    End Set
                End Property

                Public Property USERDATZUIDBER As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, ADRSST09ST01Table).USERDATZUIDBERColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(_container, ADRSST09ST01Table).USERDATZUIDBERColumn, value)
                    End Set
                End Property

                Public Property USERDATAENIDBER As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, ADRSST09ST01Table).USERDATAENIDBERColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(_container, ADRSST09ST01Table).USERDATAENIDBERColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, ADRSST09ST01Table).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(_container, ADRSST09ST01Table).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEYMAIN As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, ADRSST09ST01Table).REFPKEYMAINColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(_container, ADRSST09ST01Table).REFPKEYMAINColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The only integer column of the row. It is declared with 0 where the string
                ''' columns pass Nothing.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return Me.[Get](Of Integer)(DirectCast(_container, ADRSST09ST01Table).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.[Set](Of Integer)(DirectCast(_container, ADRSST09ST01Table).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Finds this row's child through the REFPKEY index of the ADRSIDANSPGRP table, or
                ''' creates one. For example, with PKEY "A1", an existing child whose REFPKEY is
                ''' "A1" is returned. If there is none, a new child gets REFPKEY "A1" and is added,
                ''' so the next read finds it. Reading this property can therefore add a row to the
                ''' child table.
                ''' </summary>
                Public ReadOnly Property ADRSIDANSPGRP_Row As ADRSIDANSPGRPTable.ADRSIDANSPGRPRow
                    Get
                        Dim row As ADRSIDANSPGRPTable.ADRSIDANSPGRPRow
                        ' Fetches the child table by name from this row's table through the base
                        ' helper. The cast requires the entry to be an ADRSIDANSPGRPTable.
                        Dim childTable As ADRSIDANSPGRPTable = DirectCast(MyBase.GetSafeChildTableProperties("ADRSIDANSPGRP"), ADRSIDANSPGRPTable)
                        ' Asks the index container for an index on REFPKEY alone and takes the
                        ' rows whose REFPKEY equals this row's PKEY.
                        Dim rows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                        ' When several child rows match, only the first is used.
                        If rows.Count <> 0 Then
                            row = DirectCast(rows(0), ADRSIDANSPGRPTable.ADRSIDANSPGRPRow)
                        Else
                            ' NewRow already sets PKEY to the RowIdentifier through InitRow, and
                            ' the next line replaces it.
                            row = DirectCast(childTable.NewRow(), ADRSIDANSPGRPTable.ADRSIDANSPGRPRow)
                            ' A fresh Guid in "N" format gives 32 lowercase hex digits with no
                            ' hyphens, so each created child gets a new key.
                            row.PKEY = Guid.NewGuid().ToString("N")
                            ' Setting REFPKEY to this row's PKEY is what lets the index lookup
                            ' above find the child on later reads.
                            row.REFPKEY = PKEY
                            ' The new row is added before it is returned, so later reads return
                            ' this same row instead of creating another.
                            childTable.AddRow(row)
                        End If
                        Return row
                    End Get
                End Property

                ''' <summary>
                ''' Exposes the child's VALUEDB. The setter writes VALUEDB and VALUE together, so
                ''' ADRSIDANSPGRP_DESC afterwards reads the same string.
                ''' </summary>
                Public Property ADRSIDANSPGRP As String
                    Get
                        ' Each read repeats the index lookup in ADRSIDANSPGRP_Row and may create
                        ' the child row.
                        Return ADRSIDANSPGRP_Row.VALUEDB
                    End Get
                    Set(value As String)
                        With ADRSIDANSPGRP_Row
                            ' The With block fetches the child row once for the comparison and
                            ' both writes. Nothing is written when Compare.String reports the two
                            ' strings as equal.
                            If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                                .VALUEDB = value
                                ' For example, with VALUEDB "X" and value "Y", both VALUEDB and
                                ' VALUE become "Y". VALUE gets the same raw string because the
                                ' setter has no other source for it.
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Returns the child's VALUE column, which the ADRSIDANSPGRP setter overwrites each
                ''' time it stores a different VALUEDB.
                ''' </summary>
                Public ReadOnly Property ADRSIDANSPGRP_DESC As String
                    Get
                        Return ADRSIDANSPGRP_Row.VALUE
                    End Get
                End Property
            End Class
        End Class

        ''' <summary>
        ''' The child table reached from each ADRSST09ST01Row. Its REFPKEY holds the parent row's
        ''' PKEY, and its five VALUE-family string columns back the view columns of
        ''' ADRSST09ST01View.
        ''' </summary>
        Public Class ADRSIDANSPGRPTable
            Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)

            ''' <summary>
            ''' Used only by Clone. It adds the eight columns, and this table creates no child
            ''' tables or relations in either constructor.
            ''' </summary>
            Protected Sub New()
                MyBase.New("ADRSIDANSPGRP")
                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Builds the same eight columns as the protected constructor but passes parentTable to
            ''' the base. ADRSST09ST01Table.CreateChildTables calls this with itself as the parent.
            ''' </summary>
            Public Sub New(parentTable As ADRSST09ST01Table)
                MyBase.New("ADRSIDANSPGRP", parentTable)
                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Copies the table through the protected constructor and InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New ADRSIDANSPGRPTable())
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
            End Sub

            ''' <summary>
            ''' Like the parent table, writes the RowIdentifier into PKEY. ADRSIDANSPGRP_Row then
            ''' replaces that key with a Guid string.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New ADRSIDANSPGRPRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(ADRSIDANSPGRPRow)
                End Get
            End Property

            ''' <summary>
            ''' FieldTable sets this table apart from the SubTable kind reported by
            ''' ADRSST09ST01Table.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.FieldTable
                End Get
            End Property

            ''' <summary>
            ''' Typed row of ADRSIDANSPGRPTable. Every property casts _container to that table and
            ''' goes through its column fields.
            ''' </summary>
            Public Class ADRSIDANSPGRPRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As ADRSIDANSPGRPTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, ADRSIDANSPGRPTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(_container, ADRSIDANSPGRPTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, ADRSIDANSPGRPTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(_container, ADRSIDANSPGRPTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return Me.[Get](Of Integer)(DirectCast(_container, ADRSIDANSPGRPTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.[Set](Of Integer)(DirectCast(_container, ADRSIDANSPGRPTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Read by the parent row's ADRSIDANSPGRP_DESC, and written together with VALUEDB
                ''' by the parent's ADRSIDANSPGRP setter.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, ADRSIDANSPGRPTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(_container, ADRSIDANSPGRPTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, ADRSIDANSPGRPTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(_container, ADRSIDANSPGRPTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, ADRSIDANSPGRPTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(_container, ADRSIDANSPGRPTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, ADRSIDANSPGRPTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(_container, ADRSIDANSPGRPTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Read and written by the parent row's ADRSIDANSPGRP property.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, ADRSIDANSPGRPTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(_container, ADRSIDANSPGRPTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class
        End Class

        Partial Public Class ADRSST09ST01RowView
            Inherits ObroFen.Data.ModelRowView

            ''' <summary>
            ''' The display name follows the row property that reads the same column: VALUE backs
            ''' ADRSIDANSPGRP_DESC on ADRSST09ST01Row.
            ''' </summary>
            <System.ComponentModel.DisplayName("ADRSIDANSPGRP_DESC")>
            Public Property ADRSIDANSPGRP_VALUE As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, ADRSST09ST01View).ADRSIDANSPGRP_VALUEColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(_container, ADRSST09ST01View).ADRSIDANSPGRP_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Reads and writes through the view's VALUEFIC column. The cast requires the row view
            ''' to belong to an ADRSST09ST01View.
            ''' </summary>
            <System.ComponentModel.DisplayName("ADRSIDANSPGRP_VALUEFIC")>
            Public Property ADRSIDANSPGRP_VALUEFIC As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, ADRSST09ST01View).ADRSIDANSPGRP_VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(_container, ADRSST09ST01View).ADRSIDANSPGRP_VALUEFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("ADRSIDANSPGRP_VALUEQMODE")>
            Public Property ADRSIDANSPGRP_VALUEQMODE As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, ADRSST09ST01View).ADRSIDANSPGRP_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(_container, ADRSST09ST01View).ADRSIDANSPGRP_VALUEQMODEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("ADRSIDANSPGRP_VALUEINFOCONDPARAM")>
            Public Property ADRSIDANSPGRP_VALUEINFOCONDPARAM As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, ADRSST09ST01View).ADRSIDANSPGRP_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(_container, ADRSST09ST01View).ADRSIDANSPGRP_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Displayed as "ADRSIDANSPGRP" because VALUEDB is the column behind the ADRSIDANSPGRP
            ''' property of ADRSST09ST01Row.
            ''' </summary>
            <System.ComponentModel.DisplayName("ADRSIDANSPGRP")>
            Public Property ADRSIDANSPGRP_VALUEDB As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, ADRSST09ST01View).ADRSIDANSPGRP_VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(_container, ADRSST09ST01View).ADRSIDANSPGRP_VALUEDBColumn, value)
                End Set
            End Property
        End Class

    End Class

End Namespace
