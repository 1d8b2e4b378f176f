' Defines the data model for the PJEVST01ST01 level: a master table whose rows each own a
' companion row in a CUBEID child table, and a view that puts the CUBEID value columns onto each
' master row. PJEVST01ST01Table builds its columns, creates the CUBEID child table and links the
' two with a relation from PKEY to CUBEID.REFPKEY. CreateView then picks the view constructor that
' matches the kind of parent row it receives. The view's CreateColumns finds the CUBEID table by
' name and exposes its five value columns under "CUBEID_" names, and NewRow wraps each underlying
' row in a PJEVST01ST01RowView. On the master row, CUBEID and CUBEID_DESC read and write the
' companion row, and reading either one creates that row if it does not exist yet.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.ModelColumn
Imports ObroFen.Common
Imports PatConstants
Imports System.ComponentModel


Namespace BaseTypes.PI.PJEV
    Partial Public Class PJEVST01ST01View
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' These five view columns are set in CreateColumns and hold Nothing until it runs, so the
        ''' matching read-only properties below return Nothing if read earlier.
        ''' </summary>
        Protected _CUBEID_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _CUBEID_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _CUBEID_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _CUBEID_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _CUBEID_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        ''' <summary>
        ''' Builds a view over the whole table with no parent row. CreateView uses this constructor
        ''' when it is given no parent row.
        ''' </summary>
        Public Sub New(mt As PJEVST01ST01Table)
            MyBase.New("PJEVST01_PJEVST01ST01", mt)
        End Sub

        ''' <summary>
        ''' The four parent-row constructors differ only in the parent type they accept: a row or
        ''' row view from the PJEVST01 level, or from this same level. Each passes the same view
        ''' name and the relation to the base class. CreateView chooses among them with TypeOf
        ''' checks.
        ''' </summary>
        Public Sub New(parentRow As PJEVST01View.PJEVST01RowView, relation As ObroFen.Data.ModelRelation)
            MyBase.New("PJEVST01_PJEVST01ST01", parentRow, relation)
        End Sub

        Public Sub New(parentRow As PJEVST01View.PJEVST01Table.PJEVST01Row, relation As ObroFen.Data.ModelRelation)
            MyBase.New("PJEVST01_PJEVST01ST01", parentRow, relation)
        End Sub

        Public Sub New(parentRow As PJEVST01ST01RowView, relation As ObroFen.Data.ModelRelation)
            MyBase.New("PJEVST01_PJEVST01ST01", parentRow, relation)
        End Sub

        Public Sub New(parentRow As PJEVST01ST01Table.PJEVST01ST01Row, relation As ObroFen.Data.ModelRelation)
            MyBase.New("PJEVST01_PJEVST01ST01", parentRow, relation)
        End Sub

        ''' <summary>
        ''' The CUBEID table is looked up by the name it registers under. The DirectCast fails at
        ''' run time if the entry under "CUBEID" is not a CUBEIDTable.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            Dim CUBEID_Table = DirectCast(_tables.Value("CUBEID"), CUBEIDTable)

            ' Each view column is named "CUBEID_" plus the source column name; for example,
            ' "CUBEID_VALUE" is bound to CUBEIDTable.VALUEColumn. The add order here (VALUE,
            ' VALUEDB, VALUEFIC, VALUEINFOCONDPARAM, VALUEQMODE) sets the view's column order,
            ' which differs from the table's own order.
            _CUBEID_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("CUBEID_VALUE", CUBEID_Table.VALUEColumn, Nothing, Nothing)
            Me.Columns.Add(_CUBEID_VALUEColumn)

            _CUBEID_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("CUBEID_VALUEDB", CUBEID_Table.VALUEDBColumn, Nothing, Nothing)
            Me.Columns.Add(_CUBEID_VALUEDBColumn)

            _CUBEID_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("CUBEID_VALUEFIC", CUBEID_Table.VALUEFICColumn, Nothing, Nothing)
            Me.Columns.Add(_CUBEID_VALUEFICColumn)

            _CUBEID_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("CUBEID_VALUEINFOCONDPARAM", CUBEID_Table.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Me.Columns.Add(_CUBEID_VALUEINFOCONDPARAMColumn)

            _CUBEID_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("CUBEID_VALUEQMODE", CUBEID_Table.VALUEQMODEColumn, Nothing, Nothing)
            Me.Columns.Add(_CUBEID_VALUEQMODEColumn)

        End Sub

        ''' <summary>
        ''' PJEVST01ST01RowView reads and writes its values through these properties, so renaming or
        ''' removing one breaks the matching row view property.
        ''' </summary>
        Public ReadOnly Property CUBEID_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _CUBEID_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property CUBEID_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _CUBEID_VALUEDBColumn
            End Get
        End Property


        Public ReadOnly Property CUBEID_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _CUBEID_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property CUBEID_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _CUBEID_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property CUBEID_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _CUBEID_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' The base class passes in the underlying row. The cast assumes it is a PJEVST01ST01Row
        ''' and throws InvalidCastException for any other row type.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New PJEVST01ST01RowView(Me, DirectCast(innerRow, PJEVST01ST01Table.PJEVST01ST01Row))
        End Function

        ''' <summary>
        ''' The view reports its row view type here, while the table's RowType reports the plain row
        ''' type.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(PJEVST01ST01RowView)
            End Get
        End Property

        ''' <summary>
        ''' Master table of this level. It owns the CUBEID child table and the relation to it,
        ''' builds its own views and hands out rows whose primary key is already filled.
        ''' </summary>
        Public Class PJEVST01ST01Table
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' PKEY is the only column flagged IsPKey. InitRow fills the primary key of every new
            ''' row, and the relation and CUBEID_Row both match CUBEID rows on it.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly USERDATZUIDBERColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATZUIDBER", Nothing)
            Public ReadOnly USERDATAENIDBERColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATAENIDBER", Nothing)
            Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly REFPKEYMAINColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEYMAIN", Nothing)
            Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)

            ''' <summary>
            ''' This parameterless constructor only adds columns. It skips CreateChildTables and
            ''' CreateRelation, and Clone uses it as the blank target passed to InitClone.
            ''' </summary>
            Protected Sub New()
                MyBase.New("PJEVST01ST01")

                AddColumns()

                InitClass()
            End Sub

            ''' <summary>
            ''' The steps run in a fixed order. Columns come first so that PKEY exists. The child
            ''' tables come next because the relation looks up CUBEID's REFPKEY column by table
            ''' name. InitClass runs last, on the finished structure.
            ''' </summary>
            Public Sub New(parentTable As PJEVST01View.PJEVST01Table)
                MyBase.New("PJEVST01ST01", parentTable)

                AddColumns()

                CreateChildTables()
                ' Links each master PKEY to CUBEID.REFPKEY; CUBEID_Row uses the same pairing when
                ' it searches the REFPKEY index.
                Me.CreateRelation("PJEVST01ST01_CUBEID", Me.Columns.Column("PKEY"), Me.Column("CUBEID", "REFPKEY"), True)

                InitClass()
            End Sub

            ''' <summary>
            ''' Creates the clone through the protected constructor, so the new instance starts with
            ''' its columns but without the CUBEID table or relation.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New PJEVST01ST01Table)
            End Function

            ''' <summary>
            ''' Each table instance adds its own column fields, so the order here is the table's
            ''' column order.
            ''' </summary>
            Protected Sub AddColumns()
                Me.Columns.Add(PKEYColumn)
                Me.Columns.Add(USERDATZUIDBERColumn)
                Me.Columns.Add(USERDATAENIDBERColumn)
                Me.Columns.Add(REFPKEYColumn)
                Me.Columns.Add(REFPKEYMAINColumn)
                Me.Columns.Add(IDXColumn)

            End Sub

            ''' <summary>
            ''' The local variable is never used again; the child is later found only by its name,
            ''' "CUBEID". An override must still create a table registered under that name, because
            ''' the relation in the constructor and CUBEID_Row both look it up that way.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                Dim CUBEID_Table = New CUBEIDTable(Me)
            End Sub

            ''' <summary>
            ''' Dispatch goes by the runtime type of parentRow, and the first TypeOf check that
            ''' matches wins. Nothing gives a whole-table view, the four known parent types each get
            ''' their own constructor, and any other type falls through to the base class.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New PJEVST01ST01View(Me)
                Else
                    If TypeOf (parentRow) Is PJEVST01View.PJEVST01RowView Then Return New PJEVST01ST01View(DirectCast(parentRow, PJEVST01View.PJEVST01RowView), parentRelation)
                    If TypeOf (parentRow) Is PJEVST01View.PJEVST01Table.PJEVST01Row Then Return New PJEVST01ST01View(DirectCast(parentRow, PJEVST01View.PJEVST01Table.PJEVST01Row), parentRelation)

                    If TypeOf (parentRow) Is PJEVST01ST01RowView Then Return New PJEVST01ST01View(DirectCast(parentRow, PJEVST01ST01RowView), parentRelation)
                    If TypeOf (parentRow) Is PJEVST01ST01Table.PJEVST01ST01Row Then Return New PJEVST01ST01View(DirectCast(parentRow, PJEVST01ST01Table.PJEVST01ST01Row), parentRelation)
                End If

                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' Gives each new row a key right away by copying its RowIdentifier into the primary
            ''' key column, so the row can be looked up before any caller sets PKEY.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' NewRow only creates and initialises the row. It does not add it to the table, so the
            ''' caller must call AddRow, as CUBEID_Row does for its companion row.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New PJEVST01ST01Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(PJEVST01ST01Row)
                End Get
            End Property

            ''' <summary>
            ''' Returns MASTER for this table, while CUBEIDTable returns SELFVALIDATING.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.MASTER
                End Get
            End Property

            ''' <summary>
            ''' Typed access to one master row. Each property finds its column by casting _container
            ''' to PJEVST01ST01Table, and that cast fails if the row belongs to another table type.
            ''' </summary>
            Public Class PJEVST01ST01Row
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As PJEVST01ST01Table)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' The stored key that the relation and CUBEID_Row use to match this row's
                ''' companion CUBEID row; NewRow fills it with the RowIdentifier.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return [Get](DirectCast(_container, PJEVST01ST01Table).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, PJEVST01ST01Table).PKEYColumn, value)
                    End Set
                End Property
                Public Property USERDATZUIDBER() As String
                    Get
                        Return [Get](DirectCast(_container, PJEVST01ST01Table).USERDATZUIDBERColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, PJEVST01ST01Table).USERDATZUIDBERColumn, value)
                    End Set
                End Property

                Public Property USERDATAENIDBER() As String
                    Get
                        Return [Get](DirectCast(_container, PJEVST01ST01Table).USERDATAENIDBERColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, PJEVST01ST01Table).USERDATAENIDBERColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return [Get](DirectCast(_container, PJEVST01ST01Table).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, PJEVST01ST01Table).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEYMAIN() As String
                    Get
                        Return [Get](DirectCast(_container, PJEVST01ST01Table).REFPKEYMAINColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, PJEVST01ST01Table).REFPKEYMAINColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IDX is the only Integer column on this row; every other property here is a
                ''' String.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return [Get](DirectCast(_container, PJEVST01ST01Table).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](DirectCast(_container, PJEVST01ST01Table).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' This getter can change data. It first searches the CUBEID index on REFPKEY for
                ''' this row's PKEY and returns the first match, so if several rows share that
                ''' REFPKEY, the others are never reached. Example: with PKEY "A1" and no CUBEID row
                ''' whose REFPKEY is "A1", it adds a new row with REFPKEY "A1" and returns it, and
                ''' the next read finds that row through the index.
                ''' </summary>
                Public ReadOnly Property CUBEID_Row As CUBEIDTable.CUBEIDRow

                    Get
                        Dim table = DirectCast(GetSafeChildTableProperties("CUBEID"), CUBEIDTable)
                        Dim rows = table.IndexContainer.GetIndex(
                            New ObroFen.Data.ModelColumn() {
                                table.REFPKEYColumn}).Rows(
                                    New Object() {Me.PKEY})
                        If rows.Count <> 0 Then
                            Return DirectCast(rows(0), CUBEIDTable.CUBEIDRow)
                        Else
                            ' NewRow has already set this row's PKEY to its RowIdentifier; it is
                            ' replaced here by a new GUID in "N" format (32 hex digits, no
                            ' hyphens). REFPKEY ties the row to this master row, and AddRow makes
                            ' it visible to the next index lookup.
                            Dim cb = DirectCast(table.NewRow, CUBEIDTable.CUBEIDRow)
                            cb.PKEY = Guid.NewGuid().ToString("N")
                            cb.REFPKEY = Me.PKEY
                            table.AddRow(cb)
                            Return cb
                        End If

                    End Get
                End Property
                ''' <summary>
                ''' Reads and writes go through CUBEID_Row, so even reading this property creates
                ''' the companion row when it is missing. The setter writes only when Compare.String
                ''' reports a difference, and then puts the same string into both VALUEDB and VALUE.
                ''' Example: with VALUEDB "X", setting "Y" gives VALUEDB "Y" and VALUE "Y"; setting
                ''' "Y" again writes nothing.
                ''' </summary>
                Public Property CUBEID As String
                    Get
                        Return CUBEID_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With CUBEID_Row
                            If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Returns VALUE, which the CUBEID setter overwrites with the same string as
                ''' VALUEDB; the two differ only if VALUE is written through another path.
                ''' </summary>
                Public ReadOnly Property CUBEID_DESC As String
                    Get
                        Return CUBEID_Row.VALUE
                    End Get
                End Property

            End Class
        End Class

        ''' <summary>
        ''' Companion table holding the CUBEID values for each master row. It has no child tables or
        ''' relations of its own, and its rows point back to the master through REFPKEY.
        ''' </summary>
        Public Class CUBEIDTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' PKEY is replaced with a GUID string for rows created by CUBEID_Row, and REFPKEY
            ''' holds the owning master row's PKEY.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

            ''' <summary>
            ''' Used only by Clone; it builds the columns without a parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("CUBEID")

                AddColumns()

                InitClass()
            End Sub

            ''' <summary>
            ''' Registers this table under "CUBEID" beneath the master table. The relation, the
            ''' view's CreateColumns and CUBEID_Row all find it by that name, so the name must stay
            ''' the same.
            ''' </summary>
            Public Sub New(parentTable As PJEVST01ST01Table)
                MyBase.New("CUBEID", parentTable)

                AddColumns()

                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New CUBEIDTable)
            End Function

            ''' <summary>
            ''' The add order sets the column order of the table; the view's CreateColumns does not
            ''' follow it.
            ''' </summary>
            Protected Sub AddColumns()
                Me.Columns.Add(PKEYColumn)
                Me.Columns.Add(REFPKEYColumn)
                Me.Columns.Add(IDXColumn)

                Me.Columns.Add(VALUEColumn)
                Me.Columns.Add(VALUEFICColumn)
                Me.Columns.Add(VALUEQMODEColumn)
                Me.Columns.Add(VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(VALUEDBColumn)
            End Sub

            ''' <summary>
            ''' Works like the master table's InitRow: the primary key starts as the RowIdentifier
            ''' until a caller such as CUBEID_Row overwrites it.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' As with the master table, the row returned here is not yet added; AddRow must be
            ''' called.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New CUBEIDRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(CUBEIDRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.SELFVALIDATING
                End Get
            End Property

            ''' <summary>
            ''' Typed access to one CUBEID row. Each property casts _container to CUBEIDTable to
            ''' find its column.
            ''' </summary>
            Public Class CUBEIDRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As CUBEIDTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        Return [Get](DirectCast(_container, CUBEIDTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, CUBEIDTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return [Get](DirectCast(_container, CUBEIDTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, CUBEIDTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX() As Integer
                    Get
                        Return [Get](DirectCast(_container, CUBEIDTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](DirectCast(_container, CUBEIDTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The master row's CUBEID_DESC reads this column, and the CUBEID setter writes it
                ''' together with VALUEDB.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return [Get](DirectCast(_container, CUBEIDTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, CUBEIDTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return [Get](DirectCast(_container, CUBEIDTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, CUBEIDTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return [Get](DirectCast(_container, CUBEIDTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, CUBEIDTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](DirectCast(_container, CUBEIDTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, CUBEIDTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The master row's CUBEID property reads and writes this column.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return [Get](DirectCast(_container, CUBEIDTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, CUBEIDTable).VALUEDBColumn, value)
                    End Set
                End Property


            End Class
        End Class

        Partial Public Class PJEVST01ST01RowView
            Inherits ObroFen.Data.ModelRowView

            ''' <summary>
            ''' The DisplayName values match the master row's property names: CUBEID_VALUE is shown
            ''' as "CUBEID_DESC" and CUBEID_VALUEDB as "CUBEID", the same pairing as on the master
            ''' row (CUBEID_DESC reads VALUE, CUBEID reads VALUEDB).
            ''' </summary>
            <DisplayName("CUBEID_DESC")>
            Public Property CUBEID_VALUE() As String
                Get
                    ' CType on _container throws if this row view is not owned by a
                    ' PJEVST01ST01View.
                    Return [Get](CType(_container, PJEVST01ST01View).CUBEID_VALUEColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, PJEVST01ST01View).CUBEID_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' This setter writes only the VALUEDB column through its view column. Unlike the
            ''' master row's CUBEID setter, it neither compares the values first nor copies the
            ''' value into VALUE.
            ''' </summary>
            <DisplayName("CUBEID")>
            Public Property CUBEID_VALUEDB() As String
                Get
                    Return [Get](CType(_container, PJEVST01ST01View).CUBEID_VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, PJEVST01ST01View).CUBEID_VALUEDBColumn, value)
                End Set
            End Property

            <DisplayName("CUBEID_VALUEFIC")>
            Public Property CUBEID_VALUEFIC() As String
                Get
                    Return [Get](CType(_container, PJEVST01ST01View).CUBEID_VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, PJEVST01ST01View).CUBEID_VALUEFICColumn, value)
                End Set
            End Property

            <DisplayName("CUBEID_VALUEINFOCONDPARAM")>
            Public Property CUBEID_VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](CType(_container, PJEVST01ST01View).CUBEID_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, PJEVST01ST01View).CUBEID_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            <DisplayName("CUBEID_VALUEQMODE")>
            Public Property CUBEID_VALUEQMODE() As String
                Get
                    Return [Get](CType(_container, PJEVST01ST01View).CUBEID_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, PJEVST01ST01View).CUBEID_VALUEQMODEColumn, value)
                End Set
            End Property


        End Class
    End Class
End Namespace
