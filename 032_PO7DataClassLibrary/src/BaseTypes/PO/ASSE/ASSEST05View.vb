' Joins a main table, ASSEST05, with two child tables, SIGNADRSFUNCTION and SIGNADRSID, into one
' flat view of eleven columns. Each child row points at its main row by holding the main row's
' PKEY in REFPKEY, and the main table's parent-aware constructor creates both child tables and the
' two relations on that pairing. CreateColumns fetches the three tables by name from _tables and
' maps the main SIGN column plus five value columns from each child into view columns. NewRow
' wraps each table row in an ASSEST05RowView, whose properties read and write through those view
' columns. On the table side, ASSEST05Row finds or creates its single child row per child table on
' demand and keeps VALUEDB and VALUE in step when its SIGNADRSFUNCTION or SIGNADRSID property is
' set.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Common.CommonFunctions

Namespace BaseTypes.PO.ASSE


    Partial Public Class ASSEST05View
        Inherits ObroFen.Data.Specialized.ModelView

#Region "ModelView Column declaration"

        ''' <summary>
        ''' View column for the main table's SIGN value. CreateColumns builds it together with the
        ''' ten child columns, so it is Nothing until that override has run.
        ''' </summary>
        Protected _ASSEST05_SIGNColumn As ModelColumn(Of Integer, Integer)

        ''' <summary>
        ''' Five view columns over the SIGNADRSFUNCTION child's VALUE, VALUEFIC, VALUEQMODE,
        ''' VALUEINFOCONDPARAM and VALUEDB columns. The row view labels VALUEDB as SIGNADRSFUNCTION
        ''' and VALUE as SIGNADRSFUNCTION_DESC.
        ''' </summary>
        Protected _SIGNADRSFUNCTION_VALUEColumn As ModelColumn(Of String, String)
        Protected _SIGNADRSFUNCTION_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _SIGNADRSFUNCTION_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _SIGNADRSFUNCTION_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _SIGNADRSFUNCTION_VALUEDBColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' Same five columns taken from the SIGNADRSID child table. They are kept apart from the
        ''' function set by the SIGNADRSID_ prefix, because both child tables have identical column
        ''' names.
        ''' </summary>
        Protected _SIGNADRSID_VALUEColumn As ModelColumn(Of String, String)
        Protected _SIGNADRSID_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _SIGNADRSID_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _SIGNADRSID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _SIGNADRSID_VALUEDBColumn As ModelColumn(Of String, String)

#End Region

#Region "constructors"

        ''' <summary>
        ''' Builds a view over a whole ASSEST05Table with no parent row. CreateView takes this path
        ''' when parentRow is Nothing. All five constructors pass the same view name, ASSE_ASSEST05,
        ''' to the base.
        ''' </summary>
        Public Sub New(mt As ASSEST05Table)
            MyBase.New("ASSE_ASSEST05", mt)
        End Sub

        ''' <summary>
        ''' Builds a view scoped to one parent row through the given relation. The four parent-row
        ''' overloads forward identical arguments and differ only in the parent type they accept.
        ''' CreateView picks one by the runtime type of the parent.
        ''' </summary>
        Public Sub New(parentRow As ASSEView.ASSERowView, relation As ModelRelation)
            MyBase.New("ASSE_ASSEST05", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Accepts the plain table row of the ASSE parent rather than its row view.
        ''' </summary>
        Public Sub New(parentRow As ASSEView.ASSETable.ASSERow, relation As ModelRelation)
            MyBase.New("ASSE_ASSEST05", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Accepts a row view of this same type as parent, so an ASSEST05View can be nested under
        ''' an ASSEST05 row.
        ''' </summary>
        Public Sub New(parentRow As ASSEST05RowView, relation As ModelRelation)
            MyBase.New("ASSE_ASSEST05", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Accepts a plain ASSEST05 table row as parent. It is the last overload CreateView tries
        ''' before falling back to the base.
        ''' </summary>
        Public Sub New(parentRow As ASSEST05Table.ASSEST05Row, relation As ModelRelation)
            MyBase.New("ASSE_ASSEST05", parentRow, relation)
        End Sub

#End Region

#Region "CreateColumns"

        ''' <summary>
        ''' Looks up the three tables by name in _tables, which must hold ASSEST05, SIGNADRSFUNCTION
        ''' and SIGNADRSID with exactly these types, or the DirectCast throws. It then builds one
        ''' view column per source column and adds each to Columns in a fixed order: SIGN first,
        ''' then the five function columns, then the five id columns. That order sets each column's
        ''' position.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            Dim MainTable = DirectCast(_tables.Value("ASSEST05"), ASSEST05Table)
            Dim FunctionTable = DirectCast(_tables.Value("SIGNADRSFUNCTION"), SIGNADRSFUNCTIONTable)
            Dim IdTable = DirectCast(_tables.Value("SIGNADRSID"), SIGNADRSIDTable)
            ' Only the SIGN column gets two extra constructor arguments, Nothing and 0. The 0
            ' matches the value ASSEST05Table passes when it creates its own SIGN column.
            _ASSEST05_SIGNColumn = New ModelColumn(Of Integer, Integer)("ASSEST05_SIGN", MainTable.SIGNColumn, Nothing, 0)
            Me.Columns.Add(_ASSEST05_SIGNColumn)
            ' Each view column name joins the child table name and the source column name with an
            ' underscore. This keeps names unique even though both children expose VALUE,
            ' VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB.
            _SIGNADRSFUNCTION_VALUEColumn = New ModelColumn(Of String, String)("SIGNADRSFUNCTION_VALUE", FunctionTable.VALUEColumn)
            Me.Columns.Add(_SIGNADRSFUNCTION_VALUEColumn)
            _SIGNADRSFUNCTION_VALUEFICColumn = New ModelColumn(Of String, String)("SIGNADRSFUNCTION_VALUEFIC", FunctionTable.VALUEFICColumn)
            Me.Columns.Add(_SIGNADRSFUNCTION_VALUEFICColumn)
            _SIGNADRSFUNCTION_VALUEQMODEColumn = New ModelColumn(Of String, String)("SIGNADRSFUNCTION_VALUEQMODE", FunctionTable.VALUEQMODEColumn)
            Me.Columns.Add(_SIGNADRSFUNCTION_VALUEQMODEColumn)
            _SIGNADRSFUNCTION_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("SIGNADRSFUNCTION_VALUEINFOCONDPARAM", FunctionTable.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(_SIGNADRSFUNCTION_VALUEINFOCONDPARAMColumn)
            _SIGNADRSFUNCTION_VALUEDBColumn = New ModelColumn(Of String, String)("SIGNADRSFUNCTION_VALUEDB", FunctionTable.VALUEDBColumn)
            Me.Columns.Add(_SIGNADRSFUNCTION_VALUEDBColumn)
            ' The id block repeats the function block against IdTable. Adding a column means
            ' creating it, adding it to Columns here, and giving it a field, an accessor and a
            ' row-view property.
            _SIGNADRSID_VALUEColumn = New ModelColumn(Of String, String)("SIGNADRSID_VALUE", IdTable.VALUEColumn)
            Me.Columns.Add(_SIGNADRSID_VALUEColumn)
            _SIGNADRSID_VALUEFICColumn = New ModelColumn(Of String, String)("SIGNADRSID_VALUEFIC", IdTable.VALUEFICColumn)
            Me.Columns.Add(_SIGNADRSID_VALUEFICColumn)
            _SIGNADRSID_VALUEQMODEColumn = New ModelColumn(Of String, String)("SIGNADRSID_VALUEQMODE", IdTable.VALUEQMODEColumn)
            Me.Columns.Add(_SIGNADRSID_VALUEQMODEColumn)
            _SIGNADRSID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("SIGNADRSID_VALUEINFOCONDPARAM", IdTable.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(_SIGNADRSID_VALUEINFOCONDPARAMColumn)
            _SIGNADRSID_VALUEDBColumn = New ModelColumn(Of String, String)("SIGNADRSID_VALUEDB", IdTable.VALUEDBColumn)
            Me.Columns.Add(_SIGNADRSID_VALUEDBColumn)
        End Sub

#End Region

#Region "Column access"

        ''' <summary>
        ''' Accessors return the columns created in CreateColumns and give Nothing before that runs.
        ''' ASSEST05RowView reads and writes every property through them.
        ''' </summary>
        Public ReadOnly Property ASSEST05_SIGNColumn As ModelColumn(Of Integer, Integer)
            Get
                Return _ASSEST05_SIGNColumn
            End Get
        End Property

        ''' <summary>
        ''' Backs the row-view property that is shown under the display name SIGNADRSFUNCTION_DESC.
        ''' </summary>
        Public ReadOnly Property SIGNADRSFUNCTION_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _SIGNADRSFUNCTION_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property SIGNADRSFUNCTION_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _SIGNADRSFUNCTION_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property SIGNADRSFUNCTION_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _SIGNADRSFUNCTION_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property SIGNADRSFUNCTION_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _SIGNADRSFUNCTION_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        ''' <summary>
        ''' Backs the row-view property shown as SIGNADRSFUNCTION. It carries VALUEDB, the column
        ''' that ASSEST05Row treats as the stored value of SIGNADRSFUNCTION.
        ''' </summary>
        Public ReadOnly Property SIGNADRSFUNCTION_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _SIGNADRSFUNCTION_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' Backs the row-view property shown under the display name SIGNADRSID_DESC.
        ''' </summary>
        Public ReadOnly Property SIGNADRSID_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _SIGNADRSID_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property SIGNADRSID_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _SIGNADRSID_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property SIGNADRSID_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _SIGNADRSID_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property SIGNADRSID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _SIGNADRSID_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        ''' <summary>
        ''' Backs the row-view property shown as SIGNADRSID. It carries the id child's VALUEDB.
        ''' </summary>
        Public ReadOnly Property SIGNADRSID_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _SIGNADRSID_VALUEDBColumn
            End Get
        End Property


#End Region

#Region "NewRow Method"

        ''' <summary>
        ''' Wraps a base row in an ASSEST05RowView owned by this view. The DirectCast throws unless
        ''' innerRow is an ASSEST05Table.ASSEST05Row, so only rows of that table may reach this
        ''' override.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New ASSEST05RowView(Me, DirectCast(innerRow, ASSEST05Table.ASSEST05Row))
        End Function

        ''' <summary>
        ''' Reports the row-view type and agrees with the type NewRow creates, so type-based
        ''' consumers see the same class the view actually produces.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(ASSEST05View.ASSEST05RowView)
            End Get
        End Property

#End Region

#Region "ASSEST05Table class definition"

        ''' <summary>
        ''' Main table with seven columns and TableKind Main. Its public constructor also creates
        ''' the two child tables and relates this table's PKEY to each child's REFPKEY. The
        ''' parameterless constructor, used here by Clone, builds the columns alone.
        ''' </summary>
        Public Class ASSEST05Table
            Inherits ObroFen.Data.Specialized.ModelTable
            ''' <summary>
            ''' Primary key. InitRow fills it with the row identifier when a row is created, and
            ''' both child relations and both child lookups match on it.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly USERDATZUIDBERColumn As ModelColumn(Of String)
            Public ReadOnly USERDATAENIDBERColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            Public ReadOnly SIGNColumn As ModelColumn(Of Integer)

#Region "Locator Methods"

            ''' <summary>
            ''' Builds the columns and calls InitClass, but creates no child tables and no
            ''' relations. Clone hands an instance made this way to InitClone.
            ''' </summary>
            Protected Sub New()
                MyBase.New("ASSEST05")
                PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER")
                USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER")
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN")
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                SIGNColumn = New ModelColumn(Of Integer)("SIGN", 0)
                ' AddColumns must come after the field assignments because it adds those fields to
                ' Columns, and they are Nothing before being set.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Parent-aware construction runs in a fixed sequence: columns, then child tables, then
            ''' the two relations, then InitClass.
            ''' </summary>
            Public Sub New(parentTable As ASSEView.ASSETable)
                MyBase.New("ASSEST05", parentTable)
                PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER")
                USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER")
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN")
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                SIGNColumn = New ModelColumn(Of Integer)("SIGN", 0)
                AddColumns()
                ' CreateChildTables runs before the relations because the next two lines look up
                ' each child's REFPKEY column by child table name.
                CreateChildTables()
                ' Each relation pairs a row's PKEY with the child rows whose REFPKEY equals it.
                ' SIGNADRSFUNCTION_Row and SIGNADRSID_Row rely on the same pairing when they
                ' search or create child rows.
                Me.CreateRelation("ASSEST05_SIGNADRSFUNCTION", Me.Columns.Column("PKEY"), Me.Column("SIGNADRSFUNCTION", "REFPKEY"), True)
                Me.CreateRelation("ASSEST05_SIGNADRSID", Me.Columns.Column("PKEY"), Me.Column("SIGNADRSID", "REFPKEY"), True)
                ' InitClass runs only after columns, child tables and relations all exist. It is
                ' the same closing step as in the parameterless constructor.
                InitClass()
            End Sub

            ''' <summary>
            ''' Clones through InitClone, starting from the parameterless constructor. This override
            ''' itself creates no child tables or relations for the copy.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New ASSEST05Table())
            End Function

#End Region

#Region "ColumnAdd"

            ''' <summary>
            ''' Adds the seven columns in one fixed order that both constructors share. A new column
            ''' needs a field, an assignment in each constructor and a line here.
            ''' </summary>
            Protected Sub AddColumns()
                Me.Columns.Add(PKEYColumn)
                Me.Columns.Add(USERDATZUIDBERColumn)
                Me.Columns.Add(USERDATAENIDBERColumn)
                Me.Columns.Add(REFPKEYColumn)
                Me.Columns.Add(REFPKEYMAINColumn)
                Me.Columns.Add(IDXColumn)
                Me.Columns.Add(SIGNColumn)
            End Sub

#End Region

#Region "CreateChildTables"

            ''' <summary>
            ''' Creates one SIGNADRSFUNCTION table and one SIGNADRSID table, each given this table
            ''' as parent. The locals are not used afterward. Being Overridable, a derived table can
            ''' replace this step, but the relations created next still expect both child names.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                Dim functionTable As New SIGNADRSFUNCTIONTable(Me)
                Dim idTable As New SIGNADRSIDTable(Me)
            End Sub

            ''' <summary>
            ''' Chooses the view constructor from parentRow's runtime type. Nothing gives a
            ''' whole-table view, the four known parent types give a scoped view, and the first
            ''' matching TypeOf test wins.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New ASSEST05View(Me)
                ElseIf TypeOf parentRow Is ASSEView.ASSERowView Then
                    Return New ASSEST05View(DirectCast(parentRow, ASSEView.ASSERowView), parentRelation)
                ElseIf TypeOf parentRow Is ASSEView.ASSETable.ASSERow Then
                    Return New ASSEST05View(DirectCast(parentRow, ASSEView.ASSETable.ASSERow), parentRelation)
                ElseIf TypeOf parentRow Is ASSEST05View.ASSEST05RowView Then
                    Return New ASSEST05View(DirectCast(parentRow, ASSEST05View.ASSEST05RowView), parentRelation)
                ElseIf TypeOf parentRow Is ASSEST05View.ASSEST05Table.ASSEST05Row Then
                    Return New ASSEST05View(DirectCast(parentRow, ASSEST05View.ASSEST05Table.ASSEST05Row), parentRelation)
                Else
                    ' Any other parent type goes to the base implementation instead of failing
                    ' here.
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

#End Region

#Region "InitRow"

            ''' <summary>
            ''' Seeds the primary key of each new row with its RowIdentifier. A row therefore has a
            ''' PKEY before any child lookup uses that PKEY as a REFPKEY value.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

#End Region

#Region "NewRow"

            ''' <summary>
            ''' Returns a new row with PKEY already set by InitRow. It does not add the row to the
            ''' table; the child lookups below call AddRow separately for that.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New ASSEST05Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(ASSEST05Row)
                End Get
            End Property

            ''' <summary>
            ''' Reports this table as Main; both child tables report Child.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Main
                End Get
            End Property

#End Region

#Region "ASSEST05Row class definition"

            ''' <summary>
            ''' Typed row over ASSEST05Table. Every property casts _container to ASSEST05Table, so
            ''' using one on a row held by another table type throws.
            ''' </summary>
            Public Class ASSEST05Row
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As ASSEST05Table)
                    MyBase.New(table)
                End Sub

#Region "Properties"

                ''' <summary>
                ''' Values go through the base [Get] and [Set] with the matching column object; the
                ''' brackets only escape the Get and Set keywords.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return [Get](DirectCast(_container, ASSEST05Table).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, ASSEST05Table).PKEYColumn, value)
                    End Set
                End Property

                Public Property USERDATZUIDBER As String
                    Get
                        Return [Get](DirectCast(_container, ASSEST05Table).USERDATZUIDBERColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, ASSEST05Table).USERDATZUIDBERColumn, value)
                    End Set
                End Property

                Public Property USERDATAENIDBER As String
                    Get
                        Return [Get](DirectCast(_container, ASSEST05Table).USERDATAENIDBERColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, ASSEST05Table).USERDATAENIDBERColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](DirectCast(_container, ASSEST05Table).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, ASSEST05Table).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEYMAIN As String
                    Get
                        Return [Get](DirectCast(_container, ASSEST05Table).REFPKEYMAINColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, ASSEST05Table).REFPKEYMAINColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return [Get](DirectCast(_container, ASSEST05Table).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](DirectCast(_container, ASSEST05Table).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The same value the view exposes as ASSEST05_SIGN, through the SIGN mapping in
                ''' CreateColumns.
                ''' </summary>
                Public Property SIGN As Integer
                    Get
                        Return [Get](DirectCast(_container, ASSEST05Table).SIGNColumn)
                    End Get
                    Set(value As Integer)
                        [Set](DirectCast(_container, ASSEST05Table).SIGNColumn, value)
                    End Set
                End Property
#End Region

#Region "Child Tables"

                ''' <summary>
                ''' Returns the function child row for this row and creates it on first use. It
                ''' searches the REFPKEY index for this PKEY and returns the first hit; with no hit
                ''' it builds, fills and adds a new row. Merely reading this property can therefore
                ''' add a row to the child table.
                ''' </summary>
                Public ReadOnly Property SIGNADRSFUNCTION_Row As SIGNADRSFUNCTIONTable.SIGNADRSFUNCTIONRow
                    Get
                        Dim ta = DirectCast(GetSafeChildTableProperties("SIGNADRSFUNCTION"), SIGNADRSFUNCTIONTable)
                        ' When several child rows share this PKEY, only rows(0) is ever returned,
                        ' and the others are not touched.
                        Dim rows = ta.IndexContainer.GetIndex(ta.REFPKEYColumn).Rows(PKEY)
                        If rows.Count <> 0 Then Return DirectCast(rows(0), SIGNADRSFUNCTIONTable.SIGNADRSFUNCTIONRow)
                        ' The new row's PKEY, first set by InitRow to its RowIdentifier, is
                        ' replaced by a fresh GUID in format N, which is 32 hex digits with no
                        ' hyphens. REFPKEY then ties the row back to this one.
                        Dim result = DirectCast(ta.NewRow(), SIGNADRSFUNCTIONTable.SIGNADRSFUNCTIONRow)
                        result.PKEY = Guid.NewGuid.ToString("N")
                        result.REFPKEY = PKEY
                        ' Without AddRow the new row would be returned to the caller but not
                        ' stored in the child table.
                        ta.AddRow(result)
                        Return result

                    End Get
                End Property

                ''' <summary>
                ''' The getter returns the child's VALUEDB. The setter writes the new string to both
                ''' VALUEDB and VALUE, but only when Compare.String finds it differs from VALUEDB.
                ''' Example: with VALUEDB "A", setting "A" changes nothing, while setting "B" sets
                ''' both columns to "B". Either access creates the child row if it is missing.
                ''' </summary>
                Public Property SIGNADRSFUNCTION As String
                    Get
                        Return SIGNADRSFUNCTION_Row.VALUEDB
                    End Get
                    Set(Value As String)
                        With SIGNADRSFUNCTION_Row
                            ' The test looks at VALUEDB only. If VALUE has drifted from VALUEDB
                            ' and the new value equals VALUEDB, VALUE keeps its old content.
                            If Not Compare.String(.VALUEDB, Value) Then
                                .VALUEDB = Value
                                .VALUE = Value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Returns the child's VALUE, which the setter above keeps equal to VALUEDB. Direct
                ''' writes to the child row's VALUE can make the two differ.
                ''' </summary>
                Public ReadOnly Property SIGNADRSFUNCTION_DESC As String
                    Get
                        Return SIGNADRSFUNCTION_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' The same find-or-create lookup as SIGNADRSFUNCTION_Row, run against the
                ''' SIGNADRSID child table through its own REFPKEY index.
                ''' </summary>
                Public ReadOnly Property SIGNADRSID_Row As SIGNADRSIDTable.SIGNADRSIDRow
                    Get
                        Dim ta = DirectCast(GetSafeChildTableProperties("SIGNADRSID"), SIGNADRSIDTable)
                        Dim rows = ta.IndexContainer.GetIndex(ta.REFPKEYColumn).Rows(PKEY)
                        If rows.Count <> 0 Then Return DirectCast(rows(0), SIGNADRSIDTable.SIGNADRSIDRow)
                        Dim result = DirectCast(ta.NewRow(), SIGNADRSIDTable.SIGNADRSIDRow)
                        ' A created id row likewise gets a new format-N GUID as PKEY, overriding
                        ' the RowIdentifier from InitRow.
                        result.PKEY = Guid.NewGuid.ToString("N")
                        result.REFPKEY = PKEY
                        ta.AddRow(result)
                        Return result

                    End Get
                End Property

                ''' <summary>
                ''' Mirrors SIGNADRSFUNCTION. Reads return VALUEDB, and a differing write sets
                ''' VALUEDB and VALUE together.
                ''' </summary>
                Public Property SIGNADRSID As String
                    Get
                        Return SIGNADRSID_Row.VALUEDB
                    End Get
                    Set(Value As String)
                        With SIGNADRSID_Row
                            ' Only VALUEDB is compared, so an equal value leaves a diverged VALUE
                            ' as it is.
                            If Not Compare.String(.VALUEDB, Value) Then
                                .VALUEDB = Value
                                .VALUE = Value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Returns the id child's VALUE, normally equal to VALUEDB after a write through
                ''' SIGNADRSID.
                ''' </summary>
                Public ReadOnly Property SIGNADRSID_DESC As String
                    Get
                        Return SIGNADRSID_Row.VALUE
                    End Get
                End Property


#End Region


            End Class

#End Region

        End Class

#End Region

#Region "SIGNADRSFUNCTIONTable class definition"

        ''' <summary>
        ''' Child table with eight columns and TableKind Child. Each row points at its ASSEST05
        ''' owner through REFPKEY, and VALUEDB and VALUE carry the values ASSEST05Row reads as
        ''' SIGNADRSFUNCTION and SIGNADRSFUNCTION_DESC.
        ''' </summary>
        Public Class SIGNADRSFUNCTIONTable
            Inherits ObroFen.Data.Specialized.ModelTable
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

#Region "Locator Methods"

            ''' <summary>
            ''' Builds the columns without a parent table. Clone passes this instance to InitClone.
            ''' </summary>
            Protected Sub New()
                MyBase.New("SIGNADRSFUNCTION")
                PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Attaches to an ASSEST05Table parent. Unlike that parent, it creates no child tables
            ''' or relations of its own.
            ''' </summary>
            Public Sub New(parentTable As ASSEST05Table)
                MyBase.New("SIGNADRSFUNCTION", parentTable)
                PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New SIGNADRSFUNCTIONTable())
            End Function

#End Region

#Region "ColumnAdd"

            ''' <summary>
            ''' Adds the eight columns in a fixed order, shared by both constructors.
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

#End Region

#Region "InitRow"

            ''' <summary>
            ''' Sets PKEY to the RowIdentifier. Rows created by ASSEST05Row.SIGNADRSFUNCTION_Row
            ''' then get a GUID written over it.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

#End Region

#Region "NewRow"

            ''' <summary>
            ''' Returns an initialised row that is not yet added. ASSEST05Row adds it with AddRow
            ''' after setting PKEY and REFPKEY.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New SIGNADRSFUNCTIONRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(SIGNADRSFUNCTIONRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Child
                End Get
            End Property

#End Region

#Region "SIGNADRSFUNCTIONRow class definition"

            ''' <summary>
            ''' Typed row over SIGNADRSFUNCTIONTable. Its properties cast _container to that table
            ''' type.
            ''' </summary>
            Public Class SIGNADRSFUNCTIONRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As SIGNADRSFUNCTIONTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return [Get](DirectCast(_container, SIGNADRSFUNCTIONTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, SIGNADRSFUNCTIONTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Holds the PKEY of the owning ASSEST05 row and is the column the parent's index
                ''' lookup searches.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return [Get](DirectCast(_container, SIGNADRSFUNCTIONTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, SIGNADRSFUNCTIONTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return [Get](DirectCast(_container, SIGNADRSFUNCTIONTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](DirectCast(_container, SIGNADRSFUNCTIONTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return [Get](DirectCast(_container, SIGNADRSFUNCTIONTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, SIGNADRSFUNCTIONTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](DirectCast(_container, SIGNADRSFUNCTIONTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, SIGNADRSFUNCTIONTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](DirectCast(_container, SIGNADRSFUNCTIONTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, SIGNADRSFUNCTIONTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](DirectCast(_container, SIGNADRSFUNCTIONTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, SIGNADRSFUNCTIONTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Written by ASSEST05Row.SIGNADRSFUNCTION together with VALUE. It is also the
                ''' column that setter compares against.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return [Get](DirectCast(_container, SIGNADRSFUNCTIONTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, SIGNADRSFUNCTIONTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class

#End Region

        End Class

#End Region

#Region "SIGNADRSIDTable class definition"

        ''' <summary>
        ''' Same layout and behavior as SIGNADRSFUNCTIONTable under the name SIGNADRSID. ASSEST05Row
        ''' reads its VALUEDB as SIGNADRSID and its VALUE as SIGNADRSID_DESC.
        ''' </summary>
        Public Class SIGNADRSIDTable
            Inherits ObroFen.Data.Specialized.ModelTable
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

#Region "Locator Methods"

            ''' <summary>
            ''' Builds the columns without a parent. Clone uses this path.
            ''' </summary>
            Protected Sub New()
                MyBase.New("SIGNADRSID")
                PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Attaches to an ASSEST05Table parent and adds no relations of its own.
            ''' </summary>
            Public Sub New(parentTable As ASSEST05Table)
                MyBase.New("SIGNADRSID", parentTable)
                PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New SIGNADRSIDTable())
            End Function

#End Region

#Region "ColumnAdd"

            ''' <summary>
            ''' Column order here mirrors SIGNADRSFUNCTIONTable.AddColumns.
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

#End Region

#Region "InitRow"

            ''' <summary>
            ''' Sets PKEY to the RowIdentifier. ASSEST05Row.SIGNADRSID_Row overwrites it with a GUID
            ''' for rows it creates.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

#End Region

#Region "NewRow"

            ''' <summary>
            ''' Returns an initialised row that is not added; the caller adds it after filling PKEY
            ''' and REFPKEY.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New SIGNADRSIDRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(SIGNADRSIDRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Child
                End Get
            End Property

#End Region

#Region "SIGNADRSIDRow class definition"

            ''' <summary>
            ''' Typed row over SIGNADRSIDTable. Each property casts _container to that table type.
            ''' </summary>
            Public Class SIGNADRSIDRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As SIGNADRSIDTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return [Get](DirectCast(_container, SIGNADRSIDTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, SIGNADRSIDTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Holds the owning ASSEST05 row's PKEY and is searched by SIGNADRSID_Row through
                ''' the REFPKEY index.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return [Get](DirectCast(_container, SIGNADRSIDTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, SIGNADRSIDTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return [Get](DirectCast(_container, SIGNADRSIDTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](DirectCast(_container, SIGNADRSIDTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return [Get](DirectCast(_container, SIGNADRSIDTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, SIGNADRSIDTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](DirectCast(_container, SIGNADRSIDTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, SIGNADRSIDTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](DirectCast(_container, SIGNADRSIDTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, SIGNADRSIDTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](DirectCast(_container, SIGNADRSIDTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, SIGNADRSIDTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Written together with VALUE by ASSEST05Row.SIGNADRSID, and compared there before
                ''' any write.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return [Get](DirectCast(_container, SIGNADRSIDTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, SIGNADRSIDTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class

#End Region

        End Class

#End Region


#Region "ASSEST05RowView class definition"

        Partial Public Class ASSEST05RowView
            Inherits ModelRowView

            ''' <summary>
            ''' DisplayName sets the label that System.ComponentModel consumers such as grids show
            ''' for this property. The value travels through the view's SIGN column.
            ''' </summary>
            <System.ComponentModel.DisplayName("SIGN")>
            Public Property ASSEST05_SIGN As Integer
                Get
                    ' _container is cast to ASSEST05View, so this row view must belong to that
                    ' view; NewRow guarantees this for the rows it creates.
                    Return [Get](DirectCast(_container, ASSEST05View).ASSEST05_SIGNColumn)
                End Get
                Set(value As Integer)
                    [Set](DirectCast(_container, ASSEST05View).ASSEST05_SIGNColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Labelled SIGNADRSFUNCTION_DESC to match ASSEST05Row, which exposes the same child
            ''' VALUE under that name.
            ''' </summary>
            <System.ComponentModel.DisplayName("SIGNADRSFUNCTION_DESC")>
            Public Property SIGNADRSFUNCTION_VALUE As String
                Get
                    Return [Get](DirectCast(_container, ASSEST05View).SIGNADRSFUNCTION_VALUEColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, ASSEST05View).SIGNADRSFUNCTION_VALUEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("SIGNADRSFUNCTION_VALUEFIC")>
            Public Property SIGNADRSFUNCTION_VALUEFIC As String
                Get
                    Return [Get](DirectCast(_container, ASSEST05View).SIGNADRSFUNCTION_VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, ASSEST05View).SIGNADRSFUNCTION_VALUEFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("SIGNADRSFUNCTION_VALUEQMODE")>
            Public Property SIGNADRSFUNCTION_VALUEQMODE As String
                Get
                    Return [Get](DirectCast(_container, ASSEST05View).SIGNADRSFUNCTION_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, ASSEST05View).SIGNADRSFUNCTION_VALUEQMODEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("SIGNADRSFUNCTION_VALUEINFOCONDPARAM")>
            Public Property SIGNADRSFUNCTION_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](DirectCast(_container, ASSEST05View).SIGNADRSFUNCTION_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, ASSEST05View).SIGNADRSFUNCTION_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Labelled SIGNADRSFUNCTION because this column carries VALUEDB. Unlike
            ''' ASSEST05Row.SIGNADRSFUNCTION, this setter writes only this one column and leaves
            ''' VALUE unchanged.
            ''' </summary>
            <System.ComponentModel.DisplayName("SIGNADRSFUNCTION")>
            Public Property SIGNADRSFUNCTION_VALUEDB As String
                Get
                    Return [Get](DirectCast(_container, ASSEST05View).SIGNADRSFUNCTION_VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, ASSEST05View).SIGNADRSFUNCTION_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Labelled SIGNADRSID_DESC because it carries the id child's VALUE.
            ''' </summary>
            <System.ComponentModel.DisplayName("SIGNADRSID_DESC")>
            Public Property SIGNADRSID_VALUE As String
                Get
                    Return [Get](DirectCast(_container, ASSEST05View).SIGNADRSID_VALUEColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, ASSEST05View).SIGNADRSID_VALUEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("SIGNADRSID_VALUEFIC")>
            Public Property SIGNADRSID_VALUEFIC As String
                Get
                    Return [Get](DirectCast(_container, ASSEST05View).SIGNADRSID_VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, ASSEST05View).SIGNADRSID_VALUEFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("SIGNADRSID_VALUEQMODE")>
            Public Property SIGNADRSID_VALUEQMODE As String
                Get
                    Return [Get](DirectCast(_container, ASSEST05View).SIGNADRSID_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, ASSEST05View).SIGNADRSID_VALUEQMODEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("SIGNADRSID_VALUEINFOCONDPARAM")>
            Public Property SIGNADRSID_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](DirectCast(_container, ASSEST05View).SIGNADRSID_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, ASSEST05View).SIGNADRSID_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Labelled SIGNADRSID because it carries VALUEDB. Writing here does not copy the value
            ''' into VALUE, as ASSEST05Row.SIGNADRSID does.
            ''' </summary>
            <System.ComponentModel.DisplayName("SIGNADRSID")>
            Public Property SIGNADRSID_VALUEDB As String
                Get
                    Return [Get](DirectCast(_container, ASSEST05View).SIGNADRSID_VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, ASSEST05View).SIGNADRSID_VALUEDBColumn, value)
                End Set
            End Property

        End Class

#End Region

    End Class

End Namespace
