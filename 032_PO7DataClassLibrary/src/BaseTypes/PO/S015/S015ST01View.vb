' Defines a two-level in-memory data model and a flattened view over it. S015ST01Table holds rows
' keyed by PKEY, and each row reaches a companion row in the child RELAPKEYTable whose REFPKEY
' equals that PKEY. S015ST01View builds view columns that map onto columns of both tables, so one
' S015ST01RowView shows RELAUP from the main row next to the RELAPKEY values as a single record.
' The table constructor must add its columns, then create the child table, then the relation, and
' only then call InitClass. S015ST01Row.RELAPKEY_Row finds the child row through an index on
' REFPKEY and creates it on first read, and the RELAPKEY setter resets VALUE1 to VALUE8 whenever
' the key changes.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic
Imports ObroFen.Common.CommonFunctions
Imports PatConstants


Namespace BaseTypes.PO.S015
    Partial Public Class S015ST01View
        Inherits ObroFen.Data.Specialized.ModelView


#Region "Properties"
        '
        ' Columns cache
        '
        Protected _S015ST01_RELAUPColumn As ModelColumn(Of Integer, Integer)
        ''' <summary>
        ''' Each RELAPKEY_* field caches the view column that CreateColumns binds to the like-named
        ''' column of the RELAPKEY child table; the public ...Column properties further down simply
        ''' return these fields, so they hold Nothing until CreateColumns has run.
        ''' </summary>
        Protected _RELAPKEY_VALUEColumn As ModelColumn(Of String, String)
        Protected _RELAPKEY_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _RELAPKEY_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _RELAPKEY_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _RELAPKEY_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _RELAPKEY_VALUE1Column As ModelColumn(Of String, String)
        Protected _RELAPKEY_VALUE2Column As ModelColumn(Of String, String)
        Protected _RELAPKEY_VALUE3Column As ModelColumn(Of String, String)
        Protected _RELAPKEY_VALUE4Column As ModelColumn(Of String, String)
        Protected _RELAPKEY_VALUE5Column As ModelColumn(Of String, String)
        Protected _RELAPKEY_VALUE6Column As ModelColumn(Of String, String)
        Protected _RELAPKEY_VALUE7Column As ModelColumn(Of String, String)
        Protected _RELAPKEY_VALUE8Column As ModelColumn(Of String, String)
#End Region

        ''' <summary>
        ''' Builds the view over a whole S015ST01Table with no parent row; CreateView uses this form
        ''' when it is given no parent row. Every constructor passes the same view name
        ''' "S015_S015ST01" to the base class.
        ''' </summary>
        Public Sub New(ByVal mt As S015ST01Table)
            MyBase.New("S015_S015ST01", mt)
        End Sub
        ''' <summary>
        ''' This and the next three constructors hand the base class one parent row and the relation
        ''' that leads from it; they differ only in the parent's static type, an S015 row view, an
        ''' S015 row, an S015ST01 row view or an S015ST01 row, matching the branches of
        ''' S015ST01Table.CreateView.
        ''' </summary>
        Public Sub New(parentRow As S015View.S015RowView, ByVal relation As ModelRelation)
            MyBase.New("S015_S015ST01", parentRow, relation)
        End Sub
        Public Sub New(parentRow As S015View.S015Table.S015Row, ByVal relation As ModelRelation)
            MyBase.New("S015_S015ST01", parentRow, relation)
        End Sub
        Public Sub New(parentRow As S015ST01RowView, ByVal relation As ModelRelation)
            MyBase.New("S015_S015ST01", parentRow, relation)
        End Sub
        Public Sub New(parentRow As S015ST01Table.S015ST01Row, ByVal relation As ModelRelation)
            MyBase.New("S015_S015ST01", parentRow, relation)
        End Sub
        ''' <summary>
        ''' Fetches both underlying tables by name from _tables and wraps chosen columns in view
        ''' columns: RELAUP comes from the main table and every other view column from RELAPKEY,
        ''' each view name prefixed with its source table. A DirectCast throws InvalidCastException
        ''' if either entry is not of the expected table type. Each new column is stored in its
        ''' field and added to Columns, so the accessor properties and the base class see the same
        ''' instances.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            Dim st = DirectCast(_tables.Value("S015ST01"), S015ST01Table)
            Dim rt = DirectCast(_tables.Value("RELAPKEY"), RELAPKEYTable)
            ' Only RELAUP is taken from the main table; PKEY, REFPKEY, IDX and the other S015ST01
            ' columns get no view column here.
            _S015ST01_RELAUPColumn = New ModelColumn(Of Integer, Integer)("S015ST01_RELAUP", st.RELAUPColumn)
            Columns.Add(_S015ST01_RELAUPColumn)
            ' S015ST01RowView.RELAPKEY_VALUE reads through this column, and it is labelled
            ' RELAPKEY_DESC there because S015ST01Row.RELAPKEY_DESC also returns the child's
            ' VALUE.
            _RELAPKEY_VALUEColumn = New ModelColumn(Of String, String)("RELAPKEY_VALUE", rt.VALUEColumn)
            Columns.Add(_RELAPKEY_VALUEColumn)
            _RELAPKEY_VALUEFICColumn = New ModelColumn(Of String, String)("RELAPKEY_VALUEFIC", rt.VALUEFICColumn)
            Columns.Add(_RELAPKEY_VALUEFICColumn)
            _RELAPKEY_VALUEQMODEColumn = New ModelColumn(Of String, String)("RELAPKEY_VALUEQMODE", rt.VALUEQMODEColumn)
            Columns.Add(_RELAPKEY_VALUEQMODEColumn)
            _RELAPKEY_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("RELAPKEY_VALUEINFOCONDPARAM", rt.VALUEINFOCONDPARAMColumn)
            Columns.Add(_RELAPKEY_VALUEINFOCONDPARAMColumn)
            ' VALUEDB is the column that S015ST01Row.RELAPKEY reads and writes, which is why the
            ' row view shows this column under the display name RELAPKEY.
            _RELAPKEY_VALUEDBColumn = New ModelColumn(Of String, String)("RELAPKEY_VALUEDB", rt.VALUEDBColumn)
            Columns.Add(_RELAPKEY_VALUEDBColumn)
            ' VALUE1 to VALUE8 are the eight columns that RELAPKEYTable tags with a ColFunction
            ' extended property and that the S015ST01Row.RELAPKEY setter clears whenever the key
            ' value changes.
            _RELAPKEY_VALUE1Column = New ModelColumn(Of String, String)("RELAPKEY_VALUE1", rt.VALUE1Column)
            Columns.Add(_RELAPKEY_VALUE1Column)
            _RELAPKEY_VALUE2Column = New ModelColumn(Of String, String)("RELAPKEY_VALUE2", rt.VALUE2Column)
            Columns.Add(_RELAPKEY_VALUE2Column)
            _RELAPKEY_VALUE3Column = New ModelColumn(Of String, String)("RELAPKEY_VALUE3", rt.VALUE3Column)
            Columns.Add(_RELAPKEY_VALUE3Column)
            _RELAPKEY_VALUE4Column = New ModelColumn(Of String, String)("RELAPKEY_VALUE4", rt.VALUE4Column)
            Columns.Add(_RELAPKEY_VALUE4Column)
            _RELAPKEY_VALUE5Column = New ModelColumn(Of String, String)("RELAPKEY_VALUE5", rt.VALUE5Column)
            Columns.Add(_RELAPKEY_VALUE5Column)
            _RELAPKEY_VALUE6Column = New ModelColumn(Of String, String)("RELAPKEY_VALUE6", rt.VALUE6Column)
            Columns.Add(_RELAPKEY_VALUE6Column)
            _RELAPKEY_VALUE7Column = New ModelColumn(Of String, String)("RELAPKEY_VALUE7", rt.VALUE7Column)
            Columns.Add(_RELAPKEY_VALUE7Column)
            _RELAPKEY_VALUE8Column = New ModelColumn(Of String, String)("RELAPKEY_VALUE8", rt.VALUE8Column)
            Columns.Add(_RELAPKEY_VALUE8Column)
        End Sub

#Region "Properties"
        '
        ' Columns
        '
        Public ReadOnly Property S015ST01_RELAUPColumn As ModelColumn(Of Integer, Integer)
            Get
                ' Each accessor in this region returns the column cached by CreateColumns, so
                ' callers get the same instance that was added to Columns.
                Return _S015ST01_RELAUPColumn
            End Get
        End Property
        Public ReadOnly Property RELAPKEY_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _RELAPKEY_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property RELAPKEY_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _RELAPKEY_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property RELAPKEY_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _RELAPKEY_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property RELAPKEY_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _RELAPKEY_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property RELAPKEY_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _RELAPKEY_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property RELAPKEY_VALUE1Column As ModelColumn(Of String, String)
            Get
                Return _RELAPKEY_VALUE1Column
            End Get
        End Property
        Public ReadOnly Property RELAPKEY_VALUE2Column As ModelColumn(Of String, String)
            Get
                Return _RELAPKEY_VALUE2Column
            End Get
        End Property
        Public ReadOnly Property RELAPKEY_VALUE3Column As ModelColumn(Of String, String)
            Get
                Return _RELAPKEY_VALUE3Column
            End Get
        End Property
        Public ReadOnly Property RELAPKEY_VALUE4Column As ModelColumn(Of String, String)
            Get
                Return _RELAPKEY_VALUE4Column
            End Get
        End Property
        Public ReadOnly Property RELAPKEY_VALUE5Column As ModelColumn(Of String, String)
            Get
                Return _RELAPKEY_VALUE5Column
            End Get
        End Property
        Public ReadOnly Property RELAPKEY_VALUE6Column As ModelColumn(Of String, String)
            Get
                Return _RELAPKEY_VALUE6Column
            End Get
        End Property
        Public ReadOnly Property RELAPKEY_VALUE7Column As ModelColumn(Of String, String)
            Get
                Return _RELAPKEY_VALUE7Column
            End Get
        End Property
        Public ReadOnly Property RELAPKEY_VALUE8Column As ModelColumn(Of String, String)
            Get
                Return _RELAPKEY_VALUE8Column
            End Get
        End Property

#End Region
        ''' <summary>
        ''' Wraps each inner table row in a typed S015ST01RowView owned by this view; the CType
        ''' throws InvalidCastException if the inner row is not an S015ST01Row.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New S015ST01RowView(Me, CType(innerRow, S015ST01Table.S015ST01Row))
        End Function
        ''' <summary>
        ''' Reports S015ST01RowView, the same type that NewRow produces, so the declared row type
        ''' and the created rows agree.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(S015ST01RowView)
            End Get
        End Property

#Region "S015ST01Table"
        ''' <summary>
        ''' Main table of the pair; its typed columns are public read-only fields created with the
        ''' instance, so AddColumns can register them and S015ST01Row can address them through its
        ''' container. PKEY is flagged as the primary key and is the column the child relation
        ''' starts from.
        ''' </summary>
        Public Class S015ST01Table
            Inherits ObroFen.Data.Specialized.ModelTable
            '
            ' Columns
            '
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            Public ReadOnly USERDATZUIDBERColumn As ModelColumn(Of String) = New ModelColumn(Of String)("USERDATZUIDBER")
            Public ReadOnly USERDATAENIDBERColumn As ModelColumn(Of String) = New ModelColumn(Of String)("USERDATAENIDBER")
            ''' <summary>
            ''' REFPKEY and REFPKEYMAIN are plain string columns here; the only relation this table
            ''' builds starts from PKEY, not from these.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY")
            Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEYMAIN")
            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly RELAUPColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("RELAUP", 0)

            ''' <summary>
            ''' Clone builds its copy with this constructor, which registers the columns and runs
            ''' InitClass but creates no child table and no relation itself.
            ''' </summary>
            Protected Sub New()
                MyBase.New("S015ST01")
                AddColumns()
                InitClass()
            End Sub
            ''' <summary>
            ''' Full constructor for a table under an S015 parent. The order matters: columns first,
            ''' so Columns("PKEY") exists; then CreateChildTables, because the relation's target is
            ''' looked up by name through Me("RELAPKEY", "REFPKEY"); then the relation; and
            ''' InitClass last, as in the other constructor.
            ''' </summary>
            Public Sub New(parentTable As S015View.S015Table)
                MyBase.New("S015ST01", parentTable)
                AddColumns()
                '
                ' Parent / Child relations
                '
                CreateChildTables()
                ' Links this table's PKEY to the REFPKEY column of the RELAPKEY child table under
                ' the name S015ST01_RELAPKEY; for example a row with PKEY "A1" relates to RELAPKEY
                ' rows whose REFPKEY is "A1".
                CreateRelation("S015ST01_RELAPKEY", Columns("PKEY"), Me("RELAPKEY", "REFPKEY"))

                InitClass()
            End Sub
            ''' <summary>
            ''' Copies go through InitClone on a table from the protected constructor, so the clone
            ''' is built without this class calling CreateChildTables or CreateRelation for it.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New S015ST01Table())
            End Function
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(USERDATZUIDBERColumn)
                Columns.Add(USERDATAENIDBERColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(REFPKEYMAINColumn)
                Columns.Add(IDXColumn)
                Columns.Add(RELAUPColumn)
            End Sub
            ''' <summary>
            ''' Creates the RELAPKEY child table with this table as parent; the instance is not kept
            ''' in a field, so later code reaches it by name, as CreateRelation and RELAPKEY_Row do.
            ''' A subclass may override this, but the constructor's relation still expects a child
            ''' named RELAPKEY.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                Dim oVar As RELAPKEYTable
                oVar = New RELAPKEYTable(Me)
            End Sub
            ''' <summary>
            ''' Chooses the view constructor from the runtime type of parentRow: Nothing gives a
            ''' view over the whole table; S015 rows or row views and S015ST01 rows or row views are
            ''' passed on with the relation; any other type falls through to the base
            ''' implementation. The TypeOf checks run in order, so an object matching several
            ''' branches takes the first.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New S015ST01View(Me)
                ElseIf TypeOf parentRow Is S015View.S015RowView Then
                    Return New S015ST01View(DirectCast(parentRow, S015View.S015RowView), parentRelation)
                ElseIf TypeOf parentRow Is S015View.S015Table.S015Row Then
                    Return New S015ST01View(DirectCast(parentRow, S015View.S015Table.S015Row), parentRelation)
                ElseIf TypeOf parentRow Is S015ST01RowView Then
                    Return New S015ST01View(DirectCast(parentRow, S015ST01RowView), parentRelation)
                ElseIf TypeOf parentRow Is S015ST01Table.S015ST01Row Then
                    Return New S015ST01View(DirectCast(parentRow, S015ST01Table.S015ST01Row), parentRelation)
                Else
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ''' <summary>
            ''' Seeds a new row's primary key with the row's RowIdentifier before returning it, so a
            ''' row from NewRow has its PKEY set before any caller fills the other fields.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function
            ''' <summary>
            ''' RELAPKEY_Row shows the pattern used with these tables: NewRow, fill the fields, then
            ''' AddRow on the table.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New S015ST01Row(Me))
            End Function
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(S015ST01Row)
                End Get
            End Property
            ''' <summary>
            ''' Marks this as a base table, while RELAPKEYTable reports ChildDynTable.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.BaseTable
                End Get
            End Property
            ''' <summary>
            ''' Typed row; each property reads or writes through the owning table's column field,
            ''' reached by casting _container to S015ST01Table, so the row must belong to an
            ''' S015ST01Table or the cast fails.
            ''' </summary>
            Public Class S015ST01Row
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As S015ST01Table)
                    MyBase.New(table)
                End Sub
#Region "Properties"
                ''' <summary>
                ''' RELAPKEY_Row looks the child up by the current PKEY, so after PKEY changes it
                ''' finds only child rows whose REFPKEY holds the new value, and creates one if
                ''' there is none.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return [Get](CType(_container, S015ST01Table).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, S015ST01Table).PKEYColumn, value)
                    End Set
                End Property
                Public Property USERDATZUIDBER As String
                    Get
                        Return [Get](CType(_container, S015ST01Table).USERDATZUIDBERColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, S015ST01Table).USERDATZUIDBERColumn, value)
                    End Set
                End Property
                Public Property USERDATAENIDBER As String
                    Get
                        Return [Get](CType(_container, S015ST01Table).USERDATAENIDBERColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, S015ST01Table).USERDATAENIDBERColumn, value)
                    End Set
                End Property
                Public Property REFPKEY As String
                    Get
                        Return [Get](CType(_container, S015ST01Table).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, S015ST01Table).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEYMAIN As String
                    Get
                        Return [Get](CType(_container, S015ST01Table).REFPKEYMAINColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, S015ST01Table).REFPKEYMAINColumn, value)
                    End Set
                End Property
                Public Property IDX As Integer
                    Get
                        Return [Get](CType(_container, S015ST01Table).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](CType(_container, S015ST01Table).IDXColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' RELAUP is the only column of this table exposed through S015ST01View, where it
                ''' appears as S015ST01_RELAUP.
                ''' </summary>
                Public Property RELAUP As Integer
                    Get
                        Return [Get](CType(_container, S015ST01Table).RELAUPColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](CType(_container, S015ST01Table).RELAUPColumn, value)
                    End Set
                End Property


#Region "Relationship: GetRELAPKEY"
                ''' <summary>
                ''' Returns the RELAPKEY row for this row, creating it when missing, so merely
                ''' reading this property can add a row to the child table. It fetches the child
                ''' table by name, looks up the REFPKEY index with this row's PKEY and returns the
                ''' first match; if several rows share that REFPKEY only the first is used. A new
                ''' row gets a fresh GUID as PKEY and this row's PKEY as REFPKEY, so it matches the
                ''' same lookup.
                ''' </summary>
                Public ReadOnly Property RELAPKEY_Row As RELAPKEYTable.RELAPKEYRow
                    Get
                        Dim table = DirectCast(GetSafeChildTableProperties("RELAPKEY"), RELAPKEYTable)

                        ' The index over REFPKEY yields the child rows whose REFPKEY equals this
                        ' row's PKEY; the count check below covers the case where there are none.
                        Dim Rows = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY)
                        If (Rows.Count <> 0) Then
                            Return DirectCast(Rows(0), RELAPKEYTable.RELAPKEYRow)
                        Else
                            Dim Row = DirectCast(table.NewRow(), RELAPKEYTable.RELAPKEYRow)
                            ' NewRow has already set PKEY from RowIdentifier through InitRow; this
                            ' replaces it with a new GUID in "N" format, 32 hex digits without
                            ' hyphens.
                            Row.PKEY = System.Guid.NewGuid.ToString("N")
                            Row.REFPKEY = PKEY
                            ' The row joins the child table before it is returned, so callers
                            ' receive a row that already belongs to the table.
                            table.AddRow(Row)
                            Return Row
                        End If
                    End Get
                End Property
                ''' <summary>
                ''' Reads and writes the key stored in the child row's VALUEDB; the getter goes
                ''' through RELAPKEY_Row and so may create the child row on first read.
                ''' </summary>
                Public Property RELAPKEY As String
                    Get
                        Return RELAPKEY_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        ' With evaluates RELAPKEY_Row once, so one child row is fetched or created
                        ' for the whole setter. When Compare.String finds the new value differs
                        ' from VALUEDB, the value goes into both VALUEDB and VALUE and VALUE1 to
                        ' VALUE8 are cleared. For example, with VALUEDB "K1", setting "K2" leaves
                        ' VALUEDB and VALUE both "K2" and all eight VALUEn Nothing; setting "K2"
                        ' again changes nothing, so values filled in since are kept.
                        With RELAPKEY_Row
                            If Not Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                ' VALUE starts out as a copy of the key, so RELAPKEY_DESC returns
                                ' the key itself until other code writes VALUE.
                                .VALUE = value
                                .VALUE1 = Nothing
                                .VALUE2 = Nothing
                                .VALUE3 = Nothing
                                .VALUE4 = Nothing
                                .VALUE5 = Nothing
                                .VALUE6 = Nothing
                                .VALUE7 = Nothing
                                .VALUE8 = Nothing
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Text from the child row's VALUE column; like RELAPKEY, reading it may create the
                ''' child row.
                ''' </summary>
                Public ReadOnly Property RELAPKEY_DESC As String
                    Get
                        Return RELAPKEY_Row.VALUE
                    End Get
                End Property
#End Region ' GetRELAPKEY
#End Region 'Properties
            End Class 'S015ST01Row
        End Class 'S015ST01Table
#End Region

#Region "RELAPKEYTable"
        ''' <summary>
        ''' Child table whose rows refer to an S015ST01 row through REFPKEY and carry the key in
        ''' VALUEDB, its text in VALUE and further string values; rows can be created on demand by
        ''' S015ST01Row.RELAPKEY_Row.
        ''' </summary>
        Public Class RELAPKEYTable
            Inherits ObroFen.Data.Specialized.ModelTable
            '
            ' Columns
            '
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY")
            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE")
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC")
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE")
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB")
            Public ReadOnly VALUE1Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE1")
            Public ReadOnly VALUE2Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE2")
            Public ReadOnly VALUE3Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE3")
            Public ReadOnly VALUE4Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE4")
            Public ReadOnly VALUE5Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE5")
            Public ReadOnly VALUE6Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE6")
            Public ReadOnly VALUE7Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE7")
            Public ReadOnly VALUE8Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE8")

            ''' <summary>
            ''' Clone builds its copy with this constructor, which adds the columns and their
            ''' ColFunction tags but has no parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("RELAPKEY")
                AddColumns()
                InitClass()
            End Sub
            ''' <summary>
            ''' S015ST01Table.CreateChildTables calls this with itself as parent; unlike the main
            ''' table, this table creates no child tables or relations of its own.
            ''' </summary>
            Public Sub New(parentTable As S015ST01Table)
                MyBase.New("RELAPKEY", parentTable)
                AddColumns()

                InitClass()
            End Sub
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New RELAPKEYTable())
            End Function
            ''' <summary>
            ''' Registers the columns in a fixed order and tags VALUE1 to VALUE8 with a ColFunction
            ''' extended property, each tag written right after its column is added.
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
                ' The tags are stored under the key "ColFunction" in each column's
                ' ExtendedProperties, so code that looks them up must use that key and these exact
                ' strings.
                VALUE1Column.ExtendedProperties("ColFunction") = "DESCBW"
                Columns.Add(VALUE2Column)
                VALUE2Column.ExtendedProperties("ColFunction") = "BIDI"
                Columns.Add(VALUE3Column)
                VALUE3Column.ExtendedProperties("ColFunction") = "ICOIDX"
                Columns.Add(VALUE4Column)
                VALUE4Column.ExtendedProperties("ColFunction") = "ICOREV"
                Columns.Add(VALUE5Column)
                VALUE5Column.ExtendedProperties("ColFunction") = "EQAL"
                Columns.Add(VALUE6Column)
                VALUE6Column.ExtendedProperties("ColFunction") = "UP"
                Columns.Add(VALUE7Column)
                VALUE7Column.ExtendedProperties("ColFunction") = "DOWN"
                Columns.Add(VALUE8Column)
                VALUE8Column.ExtendedProperties("ColFunction") = "DIRECT"
            End Sub

            ''' <summary>
            ''' As in the main table, the primary key is seeded from RowIdentifier; RELAPKEY_Row
            ''' then overwrites it with a GUID for the rows it creates.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New RELAPKEYRow(Me))
            End Function
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(RELAPKEYRow)
                End Get
            End Property
            ''' <summary>
            ''' Reports ChildDynTable, unlike the BaseTable kind of S015ST01Table.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.ChildDynTable
                End Get
            End Property

            ''' <summary>
            ''' Typed child row; each property casts _container to RELAPKEYTable to reach its
            ''' column, so the row must belong to a RELAPKEYTable or the cast fails.
            ''' </summary>
            Public Class RELAPKEYRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As RELAPKEYTable)
                    MyBase.New(table)
                End Sub
#Region "Properties"
                Public Property PKEY As String
                    Get
                        Return [Get](CType(_container, RELAPKEYTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, RELAPKEYTable).PKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' REFPKEY holds the PKEY of the S015ST01 row this record belongs to;
                ''' S015ST01Row.RELAPKEY_Row finds the record through an index on this column.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return [Get](CType(_container, RELAPKEYTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, RELAPKEYTable).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX As Integer
                    Get
                        Return [Get](CType(_container, RELAPKEYTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](CType(_container, RELAPKEYTable).IDXColumn, value)
                    End Set
                End Property
                Public Property VALUE As String
                    Get
                        Return [Get](CType(_container, RELAPKEYTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, RELAPKEYTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC As String
                    Get
                        Return [Get](CType(_container, RELAPKEYTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, RELAPKEYTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE As String
                    Get
                        Return [Get](CType(_container, RELAPKEYTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, RELAPKEYTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](CType(_container, RELAPKEYTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, RELAPKEYTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUEDB holds the key set through S015ST01Row.RELAPKEY; changing it there also
                ''' copies it into VALUE and clears VALUE1 to VALUE8.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return [Get](CType(_container, RELAPKEYTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, RELAPKEYTable).VALUEDBColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUE1 to VALUE8 carry the ColFunction tags set in AddColumns and are reset to
                ''' Nothing whenever the key in VALUEDB is changed through S015ST01Row.RELAPKEY.
                ''' </summary>
                Public Property VALUE1 As String
                    Get
                        Return [Get](CType(_container, RELAPKEYTable).VALUE1Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, RELAPKEYTable).VALUE1Column, value)
                    End Set
                End Property
                Public Property VALUE2 As String
                    Get
                        Return [Get](CType(_container, RELAPKEYTable).VALUE2Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, RELAPKEYTable).VALUE2Column, value)
                    End Set
                End Property
                Public Property VALUE3 As String
                    Get
                        Return [Get](CType(_container, RELAPKEYTable).VALUE3Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, RELAPKEYTable).VALUE3Column, value)
                    End Set
                End Property
                Public Property VALUE4 As String
                    Get
                        Return [Get](CType(_container, RELAPKEYTable).VALUE4Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, RELAPKEYTable).VALUE4Column, value)
                    End Set
                End Property
                Public Property VALUE5 As String
                    Get
                        Return [Get](CType(_container, RELAPKEYTable).VALUE5Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, RELAPKEYTable).VALUE5Column, value)
                    End Set
                End Property
                Public Property VALUE6 As String
                    Get
                        Return [Get](CType(_container, RELAPKEYTable).VALUE6Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, RELAPKEYTable).VALUE6Column, value)
                    End Set
                End Property
                Public Property VALUE7 As String
                    Get
                        Return [Get](CType(_container, RELAPKEYTable).VALUE7Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, RELAPKEYTable).VALUE7Column, value)
                    End Set
                End Property
                Public Property VALUE8 As String
                    Get
                        Return [Get](CType(_container, RELAPKEYTable).VALUE8Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, RELAPKEYTable).VALUE8Column, value)
                    End Set
                End Property

#End Region 'Properties
            End Class 'RELAPKEYRow
        End Class 'Table
#End Region

#Region "S015ST01RowView"
        Partial Public Class S015ST01RowView
            Inherits ModelRowView


#Region "Properties"
            ''' <summary>
            ''' Each property in this region reads or writes the matching view column of the owning
            ''' S015ST01View, reached by casting _container, and DisplayName sets the label shown
            ''' for it.
            ''' </summary>
            <System.ComponentModel.DisplayName("RELAUP")>
            Public Property S015ST01_RELAUP As Integer
                Get
                    ' RELAUP goes to the main table's RELAUP column through the view column
                    ' S015ST01_RELAUP.
                    Return [Get](DirectCast(_container, S015ST01View).S015ST01_RELAUPColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](DirectCast(_container, S015ST01View).S015ST01_RELAUPColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Labelled RELAPKEY_DESC because it maps to the child's VALUE column, the same value
            ''' S015ST01Row.RELAPKEY_DESC returns.
            ''' </summary>
            <System.ComponentModel.DisplayName("RELAPKEY_DESC")>
            Public Property RELAPKEY_VALUE As String
                Get
                    Return [Get](DirectCast(_container, S015ST01View).RELAPKEY_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, S015ST01View).RELAPKEY_VALUEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("RELAPKEY_VALUEFIC")>
            Public Property RELAPKEY_VALUEFIC As String
                Get
                    Return [Get](DirectCast(_container, S015ST01View).RELAPKEY_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, S015ST01View).RELAPKEY_VALUEFICColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("RELAPKEY_VALUEQMODE")>
            Public Property RELAPKEY_VALUEQMODE As String
                Get
                    Return [Get](DirectCast(_container, S015ST01View).RELAPKEY_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, S015ST01View).RELAPKEY_VALUEQMODEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("RELAPKEY_VALUEINFOCONDPARAM")>
            Public Property RELAPKEY_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](DirectCast(_container, S015ST01View).RELAPKEY_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, S015ST01View).RELAPKEY_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Labelled RELAPKEY because it maps to VALUEDB, the column behind
            ''' S015ST01Row.RELAPKEY. This setter writes through the view column and contains none
            ''' of the copying into VALUE or clearing of VALUE1 to VALUE8 that the
            ''' S015ST01Row.RELAPKEY setter performs.
            ''' </summary>
            <System.ComponentModel.DisplayName("RELAPKEY")>
            Public Property RELAPKEY_VALUEDB As String
                Get
                    Return [Get](DirectCast(_container, S015ST01View).RELAPKEY_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, S015ST01View).RELAPKEY_VALUEDBColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUE1 to VALUE8 are shown under their own column names, each mapped to the tagged
            ''' child column of the same number.
            ''' </summary>
            <System.ComponentModel.DisplayName("RELAPKEY_VALUE1")>
            Public Property RELAPKEY_VALUE1 As String
                Get
                    Return [Get](DirectCast(_container, S015ST01View).RELAPKEY_VALUE1Column)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, S015ST01View).RELAPKEY_VALUE1Column, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("RELAPKEY_VALUE2")>
            Public Property RELAPKEY_VALUE2 As String
                Get
                    Return [Get](DirectCast(_container, S015ST01View).RELAPKEY_VALUE2Column)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, S015ST01View).RELAPKEY_VALUE2Column, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("RELAPKEY_VALUE3")>
            Public Property RELAPKEY_VALUE3 As String
                Get
                    Return [Get](DirectCast(_container, S015ST01View).RELAPKEY_VALUE3Column)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, S015ST01View).RELAPKEY_VALUE3Column, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("RELAPKEY_VALUE4")>
            Public Property RELAPKEY_VALUE4 As String
                Get
                    Return [Get](DirectCast(_container, S015ST01View).RELAPKEY_VALUE4Column)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, S015ST01View).RELAPKEY_VALUE4Column, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("RELAPKEY_VALUE5")>
            Public Property RELAPKEY_VALUE5 As String
                Get
                    Return [Get](DirectCast(_container, S015ST01View).RELAPKEY_VALUE5Column)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, S015ST01View).RELAPKEY_VALUE5Column, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("RELAPKEY_VALUE6")>
            Public Property RELAPKEY_VALUE6 As String
                Get
                    Return [Get](DirectCast(_container, S015ST01View).RELAPKEY_VALUE6Column)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, S015ST01View).RELAPKEY_VALUE6Column, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("RELAPKEY_VALUE7")>
            Public Property RELAPKEY_VALUE7 As String
                Get
                    Return [Get](DirectCast(_container, S015ST01View).RELAPKEY_VALUE7Column)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, S015ST01View).RELAPKEY_VALUE7Column, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("RELAPKEY_VALUE8")>
            Public Property RELAPKEY_VALUE8 As String
                Get
                    Return [Get](DirectCast(_container, S015ST01View).RELAPKEY_VALUE8Column)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, S015ST01View).RELAPKEY_VALUE8Column, value)
                End Set
            End Property

#End Region ' Properties

        End Class 'S015ST01RowView
#End Region

    End Class
End Namespace
