' Defines a typed model view over ROOMST01 rows, plus the typed tables and rows behind it, and
' flattens each row's LIST and REFCONTEXT children into extra view columns. ROOMST01Table builds
' its six columns. When given a parent ROOM table, it also creates the ROOMST01ST01, LIST and
' REFCONTEXT child tables and links each child's REFPKEY to its own PKEY, finding each child by
' name. Row code finds children through the child table's REFPKEY index. For LIST and REFCONTEXT
' it creates the child row on first read, so those typed properties always have a row to read and
' write. ROOMST01View.CreateColumns binds view columns such as LIST_VALUEDB to the child tables'
' columns, ROOMST01RowView exposes them as properties, and CreateView picks the view constructor
' that matches the parent row's runtime type.
Imports PatConstants
Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic

Namespace BaseTypes.PO.ROOM
   Partial Public Class ROOMST01View
      Inherits ObroFen.Data.Specialized.ModelView

      ''' <summary>
      ''' Builds a view over the whole given table with no parent row; CreateView uses this form
      ''' when parentRow is Nothing. Every constructor passes the same view name to the base.
      ''' </summary>
      Public Sub New(ByVal mt As ROOMST01Table)
         MyBase.New("ROOM_ROOMST01", mt)
      End Sub

      ''' <summary>
      ''' Builds a view limited to one parent row through the given relation. The four parent-row
      ''' overloads differ only in the parent's type (ROOM row view, ROOM table row, ROOMST01 row
      ''' view, ROOMST01 table row), and each matches one branch of ROOMST01Table.CreateView.
      ''' </summary>
      Public Sub New(ByVal parentRow As ROOMView.ROOMRowView, ByVal relation As ModelRelation)
         MyBase.New("ROOM_ROOMST01", parentRow, relation)
      End Sub

      Public Sub New(ByVal parentRow As ROOMView.ROOMTable.ROOMRow, ByVal relation As ModelRelation)
         MyBase.New("ROOM_ROOMST01", parentRow, relation)
      End Sub

      Public Sub New(ByVal parentRow As ROOMST01RowView, ByVal relation As ModelRelation)
         MyBase.New("ROOM_ROOMST01", parentRow, relation)
      End Sub

      Public Sub New(ByVal parentRow As ROOMST01Table.ROOMST01Row, ByVal relation As ModelRelation)
         MyBase.New("ROOM_ROOMST01", parentRow, relation)
      End Sub

      ''' <summary>
      ''' Looks up the LIST and REFCONTEXT tables by name in _tables and adds one view column per
      ''' child column, named child_column, so LIST_VALUEDB is bound to VALUEDB of the LIST child.
      ''' ROOMST01RowView's properties read and write these fields. Adding a child column to the
      ''' view needs a field here, an Add call and a matching property there.
      ''' </summary>
      Protected Overrides Sub CreateColumns()
         Dim listChild As LISTTable = DirectCast(_tables.Value("LIST"), LISTTable)
         Dim refContextChild As REFCONTEXTTable = DirectCast(_tables.Value("REFCONTEXT"), REFCONTEXTTable)

         ' All these columns are ModelColumn(Of String, String) with Nothing for the last two
         ' arguments. LIST contributes five columns and REFCONTEXT seven; PKEY, REFPKEY and IDX of
         ' the children are not exposed.
         _LIST_VALUEColumn = New ModelColumn(Of String, String)("LIST_VALUE", listChild.VALUEColumn, Nothing, Nothing)
         MyBase.Columns.Add(_LIST_VALUEColumn)
         _LIST_VALUEFICColumn = New ModelColumn(Of String, String)("LIST_VALUEFIC", listChild.VALUEFICColumn, Nothing, Nothing)
         MyBase.Columns.Add(_LIST_VALUEFICColumn)
         _LIST_VALUEQMODEColumn = New ModelColumn(Of String, String)("LIST_VALUEQMODE", listChild.VALUEQMODEColumn, Nothing, Nothing)
         MyBase.Columns.Add(_LIST_VALUEQMODEColumn)
         _LIST_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("LIST_VALUEINFOCONDPARAM", listChild.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
         MyBase.Columns.Add(_LIST_VALUEINFOCONDPARAMColumn)
         _LIST_VALUEDBColumn = New ModelColumn(Of String, String)("LIST_VALUEDB", listChild.VALUEDBColumn, Nothing, Nothing)
         MyBase.Columns.Add(_LIST_VALUEDBColumn)
         ' REFCONTEXT columns follow the same pattern as LIST. VALUE1 and VALUE2 exist only on
         ' REFCONTEXT, so they have no LIST counterpart.
         _REFCONTEXT_VALUEColumn = New ModelColumn(Of String, String)("REFCONTEXT_VALUE", refContextChild.VALUEColumn, Nothing, Nothing)
         MyBase.Columns.Add(_REFCONTEXT_VALUEColumn)
         _REFCONTEXT_VALUEFICColumn = New ModelColumn(Of String, String)("REFCONTEXT_VALUEFIC", refContextChild.VALUEFICColumn, Nothing, Nothing)
         MyBase.Columns.Add(_REFCONTEXT_VALUEFICColumn)
         _REFCONTEXT_VALUEQMODEColumn = New ModelColumn(Of String, String)("REFCONTEXT_VALUEQMODE", refContextChild.VALUEQMODEColumn, Nothing, Nothing)
         MyBase.Columns.Add(_REFCONTEXT_VALUEQMODEColumn)
         _REFCONTEXT_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("REFCONTEXT_VALUEINFOCONDPARAM", refContextChild.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
         MyBase.Columns.Add(_REFCONTEXT_VALUEINFOCONDPARAMColumn)
         _REFCONTEXT_VALUEDBColumn = New ModelColumn(Of String, String)("REFCONTEXT_VALUEDB", refContextChild.VALUEDBColumn, Nothing, Nothing)
         MyBase.Columns.Add(_REFCONTEXT_VALUEDBColumn)
         _REFCONTEXT_VALUE1Column = New ModelColumn(Of String, String)("REFCONTEXT_VALUE1", refContextChild.VALUE1Column, Nothing, Nothing)
         MyBase.Columns.Add(_REFCONTEXT_VALUE1Column)
         _REFCONTEXT_VALUE2Column = New ModelColumn(Of String, String)("REFCONTEXT_VALUE2", refContextChild.VALUE2Column, Nothing, Nothing)
         MyBase.Columns.Add(_REFCONTEXT_VALUE2Column)
      End Sub

      ''' <summary>
      ''' Wraps an inner table row in the typed row view. DirectCast throws InvalidCastException if
      ''' the inner row is not a ROOMST01Row.
      ''' </summary>
      Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
         Return New ROOMST01RowView(Me, DirectCast(innerRow, ROOMST01Table.ROOMST01Row))
      End Function

      ''' <summary>
      ''' Reports the row view type, matching the object NewRow creates.
      ''' </summary>
      Public Overrides ReadOnly Property RowType() As System.Type
         Get
            Return GetType(ROOMST01RowView)
         End Get
      End Property

#Region "Base TYPES"

      ''' <summary>
      ''' Typed table holding ROOMST01 rows. When built with a parent ROOM table, it owns the
      ''' ROOMST01ST01, LIST and REFCONTEXT child tables.
      ''' </summary>
      Public Class ROOMST01Table
         Inherits ObroFen.Data.Specialized.ModelTable
#Region "ColumnArrays"
         ''' <summary>
         ''' These fields are ReadOnly, so only the constructors can assign them. Both constructors
         ''' must assign every one before AddColumns runs, or Columns.Add would receive Nothing.
         ''' </summary>
         Public ReadOnly PKEYColumn As ModelColumn(Of String)
         Public ReadOnly USERDATZUIDBERColumn As ModelColumn(Of String)
         Public ReadOnly USERDATAENIDBERColumn As ModelColumn(Of String)
         Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
         Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String)
         Public ReadOnly IDXColumn As ModelColumn(Of Integer)

#End Region 'ColumnArray

         ''' <summary>
         ''' Parameterless form, used by Clone in this file. It adds the columns and calls
         ''' InitClass, but unlike the parent-table constructor it creates no child tables and no
         ''' relations.
         ''' </summary>
         Protected Sub New()
            MyBase.New("ROOMST01")

            ' IsPKey marks PKEY as the table's key column. InitRow later writes each new row's
            ' RowIdentifier into the primary key column.
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER", Nothing)
            USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER", Nothing)
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
            IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing)

            'CONSTR AddColumns
            AddColumns()

            'CONSTR InitPropertiesCall
            InitClass()

         End Sub

         ''' <summary>
         ''' Builds the table under a ROOM table. The order is columns, then child tables, then
         ''' relations, then InitClass. CreateRelation finds each child's REFPKEY column by the
         ''' child table's name, and that table exists only after CreateChildTables.
         ''' </summary>
         Public Sub New(ByVal parentTable As ROOMView.ROOMTable)
            MyBase.New("ROOMST01", parentTable)

            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER", Nothing)
            USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER", Nothing)
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
            IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing)

            'CONSTR AddColumns
            AddColumns()

            'CONSTR AddChildTables
            CreateChildTables()

            'CONSTR ForeignKeysAdder 
            CreateRelation("ROOMST01_ROOMST01ST01", Columns.Column("PKEY"), Column("ROOMST01ST01", "REFPKEY"), True)
            ' Each relation joins this table's PKEY to the child's REFPKEY. The row properties use
            ' the same pair when they look children up in the REFPKEY index.
            CreateRelation("ROOMST01_LIST", Columns.Column("PKEY"), Column("LIST", "REFPKEY"), True)
            CreateRelation("ROOMST01_REFCONTEXT", Columns.Column("PKEY"), Column("REFCONTEXT", "REFPKEY"), True)

            'CONSTR InitPropertiesCall
            InitClass()

         End Sub
#Region "CloneTable"
         ''' <summary>
         ''' Clone starts from the parameterless constructor, so the new table gets the six columns
         ''' from that path without child tables or relations. Anything more comes from InitClone.
         ''' </summary>
         Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New ROOMST01Table)
         End Function

#End Region 'CloneTable

#Region "AddColumns"

         ''' <summary>
         ''' Adds the columns in a fixed order. The fields must already be assigned, which is why
         ''' both constructors call this right after setting them.
         ''' </summary>
         Protected Sub AddColumns()
            Columns.Add(PKEYColumn)
            Columns.Add(USERDATZUIDBERColumn)
            Columns.Add(USERDATAENIDBERColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(REFPKEYMAINColumn)
            Columns.Add(IDXColumn)
         End Sub

#End Region 'AddColumns

         ''' <summary>
         ''' Builds each child table with Me as parent and drops the local reference at once. Later
         ''' code reaches the children only by name: through Column(...) in the constructor and
         ''' GetSafeChildTableProperties in ROOMST01Row. A subclass may override this, but the
         ''' constructor's relations and the row accessors still expect all three names to be
         ''' present.
         ''' </summary>
         Protected Overridable Sub CreateChildTables()
            Dim ChildTable As ObroFen.Data.ModelTable

            ChildTable = New ROOMST01ST01View.ROOMST01ST01Table(Me)
            ChildTable = Nothing

            ChildTable = New LISTTable(Me)
            ChildTable = Nothing

            ChildTable = New REFCONTEXTTable(Me)
            ChildTable = Nothing

         End Sub

         ''' <summary>
         ''' Chooses the view constructor by the runtime type of parentRow. Nothing gives a view
         ''' over the whole table, each of the four known row types gives a parent-limited view, and
         ''' any other type falls through to the base implementation.
         ''' </summary>
         Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView

            If parentRow Is Nothing Then
               Return New ROOMST01View(Me)
            ElseIf TypeOf parentRow Is ROOMView.ROOMRowView Then
               Return New ROOMST01View(DirectCast(parentRow, ROOMView.ROOMRowView), parentRelation)
            ElseIf TypeOf parentRow Is ROOMView.ROOMTable.ROOMRow Then
               Return New ROOMST01View(DirectCast(parentRow, ROOMView.ROOMTable.ROOMRow), parentRelation)
            ElseIf TypeOf parentRow Is ROOMST01View.ROOMST01RowView Then
               Return New ROOMST01View(DirectCast(parentRow, ROOMST01View.ROOMST01RowView), parentRelation)
            ElseIf TypeOf parentRow Is ROOMST01View.ROOMST01Table.ROOMST01Row Then
               Return New ROOMST01View(DirectCast(parentRow, ROOMST01View.ROOMST01Table.ROOMST01Row), parentRelation)
            End If
            Return MyBase.CreateView(parentRelation, parentRow)
         End Function

#Region "InitEvents"

         ''' <summary>
         ''' Every row made by NewRow passes through here, so its primary key starts as the row's
         ''' RowIdentifier. The child-row helpers in ROOMST01Row overwrite PKEY on the rows they
         ''' create with a GUID string.
         ''' </summary>
         Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
         End Function

#End Region 'InitEvents

#Region "New Row"

         ''' <summary>
         ''' Creates the typed row and seeds its key through InitRow. Callers such as the child
         ''' helpers in the row classes still call AddRow on the result themselves.
         ''' </summary>
         Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New ROOMST01Row(Me))
         End Function

         Public Overrides ReadOnly Property RowType() As System.Type
            Get
               Return GetType(ROOMST01Row)
            End Get
         End Property

#End Region 'NewRow

         ''' <summary>
         ''' This table reports UserTableLevel3, while LISTTable and REFCONTEXTTable report
         ''' UserTableLevel4.
         ''' </summary>
         Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
               Return enumTableKind.UserTableLevel3
            End Get
         End Property

         ''' <summary>
         ''' Typed row for ROOMST01Table. Every property casts _container to ROOMST01Table to reach
         ''' the column fields, so the row must belong to that table type or the cast throws.
         ''' </summary>
         Public Class ROOMST01Row
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As ROOMST01Table)
               MyBase.New(table)
            End Sub

#Region "Property Columns"

            ''' <summary>
            ''' PKEY is the key that the child lookups below search for in each child table's
            ''' REFPKEY index.
            ''' </summary>
            Public Property PKEY() As String
               Get
                  Return MyBase.Get(DirectCast(_container, ROOMST01Table).PKEYColumn)
               End Get
               Set(value As String)
                  MyBase.Set(DirectCast(_container, ROOMST01Table).PKEYColumn, value)
               End Set
            End Property

            ''' <summary>
            ''' This and the other plain column properties pass straight through to MyBase.Get and
            ''' MyBase.Set with no checks or conversions.
            ''' </summary>
            Public Property USERDATZUIDBER() As String
               Get
                  Return MyBase.Get(DirectCast(_container, ROOMST01Table).USERDATZUIDBERColumn)
               End Get
               Set(value As String)
                  MyBase.Set(DirectCast(_container, ROOMST01Table).USERDATZUIDBERColumn, value)
               End Set
            End Property

            Public Property USERDATAENIDBER() As String
               Get
                  Return MyBase.Get(DirectCast(_container, ROOMST01Table).USERDATAENIDBERColumn)
               End Get
               Set(value As String)
                  MyBase.Set(DirectCast(_container, ROOMST01Table).USERDATAENIDBERColumn, value)
               End Set
            End Property

            Public Property REFPKEY() As String
               Get
                  Return MyBase.Get(DirectCast(_container, ROOMST01Table).REFPKEYColumn)
               End Get
               Set(value As String)
                  MyBase.Set(DirectCast(_container, ROOMST01Table).REFPKEYColumn, value)
               End Set
            End Property

            Public Property REFPKEYMAIN() As String
               Get
                  Return MyBase.Get(DirectCast(_container, ROOMST01Table).REFPKEYMAINColumn)
               End Get
               Set(value As String)
                  MyBase.Set(DirectCast(_container, ROOMST01Table).REFPKEYMAINColumn, value)
               End Set
            End Property

            Public Property IDX() As Integer
               Get
                  Return MyBase.Get(DirectCast(_container, ROOMST01Table).IDXColumn)
               End Get
               Set(value As Integer)
                  MyBase.Set(DirectCast(_container, ROOMST01Table).IDXColumn, value)
               End Set
            End Property
#End Region 'Column Properties

            ''' <summary>
            ''' Enumerates the ROOMST01ST01 rows whose REFPKEY equals this row's PKEY, as held in
            ''' the child table's REFPKEY index. It only reads; unlike the indexed property below,
            ''' it never adds rows.
            ''' </summary>
            Public ReadOnly Property ROOMST01ST01_Rows() As IEnumerable(Of ROOMST01ST01View.ROOMST01ST01Table.ROOMST01ST01Row)
               Get
                  Dim ChildTable As ROOMST01ST01View.ROOMST01ST01Table = DirectCast(GetSafeChildTableProperties("ROOMST01ST01"), ROOMST01ST01View.ROOMST01ST01Table)
                  Return ChildTable.IndexContainer.GetIndex(ChildTable.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of ROOMST01ST01View.ROOMST01ST01Table.ROOMST01ST01Row)()
               End Get
            End Property

            ''' <summary>
            ''' Default indexed property returning the child at position rowIndex among the rows
            ''' indexed under this PKEY. If more than rowIndex rows already exist, it returns that
            ''' one. Otherwise it returns Nothing, unless ensureRow is True.
            ''' </summary>
            Default Public ReadOnly Property ROOMST01ST01_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As ROOMST01ST01View.ROOMST01ST01Table.ROOMST01ST01Row
               Get
                  Dim ChildTable As ROOMST01ST01View.ROOMST01ST01Table = DirectCast(GetSafeChildTableProperties("ROOMST01ST01"), ROOMST01ST01View.ROOMST01ST01Table)
                  Dim rowArray As ModelRowCollection = ChildTable.IndexContainer.GetIndex(ChildTable.REFPKEYColumn).Rows(Me.PKEY)
                  ' Position here means order within the index collection, not the value of the
                  ' IDX column.
                  If rowArray.Count > rowIndex Then Return DirectCast(rowArray(rowIndex), ROOMST01ST01View.ROOMST01ST01Table.ROOMST01ST01Row)
                  If Not ensureRow Then Return Nothing

                  Dim result As ROOMST01ST01View.ROOMST01ST01Table.ROOMST01ST01Row
                  ' Appends rows until the collection is long enough, then returns the last one
                  ' added. Example: with 1 existing child and rowIndex 3, it adds rows with IDX 1,
                  ' 2 and 3 and returns the IDX 3 row. The loop relies on rowArray growing each
                  ' time AddRow adds a row with this REFPKEY.
                  Do
                     result = DirectCast(ChildTable.NewRow, ROOMST01ST01View.ROOMST01ST01Table.ROOMST01ST01Row)
                     ' Replaces the RowIdentifier key set by InitRow with a GUID in "N" form: 32
                     ' hex digits, no hyphens. Both keys are set before AddRow, so the row enters
                     ' the index under its final REFPKEY.
                     result.PKEY = System.Guid.NewGuid.ToString("N")
                     result.REFPKEY = Me.PKEY
                     result.IDX = rowArray.Count
                     ChildTable.AddRow(result)
                  Loop Until rowArray.Count > rowIndex
                  Return result

               End Get
            End Property

            ''' <summary>
            ''' Returns the first LIST child indexed under this PKEY, creating and adding one if
            ''' none exists. Merely reading LIST or LIST_DESC therefore adds a LIST row to a
            ''' ROOMST01 row that had none. If several LIST rows share this REFPKEY, only the first
            ''' in index order is used.
            ''' </summary>
            Public ReadOnly Property LIST_Row() As ROOMST01View.LISTTable.LISTRow
               Get
                  Dim ChildTable As ROOMST01View.LISTTable = DirectCast(GetSafeChildTableProperties("LIST"), ROOMST01View.LISTTable)
                  Dim rowArray As ModelRowCollection = ChildTable.IndexContainer.GetIndex(ChildTable.REFPKEYColumn).Rows(Me.PKEY)
                  If rowArray.Count <> 0 Then Return DirectCast(rowArray(0), ROOMST01View.LISTTable.LISTRow)

                  ' The created child gets a GUID key and this row's PKEY as REFPKEY. Unlike the
                  ' ROOMST01ST01 helper, it does not set IDX.
                  Dim result As ROOMST01View.LISTTable.LISTRow = DirectCast(ChildTable.NewRow, ROOMST01View.LISTTable.LISTRow)

                  result.PKEY = System.Guid.NewGuid.ToString("N")
                  result.REFPKEY = Me.PKEY
                  ChildTable.AddRow(result)
                  Return result
               End Get
            End Property

            ''' <summary>
            ''' Reads VALUEDB of the LIST child, creating that child first if it is missing.
            ''' </summary>
            Public Property LIST() As String
               Get
                  Return LIST_Row.VALUEDB
               End Get
               Set(value As String)
                  ' Writes only when CommonFunctions.Compare.String reports a difference, so
                  ' assigning the same value again changes nothing. A change writes the raw value
                  ' to both VALUEDB and VALUE. Example: LIST = "A" leaves VALUEDB and VALUE both
                  ' "A", and LIST_DESC returns "A" until VALUE is written some other way.
                  With LIST_Row
                     If Not CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                        ' Є зміни
                        .VALUEDB = value
                        .VALUE = value
                     End If
                  End With
               End Set
            End Property

            ''' <summary>
            ''' Reads VALUE of the same LIST child, which the LIST setter keeps equal to VALUEDB on
            ''' each change. It differs from LIST only if VALUE is written elsewhere.
            ''' </summary>
            Public ReadOnly Property LIST_DESC() As String
               Get
                  Return LIST_Row.VALUE
               End Get
            End Property

            ''' <summary>
            ''' Same lazy lookup as LIST_Row, against the REFCONTEXT child table. It returns the
            ''' first match for this PKEY, or adds a new child with a GUID key and this PKEY as
            ''' REFPKEY.
            ''' </summary>
            Public ReadOnly Property REFCONTEXT_Row() As ROOMST01View.REFCONTEXTTable.REFCONTEXTRow
               Get
                  Dim ChildTable As ROOMST01View.REFCONTEXTTable = DirectCast(GetSafeChildTableProperties("REFCONTEXT"), ROOMST01View.REFCONTEXTTable)
                  Dim rowArray As ModelRowCollection = ChildTable.IndexContainer.GetIndex(ChildTable.REFPKEYColumn).Rows(Me.PKEY)
                  If rowArray.Count <> 0 Then Return DirectCast(rowArray(0), ROOMST01View.REFCONTEXTTable.REFCONTEXTRow)

                  Dim result As ROOMST01View.REFCONTEXTTable.REFCONTEXTRow = DirectCast(ChildTable.NewRow, ROOMST01View.REFCONTEXTTable.REFCONTEXTRow)

                  result.PKEY = System.Guid.NewGuid.ToString("N")
                  result.REFPKEY = Me.PKEY
                  ChildTable.AddRow(result)
                  Return result
               End Get
            End Property

            ''' <summary>
            ''' Reads VALUEDB of the REFCONTEXT child, creating that child on first read.
            ''' </summary>
            Public Property REFCONTEXT() As String
               Get
                  Return REFCONTEXT_Row.VALUEDB
               End Get
               Set(value As String)
                  With REFCONTEXT_Row
                     ' Uses the same change test as LIST; when the values compare equal, VALUE1
                     ' and VALUE2 keep their contents.
                     If Not CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                        ' Є зміни
                        .VALUEDB = value
                        ' Besides copying the raw value into VALUE, a change clears VALUE1 and
                        ' VALUE2, the GALBETO and QMODE columns. Extra values kept for the previous
                        ' reference do not carry over to the new one.
                        .VALUE = value
                        .VALUE1 = Nothing
                        .VALUE2 = Nothing
                     End If
                  End With
               End Set
            End Property

            ''' <summary>
            ''' Reads VALUE of the REFCONTEXT child, which the REFCONTEXT setter sets to the raw
            ''' value on each change.
            ''' </summary>
            Public ReadOnly Property REFCONTEXT_DESC() As String
               Get
                  Return REFCONTEXT_Row.VALUE
               End Get
            End Property

         End Class

      End Class
#End Region 'Base Types

#Region "TypedViews and Tables"

      ''' <summary>
      ''' Leaf child table of ROOMST01 that creates no child tables or relations of its own. The
      ''' parent's LIST_Row uses only the first row indexed under a given REFPKEY.
      ''' </summary>
      Public Class LISTTable
         Inherits ObroFen.Data.Specialized.ModelTable
#Region "ColumnArrays"
         ''' <summary>
         ''' As in ROOMST01Table, these ReadOnly fields are set only in the constructors and must be
         ''' set before AddColumns runs.
         ''' </summary>
         Public ReadOnly PKEYColumn As ModelColumn(Of String)
         Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
         Public ReadOnly IDXColumn As ModelColumn(Of Integer)
         Public ReadOnly VALUEColumn As ModelColumn(Of String)
         Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
         Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
         Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
         Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

#End Region 'ColumnArray

         ''' <summary>
         ''' Parameterless form, used by Clone in this file. The parent-table form below does the
         ''' same steps apart from passing the parent, since this table has no children.
         ''' </summary>
         Protected Sub New()
            MyBase.New("LIST")

            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing)
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

            'CONSTR AddColumns
            AddColumns()

            'CONSTR InitPropertiesCall
            InitClass()

         End Sub

         ''' <summary>
         ''' Called from ROOMST01Table.CreateChildTables. The name LIST passed here must match the
         ''' name the parent uses in Column("LIST", ...) and GetSafeChildTableProperties("LIST").
         ''' </summary>
         Public Sub New(ByVal parentTable As ROOMST01View.ROOMST01Table)
            MyBase.New("LIST", parentTable)

            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing)
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

            'CONSTR AddColumns
            AddColumns()

            'CONSTR InitPropertiesCall
            InitClass()

         End Sub
#Region "CloneTable"
         ''' <summary>
         ''' Clones start from the parameterless constructor, so they already have all eight columns
         ''' before InitClone runs.
         ''' </summary>
         Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New LISTTable)
         End Function

#End Region 'CloneTable

#Region "AddColumns"

         ''' <summary>
         ''' Adds the eight columns in a fixed order, the same order REFCONTEXTTable uses up to
         ''' VALUEDB.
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

#End Region 'AddColumns

#Region "InitEvents"

         ''' <summary>
         ''' Seeds each new row's primary key with its RowIdentifier. The parent's LIST_Row replaces
         ''' it with a GUID before adding the row.
         ''' </summary>
         Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
         End Function

#End Region 'InitEvents

#Region "New Row"

         ''' <summary>
         ''' Creates a typed LISTRow and passes it through InitRow. The parent's LIST_Row casts the
         ''' result to LISTRow, so this type must stay in step with it.
         ''' </summary>
         Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New LISTRow(Me))
         End Function

         Public Overrides ReadOnly Property RowType() As System.Type
            Get
               Return GetType(LISTRow)
            End Get
         End Property

#End Region 'NewRow

         ''' <summary>
         ''' Reports UserTableLevel4, while the parent ROOMST01Table reports UserTableLevel3.
         ''' </summary>
         Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
               Return enumTableKind.UserTableLevel4
            End Get
         End Property

         ''' <summary>
         ''' Typed LIST row. Each property casts _container to LISTTable, so the row must belong to
         ''' that table type.
         ''' </summary>
         Public Class LISTRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As LISTTable)
               MyBase.New(table)
            End Sub

#Region "Property Columns"

            Public Property PKEY() As String
               Get
                  Return MyBase.Get(DirectCast(_container, LISTTable).PKEYColumn)
               End Get
               Set(value As String)
                  MyBase.Set(DirectCast(_container, LISTTable).PKEYColumn, value)
               End Set
            End Property

            ''' <summary>
            ''' REFPKEY holds the owning ROOMST01 row's PKEY and is the key of the index that the
            ''' parent's LIST_Row searches.
            ''' </summary>
            Public Property REFPKEY() As String
               Get
                  Return MyBase.Get(DirectCast(_container, LISTTable).REFPKEYColumn)
               End Get
               Set(value As String)
                  MyBase.Set(DirectCast(_container, LISTTable).REFPKEYColumn, value)
               End Set
            End Property

            Public Property IDX() As Integer
               Get
                  Return MyBase.Get(DirectCast(_container, LISTTable).IDXColumn)
               End Get
               Set(value As Integer)
                  MyBase.Set(DirectCast(_container, LISTTable).IDXColumn, value)
               End Set
            End Property

            ''' <summary>
            ''' VALUE is the column that ROOMST01Row.LIST_DESC reads and that the view exposes as
            ''' LIST_VALUE under the display name LIST_DESC.
            ''' </summary>
            Public Property VALUE() As String
               Get
                  Return MyBase.Get(DirectCast(_container, LISTTable).VALUEColumn)
               End Get
               Set(value As String)
                  MyBase.Set(DirectCast(_container, LISTTable).VALUEColumn, value)
               End Set
            End Property

            Public Property VALUEFIC() As String
               Get
                  Return MyBase.Get(DirectCast(_container, LISTTable).VALUEFICColumn)
               End Get
               Set(value As String)
                  MyBase.Set(DirectCast(_container, LISTTable).VALUEFICColumn, value)
               End Set
            End Property

            Public Property VALUEQMODE() As String
               Get
                  Return MyBase.Get(DirectCast(_container, LISTTable).VALUEQMODEColumn)
               End Get
               Set(value As String)
                  MyBase.Set(DirectCast(_container, LISTTable).VALUEQMODEColumn, value)
               End Set
            End Property

            Public Property VALUEINFOCONDPARAM() As String
               Get
                  Return MyBase.Get(DirectCast(_container, LISTTable).VALUEINFOCONDPARAMColumn)
               End Get
               Set(value As String)
                  MyBase.Set(DirectCast(_container, LISTTable).VALUEINFOCONDPARAMColumn, value)
               End Set
            End Property

            ''' <summary>
            ''' VALUEDB is what ROOMST01Row.LIST reads and compares against before writing.
            ''' </summary>
            Public Property VALUEDB() As String
               Get
                  Return MyBase.Get(DirectCast(_container, LISTTable).VALUEDBColumn)
               End Get
               Set(value As String)
                  MyBase.Set(DirectCast(_container, LISTTable).VALUEDBColumn, value)
               End Set
            End Property
#End Region 'Column Properties
         End Class

      End Class

#End Region 'TypedViews and Tables

#Region "TypedViews and Tables"

      ''' <summary>
      ''' Leaf child table of ROOMST01 with the same eight columns as LISTTable, plus VALUE1 and
      ''' VALUE2, which carry a ColFunction extended property.
      ''' </summary>
      Public Class REFCONTEXTTable
         Inherits ObroFen.Data.Specialized.ModelTable
#Region "ColumnArrays"
         Public ReadOnly PKEYColumn As ModelColumn(Of String)
         Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
         Public ReadOnly IDXColumn As ModelColumn(Of Integer)
         Public ReadOnly VALUEColumn As ModelColumn(Of String)
         Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
         Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
         Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
         Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
         Public ReadOnly VALUE1Column As ModelColumn(Of String) '<ColExtendedProperties ColFunction="GALBETO"/>
         Public ReadOnly VALUE2Column As ModelColumn(Of String) '<ColExtendedProperties ColFunction="QMODE"/>

#End Region 'ColumnArray

         ''' <summary>
         ''' Parameterless form, used by Clone in this file. It builds all ten columns with no
         ''' parent.
         ''' </summary>
         Protected Sub New()
            MyBase.New("REFCONTEXT")

            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing)
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
            VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
            VALUE2Column = New ModelColumn(Of String)("VALUE2", Nothing)

            'CONSTR AddColumns
            AddColumns()

            'CONSTR InitPropertiesCall
            InitClass()

         End Sub

         ''' <summary>
         ''' The name REFCONTEXT passed here must match the name the parent uses in
         ''' Column("REFCONTEXT", ...) and GetSafeChildTableProperties("REFCONTEXT").
         ''' </summary>
         Public Sub New(ByVal parentTable As ROOMST01View.ROOMST01Table)
            MyBase.New("REFCONTEXT", parentTable)

            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing)
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
            VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
            VALUE2Column = New ModelColumn(Of String)("VALUE2", Nothing)

            'CONSTR AddColumns
            AddColumns()

            'CONSTR InitPropertiesCall
            InitClass()

         End Sub
#Region "CloneTable"
         Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' Clones start from the parameterless constructor, which already sets the ColFunction
            ' extended properties through AddColumns.
            Return InitClone(New REFCONTEXTTable)
         End Function

#End Region 'CloneTable

#Region "AddColumns"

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
            ' Each ColFunction tag is written right after its column joins Columns. Both
            ' constructors get the tags because both call AddColumns.
            VALUE1Column.ExtendedProperties("ColFunction") = "GALBETO"
            Columns.Add(VALUE2Column)
            VALUE2Column.ExtendedProperties("ColFunction") = "QMODE"
         End Sub

#End Region 'AddColumns

#Region "InitEvents"

         ''' <summary>
         ''' Seeds the primary key with RowIdentifier. The parent's REFCONTEXT_Row replaces it with
         ''' a GUID before adding the row.
         ''' </summary>
         Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
         End Function

#End Region 'InitEvents

#Region "New Row"

         ''' <summary>
         ''' Creates a typed REFCONTEXTRow, the type that the parent's REFCONTEXT_Row casts the
         ''' result to.
         ''' </summary>
         Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New REFCONTEXTRow(Me))
         End Function

         Public Overrides ReadOnly Property RowType() As System.Type
            Get
               Return GetType(REFCONTEXTRow)
            End Get
         End Property

#End Region 'NewRow

         Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
               Return enumTableKind.UserTableLevel4
            End Get
         End Property

         ''' <summary>
         ''' Typed REFCONTEXT row. Each property casts _container to REFCONTEXTTable, so the row
         ''' must belong to that table type.
         ''' </summary>
         Public Class REFCONTEXTRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As REFCONTEXTTable)
               MyBase.New(table)
            End Sub

#Region "Property Columns"

            Public Property PKEY() As String
               Get
                  Return MyBase.Get(DirectCast(_container, REFCONTEXTTable).PKEYColumn)
               End Get
               Set(value As String)
                  MyBase.Set(DirectCast(_container, REFCONTEXTTable).PKEYColumn, value)
               End Set
            End Property

            Public Property REFPKEY() As String
               Get
                  Return MyBase.Get(DirectCast(_container, REFCONTEXTTable).REFPKEYColumn)
               End Get
               Set(value As String)
                  MyBase.Set(DirectCast(_container, REFCONTEXTTable).REFPKEYColumn, value)
               End Set
            End Property

            Public Property IDX() As Integer
               Get
                  Return MyBase.Get(DirectCast(_container, REFCONTEXTTable).IDXColumn)
               End Get
               Set(value As Integer)
                  MyBase.Set(DirectCast(_container, REFCONTEXTTable).IDXColumn, value)
               End Set
            End Property

            Public Property VALUE() As String
               Get
                  Return MyBase.Get(DirectCast(_container, REFCONTEXTTable).VALUEColumn)
               End Get
               Set(value As String)
                  MyBase.Set(DirectCast(_container, REFCONTEXTTable).VALUEColumn, value)
               End Set
            End Property

            Public Property VALUEFIC() As String
               Get
                  Return MyBase.Get(DirectCast(_container, REFCONTEXTTable).VALUEFICColumn)
               End Get
               Set(value As String)
                  MyBase.Set(DirectCast(_container, REFCONTEXTTable).VALUEFICColumn, value)
               End Set
            End Property

            Public Property VALUEQMODE() As String
               Get
                  Return MyBase.Get(DirectCast(_container, REFCONTEXTTable).VALUEQMODEColumn)
               End Get
               Set(value As String)
                  MyBase.Set(DirectCast(_container, REFCONTEXTTable).VALUEQMODEColumn, value)
               End Set
            End Property

            Public Property VALUEINFOCONDPARAM() As String
               Get
                  Return MyBase.Get(DirectCast(_container, REFCONTEXTTable).VALUEINFOCONDPARAMColumn)
               End Get
               Set(value As String)
                  MyBase.Set(DirectCast(_container, REFCONTEXTTable).VALUEINFOCONDPARAMColumn, value)
               End Set
            End Property

            Public Property VALUEDB() As String
               Get
                  Return MyBase.Get(DirectCast(_container, REFCONTEXTTable).VALUEDBColumn)
               End Get
               Set(value As String)
                  MyBase.Set(DirectCast(_container, REFCONTEXTTable).VALUEDBColumn, value)
               End Set
            End Property

            ''' <summary>
            ''' Plain pass-through with no checks. The parent's REFCONTEXT setter also writes this
            ''' column, as it does VALUE2, whenever the stored reference changes.
            ''' </summary>
            Public Property VALUE1() As String
               Get
                  Return MyBase.Get(DirectCast(_container, REFCONTEXTTable).VALUE1Column)
               End Get
               Set(value As String)
                  MyBase.Set(DirectCast(_container, REFCONTEXTTable).VALUE1Column, value)
               End Set
            End Property

            Public Property VALUE2() As String
               Get
                  Return MyBase.Get(DirectCast(_container, REFCONTEXTTable).VALUE2Column)
               End Get
               Set(value As String)
                  MyBase.Set(DirectCast(_container, REFCONTEXTTable).VALUE2Column, value)
               End Set
            End Property
#End Region 'Column Properties
         End Class

      End Class

#End Region 'TypedViews and Tables

#Region "ViewClasses"

      Partial Public Class ROOMST01RowView
         Inherits ModelRowView

         ''' <summary>
         ''' Row view for ROOMST01View. Each property casts _container to ROOMST01View and reads or
         ''' writes the matching view column built in CreateColumns. This property's display name is
         ''' LIST_DESC because it is bound to LIST's VALUE column, the same column
         ''' ROOMST01Row.LIST_DESC reads.
         ''' </summary>
         <System.ComponentModel.DisplayName("LIST_DESC")>
         Public Property LIST_VALUE() As String
            Get
               Return MyBase.Get(DirectCast(_container, ROOMST01View).LIST_VALUEColumn)
            End Get
            Set(value As String)
               MyBase.Set(DirectCast(_container, ROOMST01View).LIST_VALUEColumn, value)
            End Set
         End Property

         ''' <summary>
         ''' Properties whose display name matches their own name map one to one onto child columns.
         ''' Only the VALUE and VALUEDB columns are shown under the LIST_DESC, LIST, REFCONTEXT_DESC
         ''' and REFCONTEXT names.
         ''' </summary>
         <System.ComponentModel.DisplayName("LIST_VALUEFIC")>
         Public Property LIST_VALUEFIC() As String
            Get
               Return MyBase.Get(DirectCast(_container, ROOMST01View).LIST_VALUEFICColumn)
            End Get
            Set(value As String)
               MyBase.Set(DirectCast(_container, ROOMST01View).LIST_VALUEFICColumn, value)
            End Set
         End Property

         <System.ComponentModel.DisplayName("LIST_VALUEQMODE")>
         Public Property LIST_VALUEQMODE() As String
            Get
               Return MyBase.Get(DirectCast(_container, ROOMST01View).LIST_VALUEQMODEColumn)
            End Get
            Set(value As String)
               MyBase.Set(DirectCast(_container, ROOMST01View).LIST_VALUEQMODEColumn, value)
            End Set
         End Property

         <System.ComponentModel.DisplayName("LIST_VALUEINFOCONDPARAM")>
         Public Property LIST_VALUEINFOCONDPARAM() As String
            Get
               Return MyBase.Get(DirectCast(_container, ROOMST01View).LIST_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
               MyBase.Set(DirectCast(_container, ROOMST01View).LIST_VALUEINFOCONDPARAMColumn, value)
            End Set
         End Property

         ''' <summary>
         ''' Display name LIST matches ROOMST01Row.LIST, which reads the same VALUEDB column. This
         ''' setter calls MyBase.Set on the view column, not ROOMST01Row.LIST, whose setter also
         ''' copies the value into VALUE.
         ''' </summary>
         <System.ComponentModel.DisplayName("LIST")>
         Public Property LIST_VALUEDB() As String
            Get
               Return MyBase.Get(DirectCast(_container, ROOMST01View).LIST_VALUEDBColumn)
            End Get
            Set(value As String)
               MyBase.Set(DirectCast(_container, ROOMST01View).LIST_VALUEDBColumn, value)
            End Set
         End Property

         ''' <summary>
         ''' Display name REFCONTEXT_DESC for REFCONTEXT's VALUE column, mirroring LIST_VALUE above.
         ''' </summary>
         <System.ComponentModel.DisplayName("REFCONTEXT_DESC")>
         Public Property REFCONTEXT_VALUE() As String
            Get
               Return MyBase.Get(DirectCast(_container, ROOMST01View).REFCONTEXT_VALUEColumn)
            End Get
            Set(value As String)
               MyBase.Set(DirectCast(_container, ROOMST01View).REFCONTEXT_VALUEColumn, value)
            End Set
         End Property

         <System.ComponentModel.DisplayName("REFCONTEXT_VALUEFIC")>
         Public Property REFCONTEXT_VALUEFIC() As String
            Get
               Return MyBase.Get(DirectCast(_container, ROOMST01View).REFCONTEXT_VALUEFICColumn)
            End Get
            Set(value As String)
               MyBase.Set(DirectCast(_container, ROOMST01View).REFCONTEXT_VALUEFICColumn, value)
            End Set
         End Property

         <System.ComponentModel.DisplayName("REFCONTEXT_VALUEQMODE")>
         Public Property REFCONTEXT_VALUEQMODE() As String
            Get
               Return MyBase.Get(DirectCast(_container, ROOMST01View).REFCONTEXT_VALUEQMODEColumn)
            End Get
            Set(value As String)
               MyBase.Set(DirectCast(_container, ROOMST01View).REFCONTEXT_VALUEQMODEColumn, value)
            End Set
         End Property

         <System.ComponentModel.DisplayName("REFCONTEXT_VALUEINFOCONDPARAM")>
         Public Property REFCONTEXT_VALUEINFOCONDPARAM() As String
            Get
               Return MyBase.Get(DirectCast(_container, ROOMST01View).REFCONTEXT_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
               MyBase.Set(DirectCast(_container, ROOMST01View).REFCONTEXT_VALUEINFOCONDPARAMColumn, value)
            End Set
         End Property

         ''' <summary>
         ''' Display name REFCONTEXT matches ROOMST01Row.REFCONTEXT, which reads this VALUEDB
         ''' column. This setter calls MyBase.Set on the view column, not the REFCONTEXT setter that
         ''' also resets VALUE, VALUE1 and VALUE2.
         ''' </summary>
         <System.ComponentModel.DisplayName("REFCONTEXT")>
         Public Property REFCONTEXT_VALUEDB() As String
            Get
               Return MyBase.Get(DirectCast(_container, ROOMST01View).REFCONTEXT_VALUEDBColumn)
            End Get
            Set(value As String)
               MyBase.Set(DirectCast(_container, ROOMST01View).REFCONTEXT_VALUEDBColumn, value)
            End Set
         End Property

         ''' <summary>
         ''' VALUE1 and VALUE2 reach the view only through this property and the next; LIST has no
         ''' such columns.
         ''' </summary>
         <System.ComponentModel.DisplayName("REFCONTEXT_VALUE1")>
         Public Property REFCONTEXT_VALUE1() As String
            Get
               Return MyBase.Get(DirectCast(_container, ROOMST01View).REFCONTEXT_VALUE1Column)
            End Get
            Set(value As String)
               MyBase.Set(DirectCast(_container, ROOMST01View).REFCONTEXT_VALUE1Column, value)
            End Set
         End Property

         ''' <summary>
         ''' Last of the seven REFCONTEXT view properties, one for each REFCONTEXT column that
         ''' CreateColumns binds.
         ''' </summary>
         <System.ComponentModel.DisplayName("REFCONTEXT_VALUE2")>
         Public Property REFCONTEXT_VALUE2() As String
            Get
               Return MyBase.Get(DirectCast(_container, ROOMST01View).REFCONTEXT_VALUE2Column)
            End Get
            Set(value As String)
               MyBase.Set(DirectCast(_container, ROOMST01View).REFCONTEXT_VALUE2Column, value)
            End Set
         End Property
      End Class
#End Region 'ViewClasses

   End Class

End Namespace
