' Two model tables and a view that joins them: WIDGST01Table, a child table under a WIDG table,
' and USERPARAMFICNTXTable, whose rows point back to a WIDGST01 row through REFPKEY. WIDGST01View
' takes both tables by name from _tables in CreateColumns and builds fifteen view columns: eight
' bound to WIDGST01 columns and seven bound to USERPARAMFICNTX columns. WIDGST01RowView reads and
' writes those view columns through its container. WIDGST01Table, when built with a parent WIDG
' table, creates the USERPARAMFICNTX child table and then a PKEY to REFPKEY relation to it.
' WIDGST01Row.USERPARAMFICNTX_Row looks up the linked row by an index on REFPKEY and adds one when
' none exists, so even reading its wrapper properties can add a row.
Imports ObroFen
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports PO7DataClassLibrary.BaseTypes.PO.WIDG.WIDGView.WIDGTable
Imports PO7DataClassLibrary.BaseTypes.PO.WIDG.WIDGST01View.USERPARAMFICNTXTable

Namespace BaseTypes.PO.WIDG
    Partial Public Class WIDGST01View
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' Backing fields for the view columns, assigned only in CreateColumns and Nothing until it
        ''' has run. The first eight wrap WIDGST01Table columns, and their names repeat the table
        ''' column names behind a WIDGST01_ prefix.
        ''' </summary>
        Protected _WIDGST01_USERPARAMFIQMODEColumn As ModelColumn(Of String, String)
        Protected _WIDGST01_USERPARAMIDColumn As ModelColumn(Of String, String)
        Protected _WIDGST01_USERPARAMINCOMBOBOXColumn As ModelColumn(Of Integer, Integer)
        Protected _WIDGST01_USERPARAMINFICONDPARAMColumn As ModelColumn(Of String, String)
        Protected _WIDGST01_USERPARAMREADONLYColumn As ModelColumn(Of Integer, Integer)
        Protected _WIDGST01_USERPARAMTOOLTIPColumn As ModelColumn(Of String, String)
        Protected _WIDGST01_USERPARAMTYPEColumn As ModelColumn(Of Integer, Integer)
        Protected _WIDGST01_USERPARAMVALUEColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' These seven wrap USERPARAMFICNTXTable columns behind a USERPARAMFICNTX_ prefix. The two
        ''' prefixes keep names such as WIDGST01_USERPARAMVALUE and USERPARAMFICNTX_VALUE apart
        ''' inside the one Columns collection.
        ''' </summary>
        Protected _USERPARAMFICNTX_VALUEColumn As ModelColumn(Of String, String)
        Protected _USERPARAMFICNTX_VALUE1Column As ModelColumn(Of String, String)
        Protected _USERPARAMFICNTX_VALUE2Column As ModelColumn(Of String, String)
        Protected _USERPARAMFICNTX_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _USERPARAMFICNTX_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _USERPARAMFICNTX_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _USERPARAMFICNTX_VALUEQMODEColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' Builds a view straight on a WIDGST01Table with no parent row. WIDGST01Table.CreateView
        ''' uses this constructor when its parentRow argument is Nothing.
        ''' </summary>
        Public Sub New(mt As WIDGST01Table)
            MyBase.New("WIDG_WIDGST01", mt)
        End Sub
        ''' <summary>
        ''' Parent is a row view of the WIDG view. CreateView picks this overload by the runtime
        ''' type of parentRow and passes parentRelation through unchanged.
        ''' </summary>
        Public Sub New(parentRow As WIDGView.WIDGRowView, relation As ModelRelation)
            MyBase.New("WIDG_WIDGST01", parentRow, relation)
        End Sub
        ''' <summary>
        ''' Parent is a plain WIDG table row rather than a row view. The German note in CreateView
        ''' marks this case as a data filter.
        ''' </summary>
        Public Sub New(parentRow As WIDGView.WIDGTable.WIDGRow, relation As ModelRelation)
            MyBase.New("WIDG_WIDGST01", parentRow, relation)
        End Sub
        ''' <summary>
        ''' Parent is itself a WIDGST01 row view, so one WIDGST01 view can be nested under a row of
        ''' another.
        ''' </summary>
        Public Sub New(parentRow As WIDGST01RowView, relation As ModelRelation)
            MyBase.New("WIDG_WIDGST01", parentRow, relation)
        End Sub
        ''' <summary>
        ''' Parent is a plain WIDGST01Row, the row counterpart of the overload above.
        ''' </summary>
        Public Sub New(parentRow As WIDGST01Table.WIDGST01Row, relation As ModelRelation)
            MyBase.New("WIDG_WIDGST01", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Fetches both model tables from _tables by name. It then creates each view column from a
        ''' view-level name and the matching table column, and adds it to Columns. CType throws
        ''' InvalidCastException if the entry under "WIDGST01" or "USERPARAMFICNTX" is some other
        ''' table type.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            Dim mtWIDGST01 = CType(_tables.Value("WIDGST01"), WIDGST01Table)
            Dim mtUserparamfic = CType(_tables.Value("USERPARAMFICNTX"), USERPARAMFICNTXTable)

            ' String columns pass Nothing as the last argument, while the Integer columns below
            ' pass 0. This matches the defaults that WIDGST01Table gives the same columns, for
            ' example USERPARAMINCOMBOBOX with 0.
            _WIDGST01_USERPARAMFIQMODEColumn = New ModelColumn(Of String, String)("WIDGST01_USERPARAMFIQMODE", mtWIDGST01.USERPARAMFIQMODEColumn, Nothing, Nothing)
            Me.Columns.Add(_WIDGST01_USERPARAMFIQMODEColumn)
            _WIDGST01_USERPARAMIDColumn = New ModelColumn(Of String, String)("WIDGST01_USERPARAMID", mtWIDGST01.USERPARAMIDColumn, Nothing, Nothing)
            Me.Columns.Add(_WIDGST01_USERPARAMIDColumn)
            ' First of the three Integer columns, along with USERPARAMREADONLY and USERPARAMTYPE.
            ' Each is built as ModelColumn(Of Integer, Integer) with 0 as its last argument.
            _WIDGST01_USERPARAMINCOMBOBOXColumn = New ModelColumn(Of Integer, Integer)("WIDGST01_USERPARAMINCOMBOBOX", mtWIDGST01.USERPARAMINCOMBOBOXColumn, Nothing, 0)
            Me.Columns.Add(_WIDGST01_USERPARAMINCOMBOBOXColumn)
            _WIDGST01_USERPARAMINFICONDPARAMColumn = New ModelColumn(Of String, String)("WIDGST01_USERPARAMINFICONDPARAM", mtWIDGST01.USERPARAMINFICONDPARAMColumn, Nothing, Nothing)
            Me.Columns.Add(_WIDGST01_USERPARAMINFICONDPARAMColumn)
            _WIDGST01_USERPARAMREADONLYColumn = New ModelColumn(Of Integer, Integer)("WIDGST01_USERPARAMREADONLY", mtWIDGST01.USERPARAMREADONLYColumn, Nothing, 0)
            Me.Columns.Add(_WIDGST01_USERPARAMREADONLYColumn)
            _WIDGST01_USERPARAMTOOLTIPColumn = New ModelColumn(Of String, String)("WIDGST01_USERPARAMTOOLTIP", mtWIDGST01.USERPARAMTOOLTIPColumn, Nothing, Nothing)
            Me.Columns.Add(_WIDGST01_USERPARAMTOOLTIPColumn)
            _WIDGST01_USERPARAMTYPEColumn = New ModelColumn(Of Integer, Integer)("WIDGST01_USERPARAMTYPE", mtWIDGST01.USERPARAMTYPEColumn, Nothing, 0)
            Me.Columns.Add(_WIDGST01_USERPARAMTYPEColumn)
            ' Only eight of WIDGST01Table's fourteen columns are exposed. PKEY, USERDATZUIDBER,
            ' USERDATAENIDBER, REFPKEY, REFPKEYMAIN and IDX have no view column, so row views
            ' cannot reach them through this view.
            _WIDGST01_USERPARAMVALUEColumn = New ModelColumn(Of String, String)("WIDGST01_USERPARAMVALUE", mtWIDGST01.USERPARAMVALUEColumn, Nothing, Nothing)
            Me.Columns.Add(_WIDGST01_USERPARAMVALUEColumn)
            ' From here the columns come from the USERPARAMFICNTX table. Seven of its ten columns
            ' are exposed, leaving out PKEY, REFPKEY and IDX, which carry the link back to
            ' WIDGST01.
            _USERPARAMFICNTX_VALUEColumn = New ModelColumn(Of String, String)("USERPARAMFICNTX_VALUE", mtUserparamfic.VALUEColumn, Nothing, Nothing)
            Me.Columns.Add(_USERPARAMFICNTX_VALUEColumn)
            _USERPARAMFICNTX_VALUE1Column = New ModelColumn(Of String, String)("USERPARAMFICNTX_VALUE1", mtUserparamfic.VALUE1Column, Nothing, Nothing)
            Me.Columns.Add(_USERPARAMFICNTX_VALUE1Column)
            _USERPARAMFICNTX_VALUE2Column = New ModelColumn(Of String, String)("USERPARAMFICNTX_VALUE2", mtUserparamfic.VALUE2Column, Nothing, Nothing)
            Me.Columns.Add(_USERPARAMFICNTX_VALUE2Column)
            _USERPARAMFICNTX_VALUEDBColumn = New ModelColumn(Of String, String)("USERPARAMFICNTX_VALUEDB", mtUserparamfic.VALUEDBColumn, Nothing, Nothing)
            Me.Columns.Add(_USERPARAMFICNTX_VALUEDBColumn)
            _USERPARAMFICNTX_VALUEFICColumn = New ModelColumn(Of String, String)("USERPARAMFICNTX_VALUEFIC", mtUserparamfic.VALUEFICColumn, Nothing, Nothing)
            Me.Columns.Add(_USERPARAMFICNTX_VALUEFICColumn)
            _USERPARAMFICNTX_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("USERPARAMFICNTX_VALUEINFOCONDPARAM", mtUserparamfic.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Me.Columns.Add(_USERPARAMFICNTX_VALUEINFOCONDPARAMColumn)
            _USERPARAMFICNTX_VALUEQMODEColumn = New ModelColumn(Of String, String)("USERPARAMFICNTX_VALUEQMODE", mtUserparamfic.VALUEQMODEColumn, Nothing, Nothing)
            Me.Columns.Add(_USERPARAMFICNTX_VALUEQMODEColumn)
        End Sub

        ''' <summary>
        ''' Read-only accessors over the backing fields. They return Nothing if read before
        ''' CreateColumns has filled the fields. WIDGST01RowView reaches every column through these
        ''' properties.
        ''' </summary>
        Public ReadOnly Property WIDGST01_USERPARAMFIQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _WIDGST01_USERPARAMFIQMODEColumn
            End Get
        End Property
        Public ReadOnly Property WIDGST01_USERPARAMIDColumn As ModelColumn(Of String, String)
            Get
                Return _WIDGST01_USERPARAMIDColumn
            End Get
        End Property
        Public ReadOnly Property WIDGST01_USERPARAMINCOMBOBOXColumn As ModelColumn(Of Integer, Integer)
            Get
                Return _WIDGST01_USERPARAMINCOMBOBOXColumn
            End Get
        End Property
        Public ReadOnly Property WIDGST01_USERPARAMINFICONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _WIDGST01_USERPARAMINFICONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property WIDGST01_USERPARAMREADONLYColumn As ModelColumn(Of Integer, Integer)
            Get
                Return _WIDGST01_USERPARAMREADONLYColumn
            End Get
        End Property
        Public ReadOnly Property WIDGST01_USERPARAMTOOLTIPColumn As ModelColumn(Of String, String)
            Get
                Return _WIDGST01_USERPARAMTOOLTIPColumn
            End Get
        End Property
        Public ReadOnly Property WIDGST01_USERPARAMTYPEColumn As ModelColumn(Of Integer, Integer)
            Get
                Return _WIDGST01_USERPARAMTYPEColumn
            End Get
        End Property
        Public ReadOnly Property WIDGST01_USERPARAMVALUEColumn As ModelColumn(Of String, String)
            Get
                Return _WIDGST01_USERPARAMVALUEColumn
            End Get
        End Property
        ''' <summary>
        ''' Accessors for the USERPARAMFICNTX-based columns. The row view's setters write through
        ''' these columns, and that path does not apply the VALUEDB and VALUE coupling done by
        ''' WIDGST01Row.USERPARAMFICNTX.
        ''' </summary>
        Public ReadOnly Property USERPARAMFICNTX_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _USERPARAMFICNTX_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property USERPARAMFICNTX_VALUE1Column As ModelColumn(Of String, String)
            Get
                Return _USERPARAMFICNTX_VALUE1Column
            End Get
        End Property
        Public ReadOnly Property USERPARAMFICNTX_VALUE2Column As ModelColumn(Of String, String)
            Get
                Return _USERPARAMFICNTX_VALUE2Column
            End Get
        End Property
        Public ReadOnly Property USERPARAMFICNTX_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _USERPARAMFICNTX_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property USERPARAMFICNTX_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _USERPARAMFICNTX_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property USERPARAMFICNTX_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _USERPARAMFICNTX_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property USERPARAMFICNTX_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _USERPARAMFICNTX_VALUEQMODEColumn
            End Get
        End Property
        ''' <summary>
        ''' Wraps a table row in a WIDGST01RowView bound to this view. The CType throws
        ''' InvalidCastException if innerRow is not a WIDGST01Row, for example if a
        ''' USERPARAMFICNTXRow is passed.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New WIDGST01RowView(Me, CType(innerRow, WIDGST01Table.WIDGST01Row))
        End Function
        ''' <summary>
        ''' Reports the same type that NewRow builds, so the two must change together.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(WIDGST01RowView)
            End Get
        End Property
        ''' <summary>
        ''' Model table named "WIDGST01". It defines fourteen columns, PKEY as primary key, and,
        ''' when created under a WIDG table, a USERPARAMFICNTX child table.
        ''' </summary>
        Public Class WIDGST01Table
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Public ReadOnly fields, assigned in both constructors before AddColumns puts them
            ''' into Columns. The row properties of WIDGST01Row read them through _container.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly USERDATZUIDBERColumn As ModelColumn(Of String)
            Public ReadOnly USERDATAENIDBERColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            Public ReadOnly USERPARAMIDColumn As ModelColumn(Of String)
            Public ReadOnly USERPARAMVALUEColumn As ModelColumn(Of String)
            Public ReadOnly USERPARAMTOOLTIPColumn As ModelColumn(Of String)
            Public ReadOnly USERPARAMREADONLYColumn As ModelColumn(Of Integer)
            Public ReadOnly USERPARAMTYPEColumn As ModelColumn(Of Integer)
            Public ReadOnly USERPARAMFIQMODEColumn As ModelColumn(Of String)
            Public ReadOnly USERPARAMINFICONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly USERPARAMINCOMBOBOXColumn As ModelColumn(Of Integer)

            ''' <summary>
            ''' Parameterless constructor, used only by Clone here. It builds the same columns but
            ''' creates no USERPARAMFICNTX child table and no relation.
            ''' </summary>
            Protected Sub New()
                MyBase.New("WIDGST01")

                ' PKEY is the only column marked IsPKey. InitRow fills the table's
                ' PrimaryKeyColumn with RowIdentifier on each new row.
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER", Nothing)
                USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER", Nothing)
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                USERPARAMIDColumn = New ModelColumn(Of String)("USERPARAMID", Nothing)
                USERPARAMVALUEColumn = New ModelColumn(Of String)("USERPARAMVALUE", Nothing)
                USERPARAMTOOLTIPColumn = New ModelColumn(Of String)("USERPARAMTOOLTIP", Nothing)
                USERPARAMREADONLYColumn = New ModelColumn(Of Integer)("USERPARAMREADONLY", 0)
                USERPARAMTYPEColumn = New ModelColumn(Of Integer)("USERPARAMTYPE", 0)
                USERPARAMFIQMODEColumn = New ModelColumn(Of String)("USERPARAMFIQMODE", Nothing)
                USERPARAMINFICONDPARAMColumn = New ModelColumn(Of String)("USERPARAMINFICONDPARAM", Nothing)
                USERPARAMINCOMBOBOXColumn = New ModelColumn(Of Integer)("USERPARAMINCOMBOBOX", 0)
                ' AddColumns must run after every field above is assigned, because it adds the
                ' fields themselves. Called earlier, it would add Nothing entries.
                AddColumns()
                InitClass()
            End Sub
            ''' <summary>
            ''' Constructor used under a WIDG parent table. Unlike the parameterless one, it also
            ''' builds the USERPARAMFICNTX child table and links it.
            ''' </summary>
            Public Sub New(parentTable As WIDGView.WIDGTable)
                MyBase.New("WIDGST01", parentTable)

                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER", Nothing)
                USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER", Nothing)
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                USERPARAMIDColumn = New ModelColumn(Of String)("USERPARAMID", Nothing)
                USERPARAMVALUEColumn = New ModelColumn(Of String)("USERPARAMVALUE", Nothing)
                USERPARAMTOOLTIPColumn = New ModelColumn(Of String)("USERPARAMTOOLTIP", Nothing)
                USERPARAMREADONLYColumn = New ModelColumn(Of Integer)("USERPARAMREADONLY", 0)
                USERPARAMTYPEColumn = New ModelColumn(Of Integer)("USERPARAMTYPE", 0)
                USERPARAMFIQMODEColumn = New ModelColumn(Of String)("USERPARAMFIQMODE", Nothing)
                USERPARAMINFICONDPARAMColumn = New ModelColumn(Of String)("USERPARAMINFICONDPARAM", Nothing)
                USERPARAMINCOMBOBOXColumn = New ModelColumn(Of Integer)("USERPARAMINCOMBOBOX", 0)
                AddColumns()
                ' The child table must exist before the next line. CreateRelation looks up the
                ' child's REFPKEY column through Column("USERPARAMFICNTX", "REFPKEY").
                CreateChildTables()
                ' Links this table's PKEY to USERPARAMFICNTX.REFPKEY under the relation name
                ' "WIDGST01_USERPARAMFICNTX". USERPARAMFICNTX_Row depends on this REFPKEY value
                ' when it searches for or creates the linked row.
                CreateRelation("WIDGST01_USERPARAMFICNTX", Columns.Column("PKEY"), Column("USERPARAMFICNTX", "REFPKEY"), True)
                InitClass()
            End Sub
            ''' <summary>
            ''' The fresh table handed to InitClone comes from the parameterless constructor, so it
            ''' starts without a child table or relation.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New WIDGST01Table())
            End Function
            ''' <summary>
            ''' Adds the fourteen column fields in a fixed order. Both constructors call it after
            ''' assigning the fields and before InitClass.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(USERDATZUIDBERColumn)
                Columns.Add(USERDATAENIDBERColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(REFPKEYMAINColumn)
                Columns.Add(IDXColumn)
                Columns.Add(USERPARAMIDColumn)
                Columns.Add(USERPARAMVALUEColumn)
                Columns.Add(USERPARAMTOOLTIPColumn)
                Columns.Add(USERPARAMREADONLYColumn)
                Columns.Add(USERPARAMTYPEColumn)
                Columns.Add(USERPARAMFIQMODEColumn)
                Columns.Add(USERPARAMINFICONDPARAMColumn)
                Columns.Add(USERPARAMINCOMBOBOXColumn)
            End Sub
            ''' <summary>
            ''' Passes Me as parentTable to the USERPARAMFICNTXTable constructor. The local variable
            ''' is not read afterwards. Because the method is Overridable, a subclass can replace
            ''' it, but the constructor still expects a child table named USERPARAMFICNTX to exist
            ''' afterwards.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                Dim ctUSERPARAMFICNTX = New USERPARAMFICNTXTable(Me)
            End Sub
            ''' <summary>
            ''' Chooses a view constructor by the runtime type of parentRow, testing in order:
            ''' Nothing, WIDGRowView, WIDGRow, WIDGST01RowView, WIDGST01Row. For example, a
            ''' WIDGST01RowView parent reaches the fourth test and gets a nested WIDGST01View with
            ''' the given relation. Any other type falls through to the base implementation.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView

                If parentRow Is Nothing Then Return New WIDGST01View(Me)
                If TypeOf parentRow Is WIDGView.WIDGRowView Then Return New WIDGST01View(CType(parentRow, WIDGView.WIDGRowView), parentRelation)
                If TypeOf parentRow Is WIDGView.WIDGTable.WIDGRow Then Return New WIDGST01View(CType(parentRow, WIDGView.WIDGTable.WIDGRow), parentRelation) ' wenn mt parent rows enthält aber nicht rowview -> Datafilter!
                If TypeOf parentRow Is WIDGST01RowView Then Return New WIDGST01View(CType(parentRow, WIDGST01RowView), parentRelation)
                If TypeOf parentRow Is WIDGST01Row Then Return New WIDGST01View(CType(parentRow, WIDGST01Table.WIDGST01Row), parentRelation) ' wenn mt parent rows enthält aber nicht rowview -> Datafilter!
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function
            ''' <summary>
            ''' Writes the row's RowIdentifier into PrimaryKeyColumn, so every row made by NewRow
            ''' carries a key before any caller sets one.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function
            ''' <summary>
            ''' Builds and initialises a typed row. Adding it to the table is left to the caller, as
            ''' USERPARAMFICNTX_Row shows with its explicit AddRow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New WIDGST01Row(Me))
            End Function
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(WIDGST01Row)
                End Get
            End Property
            ''' <summary>
            ''' Reports ChildTable only. USERPARAMFICNTXTable instead combines RootTable and
            ''' ControlTable with Or.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.ChildTable
                End Get
            End Property
            ''' <summary>
            ''' Typed row of WIDGST01Table. Each property casts _container to WIDGST01Table to find
            ''' its column, so a row held by another table type throws InvalidCastException on any
            ''' access.
            ''' </summary>
            Public Class WIDGST01Row
                Inherits ObroFen.Data.ModelRow
                Public Sub New(ByVal table As WIDGST01Table)
                    MyBase.New(table)
                End Sub
                ''' <summary>
                ''' Primary key. USERPARAMFICNTX_Row uses it as the REFPKEY value when it looks up
                ''' or creates the linked USERPARAMFICNTX row.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return [Get](Of String)(CType(_container, WIDGST01Table).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, WIDGST01Table).PKEYColumn, value)
                    End Set
                End Property
                Public Property USERDATZUIDBER As String
                    Get
                        Return [Get](Of String)(CType(_container, WIDGST01Table).USERDATZUIDBERColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, WIDGST01Table).USERDATZUIDBERColumn, value)
                    End Set
                End Property
                Public Property USERDATAENIDBER As String
                    Get
                        Return [Get](Of String)(CType(_container, WIDGST01Table).USERDATAENIDBERColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, WIDGST01Table).USERDATAENIDBERColumn, value)
                    End Set
                End Property
                Public Property REFPKEY As String
                    Get
                        Return [Get](Of String)(CType(_container, WIDGST01Table).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, WIDGST01Table).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEYMAIN As String
                    Get
                        Return [Get](Of String)(CType(_container, WIDGST01Table).REFPKEYMAINColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, WIDGST01Table).REFPKEYMAINColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Integer columns such as IDX default to 0 in the table definition, while String
                ''' columns default to Nothing.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, WIDGST01Table).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](Of Integer)(CType(_container, WIDGST01Table).IDXColumn, value)
                    End Set
                End Property
                Public Property USERPARAMID As String
                    Get
                        Return [Get](Of String)(CType(_container, WIDGST01Table).USERPARAMIDColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, WIDGST01Table).USERPARAMIDColumn, value)
                    End Set
                End Property
                Public Property USERPARAMVALUE As String
                    Get
                        Return [Get](Of String)(CType(_container, WIDGST01Table).USERPARAMVALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, WIDGST01Table).USERPARAMVALUEColumn, value)
                    End Set
                End Property
                Public Property USERPARAMTOOLTIP As String
                    Get
                        Return [Get](Of String)(CType(_container, WIDGST01Table).USERPARAMTOOLTIPColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, WIDGST01Table).USERPARAMTOOLTIPColumn, value)
                    End Set
                End Property
                Public Property USERPARAMREADONLY As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, WIDGST01Table).USERPARAMREADONLYColumn)
                    End Get
                    Set(value As Integer)
                        [Set](Of Integer)(CType(_container, WIDGST01Table).USERPARAMREADONLYColumn, value)
                    End Set
                End Property
                Public Property USERPARAMTYPE As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, WIDGST01Table).USERPARAMTYPEColumn)
                    End Get
                    Set(value As Integer)
                        [Set](Of Integer)(CType(_container, WIDGST01Table).USERPARAMTYPEColumn, value)
                    End Set
                End Property
                Public Property USERPARAMFIQMODE As String
                    Get
                        Return [Get](Of String)(CType(_container, WIDGST01Table).USERPARAMFIQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, WIDGST01Table).USERPARAMFIQMODEColumn, value)
                    End Set
                End Property
                Public Property USERPARAMINFICONDPARAM As String
                    Get
                        Return [Get](Of String)(CType(_container, WIDGST01Table).USERPARAMINFICONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, WIDGST01Table).USERPARAMINFICONDPARAMColumn, value)
                    End Set
                End Property
                Public Property USERPARAMINCOMBOBOX As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, WIDGST01Table).USERPARAMINCOMBOBOXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](Of Integer)(CType(_container, WIDGST01Table).USERPARAMINCOMBOBOXColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Returns the USERPARAMFICNTX row whose REFPKEY equals this row's PKEY. It looks
                ''' the row up through the child table's index on REFPKEY and creates the row when
                ''' the lookup is empty. Although read-only, the getter can therefore add a row to
                ''' the child table.
                ''' </summary>
                Public ReadOnly Property USERPARAMFICNTX_Row() As USERPARAMFICNTXTable.USERPARAMFICNTXRow
                    Get
                        ' Gets the child table by its name, "USERPARAMFICNTX", the same name
                        ' CreateRelation and CreateChildTables use. CType throws if that table has
                        ' another type.
                        Dim fic = CType(GetSafeChildTableProperties("USERPARAMFICNTX"), USERPARAMFICNTXTable)
                        Dim ind = fic.IndexContainer.GetIndex(fic.REFPKEYColumn)
                        Dim result = ind.Rows(Me.PKEY)
                        ' When several rows share this REFPKEY, only the first one in the index
                        ' result is used and the rest are ignored.
                        If result.Count <> 0 Then Return (CType(result(0), USERPARAMFICNTXTable.USERPARAMFICNTXRow))

                        ' No linked row yet. For example, with PKEY "A1" and no row whose REFPKEY
                        ' is "A1", a new row is built with REFPKEY "A1" and added to the child
                        ' table.
                        Dim r = CType(fic.NewRow, USERPARAMFICNTXTable.USERPARAMFICNTXRow)
                        ' Replaces the RowIdentifier key set by InitRow with a new GUID in "N"
                        ' format: 32 hex digits with no hyphens or braces.
                        r.PKEY = Guid.NewGuid.ToString("N")
                        r.REFPKEY = Me.PKEY
                        ' NewRow only builds the row, so it must be added here or the next lookup
                        ' would not see it.
                        fic.AddRow(r)
                        Return r
                    End Get
                End Property

                ''' <summary>
                ''' A single value stored in the linked row's VALUEDB. Both get and set go through
                ''' USERPARAMFICNTX_Row, so either one can create that row.
                ''' </summary>
                Public Property USERPARAMFICNTX() As String
                    Get
                        Return Me.USERPARAMFICNTX_Row.VALUEDB
                    End Get
                    Set(value As String)
                        ' With evaluates USERPARAMFICNTX_Row once, so all four writes below go to
                        ' the same row, and at most one row is created.
                        With USERPARAMFICNTX_Row
                            ' Only a change rewrites the row. Example: VALUEDB "X" set to "Y"
                            ' gives VALUEDB "Y", VALUE "Y", and VALUE1 and VALUE2 Nothing. Setting
                            ' "X" where Compare.String reports "X" equal leaves all four columns
                            ' as they were, including VALUE1 and VALUE2.
                            If Not Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                                .VALUE1 = Nothing
                                .VALUE2 = Nothing
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Returns the linked row's VALUE. After a change through USERPARAMFICNTX, VALUE
                ''' holds the same text as VALUEDB until something else writes VALUE.
                ''' </summary>
                Public ReadOnly Property USERPARAMFICNTX_DESC() As String
                    Get
                        Return Me.USERPARAMFICNTX_Row.VALUE
                    End Get
                End Property
            End Class
        End Class
        ''' <summary>
        ''' Model table named "USERPARAMFICNTX", nested in WIDGST01View but built with a
        ''' WIDGST01Table as parent. Each row refers to its WIDGST01 row through REFPKEY. The table
        ''' defines no child tables and does not override CreateView.
        ''' </summary>
        Public Class USERPARAMFICNTXTable
            Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
            Public ReadOnly VALUE1Column As ModelColumn(Of String)
            Public ReadOnly VALUE2Column As ModelColumn(Of String)

            ''' <summary>
            ''' Parameterless constructor used by Clone. It builds the ten columns but takes no
            ''' parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("USERPARAMFICNTX")

                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
                VALUE2Column = New ModelColumn(Of String)("VALUE2", Nothing)
                AddColumns()
                InitClass()
            End Sub
            ''' <summary>
            ''' Constructor called from WIDGST01Table.CreateChildTables with that table as parent.
            ''' The column setup repeats the parameterless constructor, so a new column has to be
            ''' added in both places.
            ''' </summary>
            Public Sub New(parentTable As WIDGST01Table)
                MyBase.New("USERPARAMFICNTX", parentTable)

                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
                VALUE2Column = New ModelColumn(Of String)("VALUE2", Nothing)
                AddColumns()
                InitClass()
            End Sub
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New USERPARAMFICNTXTable())
            End Function
            ''' <summary>
            ''' Adds the ten column fields in a fixed order. Both constructors call it after every
            ''' field is assigned, so no Nothing entry is added.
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
            End Sub
            ''' <summary>
            ''' Gives each new row its RowIdentifier as primary key. USERPARAMFICNTX_Row then
            ''' overwrites that key with a GUID for the rows it creates.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New USERPARAMFICNTXRow(Me))
            End Function
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(USERPARAMFICNTXRow)
                End Get
            End Property
            ''' <summary>
            ''' Combines two flags with Or, unlike WIDGST01Table, which reports ChildTable alone.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.RootTable Or enumTableKind.ControlTable
                End Get
            End Property

            ''' <summary>
            ''' Typed row of USERPARAMFICNTXTable. Each property casts _container to
            ''' USERPARAMFICNTXTable, so a row held by another table type throws
            ''' InvalidCastException on access.
            ''' </summary>
            Public Class USERPARAMFICNTXRow
                Inherits ObroFen.Data.ModelRow
                Public Sub New(ByVal table As USERPARAMFICNTXTable)
                    MyBase.New(table)
                End Sub
                Public Property PKEY As String
                    Get
                        Return [Get](Of String)(CType(_container, USERPARAMFICNTXTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, USERPARAMFICNTXTable).PKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Holds the PKEY of the WIDGST01 row this row belongs to. The relation and the
                ''' REFPKEY index in WIDGST01Row.USERPARAMFICNTX_Row both match on it.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return [Get](Of String)(CType(_container, USERPARAMFICNTXTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, USERPARAMFICNTXTable).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, USERPARAMFICNTXTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](Of Integer)(CType(_container, USERPARAMFICNTXTable).IDXColumn, value)
                    End Set
                End Property
                Public Property VALUE As String
                    Get
                        Return [Get](Of String)(CType(_container, USERPARAMFICNTXTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, USERPARAMFICNTXTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC As String
                    Get
                        Return [Get](Of String)(CType(_container, USERPARAMFICNTXTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, USERPARAMFICNTXTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE As String
                    Get
                        Return [Get](Of String)(CType(_container, USERPARAMFICNTXTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, USERPARAMFICNTXTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](Of String)(CType(_container, USERPARAMFICNTXTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, USERPARAMFICNTXTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Read by WIDGST01Row.USERPARAMFICNTX. That property's setter writes here and
                ''' copies the same value into VALUE.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return [Get](Of String)(CType(_container, USERPARAMFICNTXTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, USERPARAMFICNTXTable).VALUEDBColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Cleared to Nothing together with VALUE2 whenever WIDGST01Row.USERPARAMFICNTX
                ''' stores a changed value.
                ''' </summary>
                Public Property VALUE1 As String
                    Get
                        Return [Get](Of String)(CType(_container, USERPARAMFICNTXTable).VALUE1Column)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, USERPARAMFICNTXTable).VALUE1Column, value)
                    End Set
                End Property
                Public Property VALUE2 As String
                    Get
                        Return [Get](Of String)(CType(_container, USERPARAMFICNTXTable).VALUE2Column)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, USERPARAMFICNTXTable).VALUE2Column, value)
                    End Set
                End Property
            End Class
        End Class
        Partial Public Class WIDGST01RowView
            Inherits ModelRowView
            ''' <summary>
            ''' Each row-view property casts _container to WIDGST01View and reads or writes through
            ''' that view's column property. A row view held by another view type throws
            ''' InvalidCastException. DisplayName drops the WIDGST01_ prefix, so the shown name
            ''' equals the table column name.
            ''' </summary>
            <System.ComponentModel.DisplayName("USERPARAMFIQMODE")>
            Public Property WIDGST01_USERPARAMFIQMODE As String
                Get
                    Return [Get](CType(_container, WIDGST01View).WIDGST01_USERPARAMFIQMODEColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, WIDGST01View).WIDGST01_USERPARAMFIQMODEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("USERPARAMID")>
            Public Property WIDGST01_USERPARAMID As String
                Get
                    Return [Get](CType(_container, WIDGST01View).WIDGST01_USERPARAMIDColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, WIDGST01View).WIDGST01_USERPARAMIDColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Integer-typed like the view column it wraps, with the 0 default set in
            ''' CreateColumns.
            ''' </summary>
            <System.ComponentModel.DisplayName("USERPARAMINCOMBOBOX")>
            Public Property WIDGST01_USERPARAMINCOMBOBOX As Integer
                Get
                    Return [Get](CType(_container, WIDGST01View).WIDGST01_USERPARAMINCOMBOBOXColumn)
                End Get
                Set(value As Integer)
                    [Set](CType(_container, WIDGST01View).WIDGST01_USERPARAMINCOMBOBOXColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("USERPARAMINFICONDPARAM")>
            Public Property WIDGST01_USERPARAMINFICONDPARAM As String
                Get
                    Return [Get](CType(_container, WIDGST01View).WIDGST01_USERPARAMINFICONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, WIDGST01View).WIDGST01_USERPARAMINFICONDPARAMColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("USERPARAMREADONLY")>
            Public Property WIDGST01_USERPARAMREADONLY As Integer
                Get
                    Return [Get](CType(_container, WIDGST01View).WIDGST01_USERPARAMREADONLYColumn)
                End Get
                Set(value As Integer)
                    [Set](CType(_container, WIDGST01View).WIDGST01_USERPARAMREADONLYColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("USERPARAMTOOLTIP")>
            Public Property WIDGST01_USERPARAMTOOLTIP As String
                Get
                    Return [Get](CType(_container, WIDGST01View).WIDGST01_USERPARAMTOOLTIPColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, WIDGST01View).WIDGST01_USERPARAMTOOLTIPColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("USERPARAMTYPE")>
            Public Property WIDGST01_USERPARAMTYPE As Integer
                Get
                    Return [Get](CType(_container, WIDGST01View).WIDGST01_USERPARAMTYPEColumn)
                End Get
                Set(value As Integer)
                    [Set](CType(_container, WIDGST01View).WIDGST01_USERPARAMTYPEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("USERPARAMVALUE")>
            Public Property WIDGST01_USERPARAMVALUE As String
                Get
                    Return [Get](CType(_container, WIDGST01View).WIDGST01_USERPARAMVALUEColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, WIDGST01View).WIDGST01_USERPARAMVALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The display name USERPARAMFICNTX_DESC matches WIDGST01Row.USERPARAMFICNTX_DESC,
            ''' which also returns VALUE.
            ''' </summary>
            <System.ComponentModel.DisplayName("USERPARAMFICNTX_DESC")>
            Public Property USERPARAMFICNTX_VALUE As String
                Get
                    Return [Get](CType(_container, WIDGST01View).USERPARAMFICNTX_VALUEColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, WIDGST01View).USERPARAMFICNTX_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUE1 and VALUE2 are the two columns that WIDGST01Row.USERPARAMFICNTX clears to
            ''' Nothing when it stores a changed value.
            ''' </summary>
            <System.ComponentModel.DisplayName("USERPARAMFICNTX_VALUE1")>
            Public Property USERPARAMFICNTX_VALUE1 As String
                Get
                    Return [Get](CType(_container, WIDGST01View).USERPARAMFICNTX_VALUE1Column)
                End Get
                Set(value As String)
                    [Set](CType(_container, WIDGST01View).USERPARAMFICNTX_VALUE1Column, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("USERPARAMFICNTX_VALUE2")>
            Public Property USERPARAMFICNTX_VALUE2 As String
                Get
                    Return [Get](CType(_container, WIDGST01View).USERPARAMFICNTX_VALUE2Column)
                End Get
                Set(value As String)
                    [Set](CType(_container, WIDGST01View).USERPARAMFICNTX_VALUE2Column, value)
                End Set
            End Property

            ''' <summary>
            ''' The display name USERPARAMFICNTX matches WIDGST01Row.USERPARAMFICNTX, which also
            ''' returns VALUEDB. This setter writes only the VALUEDB view column and does not itself
            ''' copy into VALUE or clear VALUE1 and VALUE2, as that row property does.
            ''' </summary>
            <System.ComponentModel.DisplayName("USERPARAMFICNTX")>
            Public Property USERPARAMFICNTX_VALUEDB As String
                Get
                    Return [Get](CType(_container, WIDGST01View).USERPARAMFICNTX_VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, WIDGST01View).USERPARAMFICNTX_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Exposed here, but not read or written by any code on WIDGST01Row.
            ''' </summary>
            <System.ComponentModel.DisplayName("USERPARAMFICNTX_VALUEFIC")>
            Public Property USERPARAMFICNTX_VALUEFIC As String
                Get
                    Return [Get](CType(_container, WIDGST01View).USERPARAMFICNTX_VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, WIDGST01View).USERPARAMFICNTX_VALUEFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("USERPARAMFICNTX_VALUEINFOCONDPARAM")>
            Public Property USERPARAMFICNTX_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](CType(_container, WIDGST01View).USERPARAMFICNTX_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, WIDGST01View).USERPARAMFICNTX_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Like VALUEFIC and VALUEINFOCONDPARAM, this column is reachable only through the view
            ''' and the typed USERPARAMFICNTXRow properties.
            ''' </summary>
            <System.ComponentModel.DisplayName("USERPARAMFICNTX_VALUEQMODE")>
            Public Property USERPARAMFICNTX_VALUEQMODE As String
                Get
                    Return [Get](CType(_container, WIDGST01View).USERPARAMFICNTX_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, WIDGST01View).USERPARAMFICNTX_VALUEQMODEColumn, value)
                End Set
            End Property
        End Class
    End Class
End Namespace
