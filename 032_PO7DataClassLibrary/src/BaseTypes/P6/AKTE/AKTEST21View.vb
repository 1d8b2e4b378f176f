' Builds a flat view over AKTEST21 rows and the BMERKID row that belongs to each of them, together
' with the two tables behind that view. An AKTEST21Table created under an AKTE table adds its own
' columns and creates a BMERKIDTable child. It then links the child's REFPKEY to its own PKEY.
' AKTEST21View turns the columns of both tables into view columns in CreateColumns, and
' AKTEST21RowView exposes those columns as typed properties. AKTEST21Row finds its BMERKID row
' through an index on REFPKEY and creates that row on first access, so reading its BMERKID
' properties can add rows. Setting a different BMERKID id through AKTEST21Row also clears VALUE1
' to VALUE12 of that child row.
Imports System.ComponentModel
Imports PatConstants
Imports ObroFen
Imports ObroFen.Common.CommonFunctions
Imports ObroFen.Data


Namespace BaseTypes.P6.AKTE

    Partial Public Class AKTEST21View
        Inherits Data.Specialized.ModelView

#Region "Column declarations"
        ''' <summary>
        ''' Each view column is named after its source table and column, with an AKTEST21_ or
        ''' BMERKID_ prefix. These fields stay Nothing until CreateColumns assigns them, and the
        ''' accessors further down return whatever the field holds at the moment they are called.
        ''' </summary>
        Protected _AKTEST21_BMERKVALUEColumn As Data.Generic.ModelColumn(Of Boolean?, Boolean?)
        ''' <summary>
        ''' The BMERKID fields follow the order in which CreateColumns adds them: VALUE, VALUEFIC,
        ''' VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB first, then VALUE1 to VALUE12 in numeric
        ''' order.
        ''' </summary>
        Protected _BMERKID_VALUEColumn As Data.Generic.ModelColumn(Of String, String)
        Protected _BMERKID_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String)
        Protected _BMERKID_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String)
        Protected _BMERKID_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
        Protected _BMERKID_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String)
        Protected _BMERKID_VALUE1Column As Data.Generic.ModelColumn(Of String, String)
        Protected _BMERKID_VALUE2Column As Data.Generic.ModelColumn(Of String, String)
        Protected _BMERKID_VALUE3Column As Data.Generic.ModelColumn(Of String, String)
        Protected _BMERKID_VALUE4Column As Data.Generic.ModelColumn(Of String, String)
        Protected _BMERKID_VALUE5Column As Data.Generic.ModelColumn(Of String, String)
        Protected _BMERKID_VALUE6Column As Data.Generic.ModelColumn(Of String, String)
        Protected _BMERKID_VALUE7Column As Data.Generic.ModelColumn(Of String, String)
        Protected _BMERKID_VALUE8Column As Data.Generic.ModelColumn(Of String, String)
        Protected _BMERKID_VALUE9Column As Data.Generic.ModelColumn(Of String, String)
        Protected _BMERKID_VALUE10Column As Data.Generic.ModelColumn(Of String, String)
        Protected _BMERKID_VALUE11Column As Data.Generic.ModelColumn(Of String, String)
        Protected _BMERKID_VALUE12Column As Data.Generic.ModelColumn(Of String, String)
#End Region ' Column declarations


#Region "Constructors"

        ''' <summary>
        ''' Root view over a table, with no parent row. CreateView in AKTEST21Table chooses this
        ''' overload when it gets no parent row. Every constructor passes the same view name,
        ''' AKTE_AKTEST21, whichever parent it is built from.
        ''' </summary>
        Public Sub New(ByVal mt As AKTEST21Table)
            MyBase.New("AKTE_AKTEST21", mt)
        End Sub

        'Para table
        Public Sub New(ByVal parentRow As AKTEView.AKTERowView, ByVal relation As ModelRelation)
            ' View under an AKTE parent row view, using the given relation. CreateView sends
            ' AKTERowView parents here.
            MyBase.New("AKTE_AKTEST21", parentRow, relation)
        End Sub

        'Para table
        Public Sub New(ByVal parentRow As AKTEView.AKTETable.AKTERow, ByVal relation As ModelRelation)
            ' Counterpart of the overload above for a plain AKTERow parent instead of its row
            ' view. CreateView tests for the row view first and for the row second.
            MyBase.New("AKTE_AKTEST21", parentRow, relation)
        End Sub

        'child table
        Public Sub New(ByVal parentRow As AKTEST21RowView, ByVal relation As ModelRelation)
            ' View under an AKTEST21 parent, given as a row view here or as a table row in the
            ' next overload. CreateView sends each of those two types to its matching overload.
            MyBase.New("AKTE_AKTEST21", parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As AKTEST21Table.AKTEST21Row, ByVal relation As ModelRelation)
            MyBase.New("AKTE_AKTEST21", parentRow, relation)
        End Sub
#End Region ' Constructors


#Region "Column creator"
        ''' <summary>
        ''' Looks up the two source tables in _tables under the keys AKTEST21 and BMERKID. These
        ''' keys must match the names the table constructors pass to their base class, or the typed
        ''' variables below will not get the tables. The columns are added in a fixed order: the
        ''' single AKTEST21 column first, then the BMERKID columns.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            Dim myTableView As AKTEST21Table = _tables("AKTEST21")
            Dim mtBMERKID As BMERKIDTable = _tables("BMERKID")

            ' The last argument is New Boolean?, a nullable that holds no value. For this column
            ' it therefore means "unset", not False. The string columns pass Nothing in the same
            ' position.
            _AKTEST21_BMERKVALUEColumn = New Data.Generic.ModelColumn(Of Boolean?, Boolean?)("AKTEST21_BMERKVALUE", myTableView.BMERKVALUEColumn, Nothing, New Boolean?)
            Columns.Add(_AKTEST21_BMERKVALUEColumn)
            ' Each BMERKID source column is wrapped under the name BMERKID_ plus its own column
            ' name. AKTEST21RowView reads and writes these view columns through the accessor of
            ' the same name.
            _BMERKID_VALUEColumn = New Data.Generic.ModelColumn(Of String, String)("BMERKID_VALUE", mtBMERKID.VALUEColumn, Nothing, Nothing)
            Columns.Add(_BMERKID_VALUEColumn)
            _BMERKID_VALUEFICColumn = New Data.Generic.ModelColumn(Of String, String)("BMERKID_VALUEFIC", mtBMERKID.VALUEFICColumn, Nothing, Nothing)
            Columns.Add(_BMERKID_VALUEFICColumn)
            _BMERKID_VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String, String)("BMERKID_VALUEQMODE", mtBMERKID.VALUEQMODEColumn, Nothing, Nothing)
            Columns.Add(_BMERKID_VALUEQMODEColumn)
            _BMERKID_VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String, String)("BMERKID_VALUEINFOCONDPARAM", mtBMERKID.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_BMERKID_VALUEINFOCONDPARAMColumn)
            ' VALUEDB holds the BMERKID id itself. In AKTEST21RowView this column is shown under
            ' the display name BMERKID.
            _BMERKID_VALUEDBColumn = New Data.Generic.ModelColumn(Of String, String)("BMERKID_VALUEDB", mtBMERKID.VALUEDBColumn, Nothing, Nothing)
            Columns.Add(_BMERKID_VALUEDBColumn)
            ' VALUE1 to VALUE12 are added in numeric order. The ColFunction tag of each one is set
            ' on its source column in BMERKIDTable.AddColumns.
            _BMERKID_VALUE1Column = New Data.Generic.ModelColumn(Of String, String)("BMERKID_VALUE1", mtBMERKID.VALUE1Column, Nothing, Nothing)
            Columns.Add(_BMERKID_VALUE1Column)
            _BMERKID_VALUE2Column = New Data.Generic.ModelColumn(Of String, String)("BMERKID_VALUE2", mtBMERKID.VALUE2Column, Nothing, Nothing)
            Columns.Add(_BMERKID_VALUE2Column)
            _BMERKID_VALUE3Column = New Data.Generic.ModelColumn(Of String, String)("BMERKID_VALUE3", mtBMERKID.VALUE3Column, Nothing, Nothing)
            Columns.Add(_BMERKID_VALUE3Column)
            _BMERKID_VALUE4Column = New Data.Generic.ModelColumn(Of String, String)("BMERKID_VALUE4", mtBMERKID.VALUE4Column, Nothing, Nothing)
            Columns.Add(_BMERKID_VALUE4Column)
            _BMERKID_VALUE5Column = New Data.Generic.ModelColumn(Of String, String)("BMERKID_VALUE5", mtBMERKID.VALUE5Column, Nothing, Nothing)
            Columns.Add(_BMERKID_VALUE5Column)
            _BMERKID_VALUE6Column = New Data.Generic.ModelColumn(Of String, String)("BMERKID_VALUE6", mtBMERKID.VALUE6Column, Nothing, Nothing)
            Columns.Add(_BMERKID_VALUE6Column)
            _BMERKID_VALUE7Column = New Data.Generic.ModelColumn(Of String, String)("BMERKID_VALUE7", mtBMERKID.VALUE7Column, Nothing, Nothing)
            Columns.Add(_BMERKID_VALUE7Column)
            _BMERKID_VALUE8Column = New Data.Generic.ModelColumn(Of String, String)("BMERKID_VALUE8", mtBMERKID.VALUE8Column, Nothing, Nothing)
            Columns.Add(_BMERKID_VALUE8Column)
            _BMERKID_VALUE9Column = New Data.Generic.ModelColumn(Of String, String)("BMERKID_VALUE9", mtBMERKID.VALUE9Column, Nothing, Nothing)
            Columns.Add(_BMERKID_VALUE9Column)
            _BMERKID_VALUE10Column = New Data.Generic.ModelColumn(Of String, String)("BMERKID_VALUE10", mtBMERKID.VALUE10Column, Nothing, Nothing)
            Columns.Add(_BMERKID_VALUE10Column)
            _BMERKID_VALUE11Column = New Data.Generic.ModelColumn(Of String, String)("BMERKID_VALUE11", mtBMERKID.VALUE11Column, Nothing, Nothing)
            Columns.Add(_BMERKID_VALUE11Column)
            _BMERKID_VALUE12Column = New Data.Generic.ModelColumn(Of String, String)("BMERKID_VALUE12", mtBMERKID.VALUE12Column, Nothing, Nothing)
            Columns.Add(_BMERKID_VALUE12Column)

        End Sub
#End Region ' Column creator

#Region "Column accessors"
        ''' <summary>
        ''' Each accessor returns the field assigned in CreateColumns. AKTEST21RowView casts its
        ''' container to AKTEST21View and goes through these accessors on every get and every set.
        ''' </summary>
        Public ReadOnly Property AKTEST21_BMERKVALUEColumn() As Data.Generic.ModelColumn(Of Boolean?, Boolean?)
            Get
                Return _AKTEST21_BMERKVALUEColumn
            End Get
        End Property
        Public ReadOnly Property BMERKID_VALUEColumn() As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _BMERKID_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property BMERKID_VALUEFICColumn() As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _BMERKID_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property BMERKID_VALUEQMODEColumn() As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _BMERKID_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property BMERKID_VALUEINFOCONDPARAMColumn() As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _BMERKID_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property BMERKID_VALUEDBColumn() As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _BMERKID_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property BMERKID_VALUE1Column() As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _BMERKID_VALUE1Column
            End Get
        End Property
        Public ReadOnly Property BMERKID_VALUE2Column() As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _BMERKID_VALUE2Column
            End Get
        End Property
        Public ReadOnly Property BMERKID_VALUE3Column() As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _BMERKID_VALUE3Column
            End Get
        End Property
        Public ReadOnly Property BMERKID_VALUE4Column() As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _BMERKID_VALUE4Column
            End Get
        End Property
        Public ReadOnly Property BMERKID_VALUE5Column() As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _BMERKID_VALUE5Column
            End Get
        End Property
        Public ReadOnly Property BMERKID_VALUE6Column() As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _BMERKID_VALUE6Column
            End Get
        End Property
        Public ReadOnly Property BMERKID_VALUE7Column() As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _BMERKID_VALUE7Column
            End Get
        End Property
        Public ReadOnly Property BMERKID_VALUE8Column() As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _BMERKID_VALUE8Column
            End Get
        End Property
        Public ReadOnly Property BMERKID_VALUE9Column() As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _BMERKID_VALUE9Column
            End Get
        End Property
        Public ReadOnly Property BMERKID_VALUE10Column() As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _BMERKID_VALUE10Column
            End Get
        End Property
        Public ReadOnly Property BMERKID_VALUE11Column() As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _BMERKID_VALUE11Column
            End Get
        End Property
        Public ReadOnly Property BMERKID_VALUE12Column() As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _BMERKID_VALUE12Column
            End Get
        End Property
#End Region ' Column accessors



#Region "Row access methods"
        ''' <summary>
        ''' Wraps each inner row handed in by the base class, and always returns an AKTEST21RowView.
        ''' RowType below must report that same type, so change both together.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New AKTEST21RowView(Me, innerRow)
        End Function

        ''' <summary>
        ''' Reports the wrapper type that NewRow above creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(AKTEST21RowView)
            End Get
        End Property
#End Region ' Row access methods




        ''' <summary>
        ''' Holds the AKTEST21 rows. An instance built under an AKTE table gets a BMERKIDTable child
        ''' and a relation from its PKEY to the child's REFPKEY. An instance built by the protected
        ''' constructor gets neither of them.
        ''' </summary>
        Public Class AKTEST21Table
            Inherits Data.Specialized.ModelTable

#Region "Column declarations"

            ''' <summary>
            ''' PKEY is flagged as the primary key. InitRow writes each new row's identifier into
            ''' the primary key column, and BMERKID_Row matches child rows against this value.
            ''' </summary>
            Public ReadOnly PKEYColumn As New Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly REFPKEYMAINColumn As New Data.Generic.ModelColumn(Of String)("REFPKEYMAIN", Nothing)
            Public ReadOnly IDXColumn As New Data.Generic.ModelColumn(Of Integer)("IDX", 0)
            ''' <summary>
            ''' BMERKVALUE is nullable, so a row can hold True, False or no value at all. The view
            ''' exposes it as AKTEST21_BMERKVALUE.
            ''' </summary>
            Public ReadOnly BMERKVALUEColumn As New Data.Generic.ModelColumn(Of Boolean?)("BMERKVALUE", Nothing)
#End Region ' Column declarations

            ''' <summary>
            ''' Constructor without a parent, used by Clone. It adds the columns and runs InitClass,
            ''' but it creates no BMERKID child table and no relation.
            ''' </summary>
            Protected Sub New()
                'PKEY + REFPKEY
                MyBase.New("AKTEST21")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Normal constructor inside the AKTE tree. It runs four steps in order: add the
            ''' columns, create the BMERKID child table, create the relation, then run InitClass.
            ''' </summary>
            Public Sub New(ByVal parentTable As AKTEView.AKTETable)
                MyBase.New("AKTEST21", parentTable)
                AddColumns()
                CreateChildTables() '->korr when deploying ModelType
                ' The relation is created after CreateChildTables because it looks up the REFPKEY
                ' column of the BMERKID table by name through Me(...). Moving this line before
                ' that call would leave the lookup with no table to search. The relation pairs
                ' each AKTEST21 PKEY with the BMERKID rows whose REFPKEY holds the same value.
                ' BMERKID_Row searches on exactly this pairing.
                CreateRelation("AKTEST21_BMERKID", Columns("PKEY"), Me("BMERKID", "REFPKEY"), True)
                InitClass()
            End Sub

            ''' <summary>
            ''' The clone starts from the parentless constructor, so this class adds no child table
            ''' or relation to it. Anything beyond the columns is left to InitClone.
            ''' </summary>
            Public Overrides Function Clone() As Data.ModelTable
                Return InitClone(New AKTEST21Table)
            End Function

            ''' <summary>
            ''' The order of these calls sets the order of the table's columns. Both constructors
            ''' call this method first.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(REFPKEYMAINColumn)
                Columns.Add(IDXColumn)
                Columns.Add(BMERKVALUEColumn)
            End Sub

            ''' <summary>
            ''' Overridable, so a derived table can create a different child table or more of them.
            ''' The new BMERKIDTable is not kept in a field; it gets Me as its parent. The relation
            ''' above and GetSafeChildTableProperties look it up later by the name BMERKID.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                Dim myTable As New BMERKIDTable(Me)
            End Sub

            ''' <summary>
            ''' Chooses the AKTEST21View constructor from the runtime type of parentRow. Nothing
            ''' gives a root view over this table. AKTE row views and AKTE rows give views under an
            ''' AKTE parent. AKTEST21 row views and AKTEST21 rows give views under an AKTEST21
            ''' parent. Any other type falls through to the base implementation. For example, a
            ''' parentRow of type AKTEST21RowView fails the first three tests and reaches the fourth
            ''' branch, which passes parentRelation unchanged.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As Data.ModelView
                If parentRow Is Nothing Then
                    Return New AKTEST21View(Me)
                ElseIf TypeOf parentRow Is AKTEView.AKTERowView Then
                    Return New AKTEST21View(CType(parentRow, AKTEView.AKTERowView), parentRelation)
                ElseIf TypeOf parentRow Is AKTEView.AKTETable.AKTERow Then
                    Return New AKTEST21View(CType(parentRow, AKTEView.AKTETable.AKTERow), parentRelation)
                ElseIf TypeOf parentRow Is AKTEST21RowView Then
                    Return New AKTEST21View(CType(parentRow, AKTEST21RowView), parentRelation)
                ElseIf TypeOf parentRow Is AKTEST21Table.AKTEST21Row Then
                    Return New AKTEST21View(CType(parentRow, AKTEST21Table.AKTEST21Row), parentRelation)
                Else
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ''' <summary>
            ''' Gives each new row a primary key equal to its RowIdentifier, then returns the same
            ''' row object so NewRow can pass it straight on.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As Data.ModelRow) As Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Creates and initialises a row but does not add it to the table. The caller still has
            ''' to add it, just as BMERKID_Row calls AddRow for the BMERKID rows it creates.
            ''' </summary>
            Public Overrides Function NewRow() As Data.ModelRowBase
                Return InitRow(New AKTEST21Row(Me))
            End Function


            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(AKTEST21Row)
                End Get
            End Property

            ''' <summary>
            ''' AKTEST21 reports StandardAuftrag, while its BMERKID child table reports
            ''' StandardStamm.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return enumTableKind.StandardAuftrag
                End Get
            End Property


            ''' <summary>
            ''' Typed row for AKTEST21Table. Each property casts _container to AKTEST21Table to
            ''' reach the matching column object, so this row only works inside an AKTEST21Table or
            ''' a derived table.
            ''' </summary>
            Public Class AKTEST21Row
                Inherits Data.ModelRow
                Public Sub New(table As AKTEST21Table)
                    MyBase.New(table)
                End Sub
                ''' <summary>
                ''' PKEY is also the key used to look up the BMERKID child row. After a change,
                ''' BMERKID_Row finds no child under the new value unless one already exists, and in
                ''' that case it creates a new child row.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return [Get](CType(_container, AKTEST21Table).PKEYColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](CType(_container, AKTEST21Table).PKEYColumn, Value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](CType(_container, AKTEST21Table).REFPKEYColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](CType(_container, AKTEST21Table).REFPKEYColumn, Value)
                    End Set
                End Property

                Public Property REFPKEYMAIN As String
                    Get
                        Return [Get](CType(_container, AKTEST21Table).REFPKEYMAINColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](CType(_container, AKTEST21Table).REFPKEYMAINColumn, Value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return [Get](CType(_container, AKTEST21Table).IDXColumn)
                    End Get
                    Set(ByVal Value As Integer)
                        [Set](CType(_container, AKTEST21Table).IDXColumn, Value)
                    End Set
                End Property

                Public Property BMERKVALUE As Boolean?
                    Get
                        Return [Get](CType(_container, AKTEST21Table).BMERKVALUEColumn)
                    End Get
                    Set(ByVal Value As Boolean?)
                        [Set](CType(_container, AKTEST21Table).BMERKVALUEColumn, Value)
                    End Set
                End Property


                'BMERKID
                Public ReadOnly Property BMERKID_Row() As BMERKIDTable.BMERKIDRow
                    Get
                        ' Gets the BMERKID child table by name and searches its REFPKEY index for
                        ' this row's PKEY. BMERKID, its setter and BMERKID_DESC all come through
                        ' here.
                        Dim myTable As BMERKIDTable = GetSafeChildTableProperties("BMERKID")
                        ' The index is keyed on REFPKEY alone, so Rows(PKEY) returns every BMERKID
                        ' row that points at this AKTEST21 row.
                        Dim rows = myTable.IndexContainer.GetIndex({myTable.REFPKEYColumn}).Rows(PKEY)
                        Dim result As BMERKIDTable.BMERKIDRow
                        ' Count is used directly as the condition, so any count other than zero
                        ' counts as True. When there are several matches only the first is
                        ' returned, so BMERKID behaves as a one-to-one child.
                        If rows.Count Then
                            result = CType(rows(0), BMERKIDTable.BMERKIDRow)
                        Else
                            ' When no child exists yet, the getter creates one. As a result,
                            ' simply reading BMERKID or BMERKID_DESC on a new AKTEST21 row adds a
                            ' row to the BMERKID table.
                            result = CType(myTable.NewRow, BMERKIDTable.BMERKIDRow)
                            ' BMERKIDTable.InitRow has already put the row identifier into PKEY.
                            ' That value is replaced here by a new GUID in N format, which is 32
                            ' hex digits with no hyphens.
                            result.PKEY = Guid.NewGuid.ToString("N")
                            ' REFPKEY carries this row's PKEY, which is the value the index lookup
                            ' above matches on.
                            result.REFPKEY = PKEY
                            ' The row is added only after both keys are set, so it joins the table
                            ' with its link to the parent already in place.
                            myTable.AddRow(result)
                        End If
                        Return result
                    End Get
                End Property
                ''' <summary>
                ''' The BMERKID id is stored in the child row's VALUEDB. Both the getter and the
                ''' setter go through BMERKID_Row, so either one can create the child row.
                ''' </summary>
                Public Property BMERKID As String
                    Get
                        Return BMERKID_Row.VALUEDB
                    End Get
                    Set(value As String)
                        ' With evaluates BMERKID_Row only once, so every assignment below writes
                        ' to the same child row and does only one index lookup.
                        With BMERKID_Row
                            ' If the id is unchanged, the setter returns early and leaves VALUE
                            ' and VALUE1 to VALUE12 as they are; the values are reset only on a
                            ' real change. Compare.String decides whether the two ids are equal.
                            If Compare.String(.VALUEDB, value) Then Exit Property
                            ' Example: VALUEDB holds A and B is assigned. VALUEDB and VALUE both
                            ' become B, and VALUE1 to VALUE12 become Nothing. Assigning B a second
                            ' time changes nothing.
                            .VALUEDB = value
                            ' VALUE receives the raw id as well, so BMERKID_DESC returns the id
                            ' until other code writes a different VALUE.
                            .VALUE = value
                            'PdB000754: Werte löschen wegen Auffrischen aller Spalten
                            .VALUE1 = Nothing
                            .VALUE2 = Nothing
                            .VALUE3 = Nothing
                            .VALUE4 = Nothing
                            .VALUE5 = Nothing
                            .VALUE6 = Nothing
                            .VALUE7 = Nothing
                            .VALUE8 = Nothing
                            .VALUE9 = Nothing
                            .VALUE10 = Nothing
                            .VALUE11 = Nothing
                            .VALUE12 = Nothing
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Read-only. Returns VALUE from the child row, creating that row first if it does
                ''' not exist yet.
                ''' </summary>
                Public ReadOnly Property BMERKID_DESC As String
                    Get
                        Return BMERKID_Row.VALUE
                    End Get
                End Property


            End Class
        End Class
        ''' <summary>
        ''' Child table of AKTEST21. REFPKEY points at the PKEY of the owning AKTEST21 row, VALUEDB
        ''' holds the id, and VALUE1 to VALUE12 each carry a ColFunction extended property.
        ''' </summary>
        Public Class BMERKIDTable
            Inherits Data.Specialized.ModelTable

#Region "Column declarations"

            ''' <summary>
            ''' BMERKID_Row fills PKEY with a GUID and REFPKEY with the parent's PKEY for each child
            ''' row it creates.
            ''' </summary>
            Public ReadOnly PKEYColumn As New Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As New Data.Generic.ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As New Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            ''' <summary>
            ''' AKTEST21Row.BMERKID reads and compares VALUEDB, and BMERKID_DESC returns VALUE.
            ''' </summary>
            Public ReadOnly VALUEDBColumn As New Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
            ''' <summary>
            ''' VALUE1 to VALUE12 are reset to Nothing whenever AKTEST21Row.BMERKID is set to a
            ''' different id.
            ''' </summary>
            Public ReadOnly VALUE1Column As New Data.Generic.ModelColumn(Of String)("VALUE1", Nothing)
            Public ReadOnly VALUE2Column As New Data.Generic.ModelColumn(Of String)("VALUE2", Nothing)
            Public ReadOnly VALUE3Column As New Data.Generic.ModelColumn(Of String)("VALUE3", Nothing)
            Public ReadOnly VALUE4Column As New Data.Generic.ModelColumn(Of String)("VALUE4", Nothing)
            Public ReadOnly VALUE5Column As New Data.Generic.ModelColumn(Of String)("VALUE5", Nothing)
            Public ReadOnly VALUE6Column As New Data.Generic.ModelColumn(Of String)("VALUE6", Nothing)
            Public ReadOnly VALUE7Column As New Data.Generic.ModelColumn(Of String)("VALUE7", Nothing)
            Public ReadOnly VALUE8Column As New Data.Generic.ModelColumn(Of String)("VALUE8", Nothing)
            Public ReadOnly VALUE9Column As New Data.Generic.ModelColumn(Of String)("VALUE9", Nothing)
            Public ReadOnly VALUE10Column As New Data.Generic.ModelColumn(Of String)("VALUE10", Nothing)
            Public ReadOnly VALUE11Column As New Data.Generic.ModelColumn(Of String)("VALUE11", Nothing)
            Public ReadOnly VALUE12Column As New Data.Generic.ModelColumn(Of String)("VALUE12", Nothing)
#End Region ' Column declarations

#Region "Constructors"

            ''' <summary>
            ''' Use this constructor to create the main table (table without ParentTable)
            ''' </summary>
            Protected Sub New()
                MyBase.New("BMERKID")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Use this constructor to create all child tables.
            ''' </summary>
            Public Sub New(ByVal parentTable As AKTEST21Table)
                MyBase.New("BMERKID", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Like AKTEST21Table.Clone, this starts from the parentless constructor and leaves
            ''' everything else to InitClone.
            ''' </summary>
            Public Overrides Function Clone() As Data.ModelTable
                Return InitClone(New BMERKIDTable)
            End Function

#End Region 'Constructors


            ''' <summary>
            ''' Adds the columns in the order they are declared. VALUE1 to VALUE12 each get a
            ''' different ColFunction string in ExtendedProperties. PKEY, REFPKEY, IDX and VALUE
            ''' through VALUEDB get no tag.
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
                ' Each tag is written right after its column is added. The literal string is the
                ' only link between the column and anything that reads ColFunction, so changing it
                ' changes what such code gets for that column.
                VALUE1Column.ExtendedProperties("ColFunction") = "COLORCHECKED"
                Columns.Add(VALUE2Column)
                VALUE2Column.ExtendedProperties("ColFunction") = "COLORUNCHECKED"
                Columns.Add(VALUE3Column)
                VALUE3Column.ExtendedProperties("ColFunction") = "COLORUNDEFINED"
                Columns.Add(VALUE4Column)
                VALUE4Column.ExtendedProperties("ColFunction") = "OHNEDATUM"
                Columns.Add(VALUE5Column)
                VALUE5Column.ExtendedProperties("ColFunction") = "RANGBETRTXT"
                Columns.Add(VALUE6Column)
                VALUE6Column.ExtendedProperties("ColFunction") = "MITDATUM"
                Columns.Add(VALUE7Column)
                VALUE7Column.ExtendedProperties("ColFunction") = "MITADRS"
                Columns.Add(VALUE8Column)
                VALUE8Column.ExtendedProperties("ColFunction") = "MITVIELZ"
                Columns.Add(VALUE9Column)
                VALUE9Column.ExtendedProperties("ColFunction") = "AUTOCHECKED"
                Columns.Add(VALUE10Column)
                VALUE10Column.ExtendedProperties("ColFunction") = "AUTOWENNGESETZT"
                Columns.Add(VALUE11Column)
                VALUE11Column.ExtendedProperties("ColFunction") = "AUTOWENNEMPTY"
                Columns.Add(VALUE12Column)
                ' VALUE12 is the last column added, which places it last in this table's column
                ' order and after every other ColFunction tag.
                VALUE12Column.ExtendedProperties("ColFunction") = "ACTVALUENOTDELETE"
            End Sub

            ''' <summary>
            ''' Follows the same rule as AKTEST21Table.InitRow: the primary key starts out as the
            ''' row identifier. For the rows BMERKID_Row creates, it then replaces that key with a
            ''' GUID.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As Data.ModelRow) As Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Returns an initialised BMERKIDRow that is not yet attached to the table; AddRow is
            ''' still needed.
            ''' </summary>
            Public Overrides Function NewRow() As Data.ModelRowBase
                Return InitRow(New BMERKIDRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(BMERKIDRow)
                End Get
            End Property

            ''' <summary>
            ''' Reports StandardStamm, unlike its AKTEST21 parent table.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return enumTableKind.StandardStamm
                End Get
            End Property

            ''' <summary>
            ''' Typed row for BMERKIDTable. The getters wrap the stored value in CStr or CInt, while
            ''' the setters pass the value straight to [Set]. Each property casts _container to
            ''' BMERKIDTable.
            ''' </summary>
            Public Class BMERKIDRow
                Inherits Data.ModelRow

                Public Sub New(table As BMERKIDTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return CStr([Get](CType(_container, BMERKIDTable).PKEYColumn))
                    End Get
                    Set(ByVal Value As String)
                        [Set](CType(_container, BMERKIDTable).PKEYColumn, Value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return CStr([Get](CType(_container, BMERKIDTable).REFPKEYColumn))
                    End Get
                    Set(ByVal Value As String)
                        [Set](CType(_container, BMERKIDTable).REFPKEYColumn, Value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        ' If [Get] returns Nothing here, CInt turns it into 0.
                        Return CInt([Get](CType(_container, BMERKIDTable).IDXColumn))
                    End Get
                    Set(ByVal Value As Integer)
                        [Set](CType(_container, BMERKIDTable).IDXColumn, Value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return CStr([Get](CType(_container, BMERKIDTable).VALUEColumn))
                    End Get
                    Set(ByVal Value As String)
                        [Set](CType(_container, BMERKIDTable).VALUEColumn, Value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return CStr([Get](CType(_container, BMERKIDTable).VALUEFICColumn))
                    End Get
                    Set(ByVal Value As String)
                        [Set](CType(_container, BMERKIDTable).VALUEFICColumn, Value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return CStr([Get](CType(_container, BMERKIDTable).VALUEQMODEColumn))
                    End Get
                    Set(ByVal Value As String)
                        [Set](CType(_container, BMERKIDTable).VALUEQMODEColumn, Value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return CStr([Get](CType(_container, BMERKIDTable).VALUEINFOCONDPARAMColumn))
                    End Get
                    Set(ByVal Value As String)
                        [Set](CType(_container, BMERKIDTable).VALUEINFOCONDPARAMColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' This is the field that AKTEST21Row.BMERKID compares before it decides whether to
                ''' reset VALUE1 to VALUE12.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return CStr([Get](CType(_container, BMERKIDTable).VALUEDBColumn))
                    End Get
                    Set(ByVal Value As String)
                        [Set](CType(_container, BMERKIDTable).VALUEDBColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE1 to VALUE12 are plain string accessors. The ColFunction tag for each of
                ''' them is set in AddColumns, not here.
                ''' </summary>
                Public Property VALUE1 As String
                    Get
                        Return CStr([Get](CType(_container, BMERKIDTable).VALUE1Column))
                    End Get
                    Set(ByVal Value As String)
                        [Set](CType(_container, BMERKIDTable).VALUE1Column, Value)
                    End Set
                End Property

                Public Property VALUE2 As String
                    Get
                        Return CStr([Get](CType(_container, BMERKIDTable).VALUE2Column))
                    End Get
                    Set(ByVal Value As String)
                        [Set](CType(_container, BMERKIDTable).VALUE2Column, Value)
                    End Set
                End Property

                Public Property VALUE3 As String
                    Get
                        Return CStr([Get](CType(_container, BMERKIDTable).VALUE3Column))
                    End Get
                    Set(ByVal Value As String)
                        [Set](CType(_container, BMERKIDTable).VALUE3Column, Value)
                    End Set
                End Property

                Public Property VALUE4 As String
                    Get
                        Return CStr([Get](CType(_container, BMERKIDTable).VALUE4Column))
                    End Get
                    Set(ByVal Value As String)
                        [Set](CType(_container, BMERKIDTable).VALUE4Column, Value)
                    End Set
                End Property

                Public Property VALUE5 As String
                    Get
                        Return CStr([Get](CType(_container, BMERKIDTable).VALUE5Column))
                    End Get
                    Set(ByVal Value As String)
                        [Set](CType(_container, BMERKIDTable).VALUE5Column, Value)
                    End Set
                End Property

                Public Property VALUE6 As String
                    Get
                        Return CStr([Get](CType(_container, BMERKIDTable).VALUE6Column))
                    End Get
                    Set(ByVal Value As String)
                        [Set](CType(_container, BMERKIDTable).VALUE6Column, Value)
                    End Set
                End Property

                Public Property VALUE7 As String
                    Get
                        Return CStr([Get](CType(_container, BMERKIDTable).VALUE7Column))
                    End Get
                    Set(ByVal Value As String)
                        [Set](CType(_container, BMERKIDTable).VALUE7Column, Value)
                    End Set
                End Property

                Public Property VALUE8 As String
                    Get
                        Return CStr([Get](CType(_container, BMERKIDTable).VALUE8Column))
                    End Get
                    Set(ByVal Value As String)
                        [Set](CType(_container, BMERKIDTable).VALUE8Column, Value)
                    End Set
                End Property

                Public Property VALUE9 As String
                    Get
                        Return CStr([Get](CType(_container, BMERKIDTable).VALUE9Column))
                    End Get
                    Set(ByVal Value As String)
                        [Set](CType(_container, BMERKIDTable).VALUE9Column, Value)
                    End Set
                End Property

                Public Property VALUE10 As String
                    Get
                        Return CStr([Get](CType(_container, BMERKIDTable).VALUE10Column))
                    End Get
                    Set(ByVal Value As String)
                        [Set](CType(_container, BMERKIDTable).VALUE10Column, Value)
                    End Set
                End Property

                Public Property VALUE11 As String
                    Get
                        Return CStr([Get](CType(_container, BMERKIDTable).VALUE11Column))
                    End Get
                    Set(ByVal Value As String)
                        [Set](CType(_container, BMERKIDTable).VALUE11Column, Value)
                    End Set
                End Property

                Public Property VALUE12 As String
                    Get
                        Return CStr([Get](CType(_container, BMERKIDTable).VALUE12Column))
                    End Get
                    Set(ByVal Value As String)
                        [Set](CType(_container, BMERKIDTable).VALUE12Column, Value)
                    End Set
                End Property
            End Class
        End Class
        Partial Public Class AKTEST21RowView
            Inherits Data.ModelRowView
            ''' <summary>
            ''' Each property reads or writes the matching AKTEST21View column, taken from the
            ''' container cast to AKTEST21View. A row view therefore only works inside an
            ''' AKTEST21View. DisplayName sets the label that component-model consumers show instead
            ''' of the property name.
            ''' </summary>
            <DisplayName("BMERKVALUE")>
            Public Property AKTEST21_BMERKVALUE As Boolean?
                Get
                    ' The nullable value is passed through as it is, so a missing value stays
                    ' Nothing rather than turning into False.
                    Return [Get](CType(_container, AKTEST21View).AKTEST21_BMERKVALUEColumn)
                End Get
                Set(ByVal Value As Boolean?)
                    [Set](CType(_container, AKTEST21View).AKTEST21_BMERKVALUEColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' The display names mirror the AKTEST21Row members for the same data: BMERKID_VALUE is
            ''' shown as BMERKID_DESC, and BMERKID_VALUEDB below is shown as BMERKID.
            ''' </summary>
            <DisplayName("BMERKID_DESC")>
            Public Property BMERKID_VALUE As String
                Get
                    Return [Get](CType(_container, AKTEST21View).BMERKID_VALUEColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](CType(_container, AKTEST21View).BMERKID_VALUEColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM keep their view column names as their
            ''' display names.
            ''' </summary>
            <DisplayName("BMERKID_VALUEFIC")>
            Public Property BMERKID_VALUEFIC As String
                Get
                    Return [Get](CType(_container, AKTEST21View).BMERKID_VALUEFICColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](CType(_container, AKTEST21View).BMERKID_VALUEFICColumn, Value)
                End Set
            End Property

            <DisplayName("BMERKID_VALUEQMODE")>
            Public Property BMERKID_VALUEQMODE As String
                Get
                    Return [Get](CType(_container, AKTEST21View).BMERKID_VALUEQMODEColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](CType(_container, AKTEST21View).BMERKID_VALUEQMODEColumn, Value)
                End Set
            End Property

            <DisplayName("BMERKID_VALUEINFOCONDPARAM")>
            Public Property BMERKID_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](CType(_container, AKTEST21View).BMERKID_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](CType(_container, AKTEST21View).BMERKID_VALUEINFOCONDPARAMColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' This setter writes the view column directly and does not call AKTEST21Row.BMERKID.
            ''' The clearing of VALUE1 to VALUE12 that the row setter performs is therefore not part
            ''' of this path.
            ''' </summary>
            <DisplayName("BMERKID")>
            Public Property BMERKID_VALUEDB As String
                Get
                    Return [Get](CType(_container, AKTEST21View).BMERKID_VALUEDBColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](CType(_container, AKTEST21View).BMERKID_VALUEDBColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' VALUE1 to VALUE12 keep their view column names as display names. Their ColFunction
            ''' tags stay on the source columns of BMERKIDTable.
            ''' </summary>
            <DisplayName("BMERKID_VALUE1")>
            Public Property BMERKID_VALUE1 As String
                Get
                    Return [Get](CType(_container, AKTEST21View).BMERKID_VALUE1Column)
                End Get
                Set(ByVal Value As String)
                    [Set](CType(_container, AKTEST21View).BMERKID_VALUE1Column, Value)
                End Set
            End Property

            <DisplayName("BMERKID_VALUE2")>
            Public Property BMERKID_VALUE2 As String
                Get
                    Return [Get](CType(_container, AKTEST21View).BMERKID_VALUE2Column)
                End Get
                Set(ByVal Value As String)
                    [Set](CType(_container, AKTEST21View).BMERKID_VALUE2Column, Value)
                End Set
            End Property

            <DisplayName("BMERKID_VALUE3")>
            Public Property BMERKID_VALUE3 As String
                Get
                    Return [Get](CType(_container, AKTEST21View).BMERKID_VALUE3Column)
                End Get
                Set(ByVal Value As String)
                    [Set](CType(_container, AKTEST21View).BMERKID_VALUE3Column, Value)
                End Set
            End Property

            <DisplayName("BMERKID_VALUE4")>
            Public Property BMERKID_VALUE4 As String
                Get
                    Return [Get](CType(_container, AKTEST21View).BMERKID_VALUE4Column)
                End Get
                Set(ByVal Value As String)
                    [Set](CType(_container, AKTEST21View).BMERKID_VALUE4Column, Value)
                End Set
            End Property

            <DisplayName("BMERKID_VALUE5")>
            Public Property BMERKID_VALUE5 As String
                Get
                    Return [Get](CType(_container, AKTEST21View).BMERKID_VALUE5Column)
                End Get
                Set(ByVal Value As String)
                    [Set](CType(_container, AKTEST21View).BMERKID_VALUE5Column, Value)
                End Set
            End Property

            <DisplayName("BMERKID_VALUE6")>
            Public Property BMERKID_VALUE6 As String
                Get
                    Return [Get](CType(_container, AKTEST21View).BMERKID_VALUE6Column)
                End Get
                Set(ByVal Value As String)
                    [Set](CType(_container, AKTEST21View).BMERKID_VALUE6Column, Value)
                End Set
            End Property

            <DisplayName("BMERKID_VALUE7")>
            Public Property BMERKID_VALUE7 As String
                Get
                    Return [Get](CType(_container, AKTEST21View).BMERKID_VALUE7Column)
                End Get
                Set(ByVal Value As String)
                    [Set](CType(_container, AKTEST21View).BMERKID_VALUE7Column, Value)
                End Set
            End Property

            <DisplayName("BMERKID_VALUE8")>
            Public Property BMERKID_VALUE8 As String
                Get
                    Return [Get](CType(_container, AKTEST21View).BMERKID_VALUE8Column)
                End Get
                Set(ByVal Value As String)
                    [Set](CType(_container, AKTEST21View).BMERKID_VALUE8Column, Value)
                End Set
            End Property

            <DisplayName("BMERKID_VALUE9")>
            Public Property BMERKID_VALUE9 As String
                Get
                    Return [Get](CType(_container, AKTEST21View).BMERKID_VALUE9Column)
                End Get
                Set(ByVal Value As String)
                    [Set](CType(_container, AKTEST21View).BMERKID_VALUE9Column, Value)
                End Set
            End Property

            <DisplayName("BMERKID_VALUE10")>
            Public Property BMERKID_VALUE10 As String
                Get
                    Return [Get](CType(_container, AKTEST21View).BMERKID_VALUE10Column)
                End Get
                Set(ByVal Value As String)
                    [Set](CType(_container, AKTEST21View).BMERKID_VALUE10Column, Value)
                End Set
            End Property

            <DisplayName("BMERKID_VALUE11")>
            Public Property BMERKID_VALUE11 As String
                Get
                    Return [Get](CType(_container, AKTEST21View).BMERKID_VALUE11Column)
                End Get
                Set(ByVal Value As String)
                    [Set](CType(_container, AKTEST21View).BMERKID_VALUE11Column, Value)
                End Set
            End Property

            ''' <summary>
            ''' The last property, matching VALUE12, which CreateColumns adds last to the view.
            ''' </summary>
            <DisplayName("BMERKID_VALUE12")>
            Public Property BMERKID_VALUE12 As String
                Get
                    Return [Get](CType(_container, AKTEST21View).BMERKID_VALUE12Column)
                End Get
                Set(ByVal Value As String)
                    [Set](CType(_container, AKTEST21View).BMERKID_VALUE12Column, Value)
                End Set
            End Property

        End Class
    End Class
End Namespace
