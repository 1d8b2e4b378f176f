Imports PatConstants
Imports ObroFen.Collections.Generic
Imports ObroFen.Common.CommonFunctions
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Interfaces
Namespace BaseTypes.PI.RECO
    ''' <summary>
    ''' This is a flat view in which each row combines a RECO row with the value columns of its
    ''' BIBLIMPPKEY child.
    ''' </summary>
    Public Class RECOView
        Inherits ObroFen.Data.Specialized.ModelView

#Region "Columns"

        ''' <summary>
        ''' The view's column fields stay Nothing until CreateColumns assigns them, and the
        ''' read-only properties further down return these fields as they stand, so reading one of
        ''' those properties before CreateColumns has run gives Nothing.
        ''' </summary>
        Protected _RECO_BEZEICHNUNGColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' RECO_PKEY maps the key column of RECOTable, the same PKEY that serves as the parent side
        ''' of every child relation and that every child getter in RECORow matches against REFPKEY.
        ''' </summary>
        Protected _RECO_PKEYColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' The six BIBLIMPPKEY fields point into the child table rather than into RECOTable;
        ''' CreateColumns ties each of them to the matching column field of BIBLIMPPKEYTable.
        ''' </summary>
        Protected _BIBLIMPPKEY_VALUEColumn As ModelColumn(Of String, String)
        Protected _BIBLIMPPKEY_VALUE1Column As ModelColumn(Of String, String)
        Protected _BIBLIMPPKEY_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _BIBLIMPPKEY_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _BIBLIMPPKEY_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _BIBLIMPPKEY_VALUEQMODEColumn As ModelColumn(Of String, String)


#End Region

#Region "New RECOView"

        ''' <summary>
        ''' Each call builds a new RECOTable for the document, with its own child tables and
        ''' relations.
        ''' </summary>
        Public Sub New(ByVal document As RECODocument)
            ' The new RECOTable runs its document constructor, which adds the columns, creates the
            ' six child tables and then the six relations, so the table handed on to the next
            ' constructor is complete before the view receives it.
            Me.New(New RECOTable(document))
        End Sub

        ''' <summary>
        ''' CreateColumns later reads "RECO" and "BIBLIMPPKEY" from _tables and casts them to
        ''' RECOTable and BIBLIMPPKEYTable, so whatever fills _tables for this view must supply both
        ''' names with those types.
        ''' </summary>
        Public Sub New(ByVal mt As RECOTable)
            MyBase.New("RECO", mt)
        End Sub

        ''' <summary>
        ''' This creates a view of RECO rows under parentRow through relation. The next overload
        ''' takes the raw table row instead of the row view.
        ''' </summary>
        Public Sub New(ByVal parentRow As RECORowView, ByVal relation As ModelRelation)
            ' The parent row and the relation go to ModelView unchanged, and no filtering by the
            ' relation is done in the code here.
            MyBase.New("RECO", parentRow, relation)
        End Sub

        ''' <summary>
        ''' This overload accepts a RECORow taken straight from a RECOTable, so a caller that holds
        ''' only the table row does not have to wrap it in a RECORowView first.
        ''' </summary>
        Public Sub New(ByVal parentRow As RECOTable.RECORow, ByVal relation As ModelRelation)
            MyBase.New("RECO", parentRow, relation)
        End Sub

#End Region

#Region "CreateColumns"

        ''' <summary>
        ''' BEZEICHNUNG and PKEY come from RECO, and six value columns come from the single
        ''' BIBLIMPPKEY child row. Author and LastModifiedBy have no flat column here and are
        ''' reachable only through RECORow.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' CType throws InvalidCastException if the "RECO" entry is some other table type; a
            ' RECOView.RECOTable or a subclass of it passes.
            Dim tableRECO As RECOTable = CType(Me._tables.Value("RECO"), RECOTable)
            ' The cast accepts only a BIBLIMPPKEYTable or a subclass, the type that
            ' RECOTable.CreateChildTables builds under this name; any other type makes CType throw
            ' InvalidCastException.
            Dim tableBIBLIMPPKEY As BIBLIMPPKEYTable = CType(Me._tables.Value("BIBLIMPPKEY"), BIBLIMPPKEYTable)

            ' The first argument is the view column name, built as table name, underscore and
            ' column name, and the second is the source column of the table; RECORowView reaches
            ' each column through these objects, not through the names.
            _RECO_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("RECO_BEZEICHNUNG", tableRECO.BEZEICHNUNGColumn)
            ' Columns are added in a fixed order, the two RECO columns first and then the six
            ' BIBLIMPPKEY columns, and that is the order in which they stand in Me.Columns.
            Me.Columns.Add(_RECO_BEZEICHNUNGColumn)

            _RECO_PKEYColumn = New ModelColumn(Of String, String)("RECO_PKEY", tableRECO.PKEYColumn)
            Me.Columns.Add(_RECO_PKEYColumn)

            ' BIBLIMPPKEY_VALUE maps VALUE, the column that RECORow.BIBLIMPPKEY_DESC reads and
            ' that the RECORow.BIBLIMPPKEY setter overwrites together with VALUEDB.
            _BIBLIMPPKEY_VALUEColumn = New ModelColumn(Of String, String)("BIBLIMPPKEY_VALUE", tableBIBLIMPPKEY.VALUEColumn)
            Me.Columns.Add(_BIBLIMPPKEY_VALUEColumn)

            ' BIBLIMPPKEY_VALUE1 maps VALUE1, which the RECORow.BIBLIMPPKEY setter sets to Nothing
            ' whenever the stored key changes.
            _BIBLIMPPKEY_VALUE1Column = New ModelColumn(Of String, String)("BIBLIMPPKEY_VALUE1", tableBIBLIMPPKEY.VALUE1Column)
            Me.Columns.Add(_BIBLIMPPKEY_VALUE1Column)

            ' BIBLIMPPKEY_VALUEDB maps VALUEDB, the column the RECORow.BIBLIMPPKEY getter returns;
            ' a write through this view column does not go through that setter, so VALUE and
            ' VALUE1 are not updated with it.
            _BIBLIMPPKEY_VALUEDBColumn = New ModelColumn(Of String, String)("BIBLIMPPKEY_VALUEDB", tableBIBLIMPPKEY.VALUEDBColumn)
            Me.Columns.Add(_BIBLIMPPKEY_VALUEDBColumn)

            ' VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE have no property on RECORow, so in the
            ' code here they are reached through this view or through BIBLIMPPKEYRow.
            _BIBLIMPPKEY_VALUEFICColumn = New ModelColumn(Of String, String)("BIBLIMPPKEY_VALUEFIC", tableBIBLIMPPKEY.VALUEFICColumn)
            Me.Columns.Add(_BIBLIMPPKEY_VALUEFICColumn)

            _BIBLIMPPKEY_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BIBLIMPPKEY_VALUEINFOCONDPARAM", tableBIBLIMPPKEY.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(_BIBLIMPPKEY_VALUEINFOCONDPARAMColumn)

            _BIBLIMPPKEY_VALUEQMODEColumn = New ModelColumn(Of String, String)("BIBLIMPPKEY_VALUEQMODE", tableBIBLIMPPKEY.VALUEQMODEColumn)
            Me.Columns.Add(_BIBLIMPPKEY_VALUEQMODEColumn)


        End Sub

#End Region

#Region "Properties"

        ''' <summary>
        ''' RECORowView passes the objects returned by these properties to Get and Set, so the
        ''' fields must be filled by CreateColumns before any row view reads or writes a value.
        ''' </summary>
        Public ReadOnly Property RECO_BEZEICHNUNGColumn As ModelColumn(Of String, String)
            Get
                Return _RECO_BEZEICHNUNGColumn
            End Get
        End Property

        ''' <summary>
        ''' The column maps RECO.PKEY, the value that the RECORow child getters compare with REFPKEY
        ''' when they look for child rows.
        ''' </summary>
        Public ReadOnly Property RECO_PKEYColumn As ModelColumn(Of String, String)
            Get
                Return _RECO_PKEYColumn
            End Get
        End Property

        ''' <summary>
        ''' This and the five properties after it return columns that map into BIBLIMPPKEYTable, not
        ''' into RECOTable.
        ''' </summary>
        Public ReadOnly Property BIBLIMPPKEY_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _BIBLIMPPKEY_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property BIBLIMPPKEY_VALUE1Column As ModelColumn(Of String, String)
            Get
                Return _BIBLIMPPKEY_VALUE1Column
            End Get
        End Property

        Public ReadOnly Property BIBLIMPPKEY_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _BIBLIMPPKEY_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property BIBLIMPPKEY_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _BIBLIMPPKEY_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property BIBLIMPPKEY_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _BIBLIMPPKEY_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property BIBLIMPPKEY_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _BIBLIMPPKEY_VALUEQMODEColumn
            End Get
        End Property


#End Region

#Region "New"

        ''' <summary>
        ''' Inner rows must be RECORow, because CType throws InvalidCastException for any other row
        ''' type.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            ' The row view receives this view, which its properties cast back to RECOView to find
            ' the column objects, together with the RECORow it wraps.
            Return New RECORowView(Me, CType(innerRow, RECOTable.RECORow))
        End Function

#End Region

#Region "RowType"

        ''' <summary>
        ''' This must stay in step with NewRow, which builds a RECORowView.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(RECORowView)
            End Get
        End Property

#End Region

#Region "RECOTable"

        ''' <summary>
        ''' This table holds the RECO rows and owns six child tables, each linked by its REFPKEY to
        ''' PKEY here.
        ''' </summary>
        Public Class RECOTable
            Inherits ObroFen.Data.Specialized.ModelTable
            ''' <summary>
            ''' PKEYColumn is flagged IsPKey and is the parent column of all six relations built in
            ''' the document constructor; BEZEICHNUNGColumn takes part in no relation.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly BEZEICHNUNGColumn As ModelColumn(Of String)
            ''' <summary>
            ''' Clone uses this constructor. It builds the columns but no child tables and no
            ''' relations, and leaves the rest to InitClone.
            ''' </summary>
            Protected Sub New()
                ' The base receives only the table name here, while the public constructor also
                ' passes the document.
                MyBase.New("RECO")
                ' The column setup is repeated from the other constructor, because these ReadOnly
                ' fields can be assigned only inside a constructor.
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG", Nothing)
                ' AddColumns runs after both fields are set, since it adds the field values to
                ' Columns and would add Nothing if it ran earlier.
                AddColumns()
                ' InitClass follows AddColumns in both constructors, so it runs with the columns
                ' already in place.
                InitClass()
            End Sub

            ''' <summary>
            ''' The order matters. Columns come first, then the child tables, then the relations,
            ''' because each CreateRelation call asks for the child's REFPKEY column by table name.
            ''' Every relation links PKEY here to REFPKEY in the child.
            ''' </summary>
            Public Sub New(ByVal document As RECODocument)
                MyBase.New("RECO", document)
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG", Nothing)
                AddColumns()
                ' Because CreateChildTables is Overridable and called from this constructor, a
                ' subclass override runs before the subclass's own constructor body has run.
                CreateChildTables()
                ' Each call takes the parent column by name from Me.Columns and the child column
                ' through Me.Column with the child table name and "REFPKEY"; relation names are
                ' "RECO_" followed by the child table name.
                Me.CreateRelation("RECO_RECOST03", Me.Columns.Column("PKEY"), Me.Column("RECOST03", "REFPKEY"), True)
                Me.CreateRelation("RECO_RECOST02", Me.Columns.Column("PKEY"), Me.Column("RECOST02", "REFPKEY"), True)
                Me.CreateRelation("RECO_RECOST01", Me.Columns.Column("PKEY"), Me.Column("RECOST01", "REFPKEY"), True)
                Me.CreateRelation("RECO_USERDATZUIDBER", Me.Columns.Column("PKEY"), Me.Column("USERDATZUIDBER", "REFPKEY"), True)
                Me.CreateRelation("RECO_USERDATAENIDBER", Me.Columns.Column("PKEY"), Me.Column("USERDATAENIDBER", "REFPKEY"), True)
                ' RECO_BIBLIMPPKEY links the child table whose value columns CreateColumns
                ' flattens into the view and which BIBLIMPPKEY_Row reads.
                Me.CreateRelation("RECO_BIBLIMPPKEY", Me.Columns.Column("PKEY"), Me.Column("BIBLIMPPKEY", "REFPKEY"), True)
                ' Here InitClass runs last, after the columns, the child tables and all six
                ' relations exist.
                InitClass()
            End Sub

            ''' <summary>
            ''' The copy starts from the parameterless constructor, so it gets no child tables or
            ''' relations from the code here.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return Me.InitClone(New RECOView.RECOTable())
            End Function

            Protected Sub AddColumns()
                ' PKEY is added before BEZEICHNUNG, and this order becomes the column order of the
                ' table.
                Columns.Add(PKEYColumn)
                Columns.Add(BEZEICHNUNGColumn)

            End Sub

            ''' <summary>
            ''' The local variables are dropped at once, so each table is reached later only through
            ''' the parent passed to its constructor, by its name. A subclass that overrides this
            ''' still meets the constructor's relations, which ask for these six table names.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                ' The three RECOST tables come from their own view classes, while the other three
                ' are nested in RECOView; every constructor receives Me as its parent table.
                Dim tableRECOST03 As New RECOST03View.RECOST03Table(Me)
                Dim tableRECOST02 As New RECOST02View.RECOST02Table(Me)
                Dim tableRECOST01 As New RECOST01View.RECOST01Table(Me)
                Dim tableUSERDATZUIDBER As New USERDATZUIDBERTable(Me)
                Dim tableUSERDATAENIDBER As New USERDATAENIDBERTable(Me)
                ' BIBLIMPPKEYTable(Me) passes the name "BIBLIMPPKEY" to its base, the same name
                ' the relation above, CreateColumns and RECORow.BIBLIMPPKEY_Row use to find it.
                Dim tableBIBLIMPPKEY As New BIBLIMPPKEYTable(Me)

            End Sub

            ''' <summary>
            ''' Both arguments are ignored, so the view always covers this whole table.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                ' RECOView(Me) goes through the view's table constructor, so no second RECOTable
                ' is built here, unlike the view's document constructor.
                Return New RECOView(Me)
            End Function

            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Every new RECO row starts with the shared initialPrimaryKeyValue, whereas the
                ' child tables use the row's own RowIdentifier. The child getters link by Me.PKEY,
                ' so children created before PKEY gets its final value carry that initial value in
                ' REFPKEY.
                result.Item(Me.PrimaryKeyColumn) = ObroFen.Data.Specialized.ModelTable.initialPrimaryKeyValue
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' NewRow builds and initializes a row but does not add it to the table; the child
                ' getters in RECORow show the sequence used here: NewRow, set the keys, then
                ' AddRow.
                Return Me.InitRow(New RECORow(Me))
            End Function

            ''' <summary>
            ''' Typ der Datenzeilen der Tabelle
            ''' </summary>

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(RECORow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    ' The three child table classes nested here report ChildTable instead.
                    Return enumTableKind.DefaultTable
                End Get
            End Property

            ''' <summary>
            ''' This row gives typed access to the RECO columns and to the linked child rows. The
            ''' three single-row children are created on first access if they are missing.
            ''' </summary>
            Public Class RECORow
                Inherits ObroFen.Data.ModelRow
                ''' <summary>
                ''' Every property below casts _container back to RECOTable, so a row whose
                ''' container is some other table type throws InvalidCastException on first access.
                ''' </summary>
                Public Sub New(ByVal table As RECOTable)
                    MyBase.New(table)
                End Sub
                ''' <summary>
                ''' The child getters read this property at the moment they are called, so they find
                ''' only child rows whose REFPKEY equals the value it holds then.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return [Get](Of String)(CType(_container, RECOTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, RECOTable).PKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' BEZEICHNUNG is a plain column with no link to any child row.
                ''' </summary>
                Public Property BEZEICHNUNG As String
                    Get
                        Return [Get](Of String)(CType(_container, RECOTable).BEZEICHNUNGColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, RECOTable).BEZEICHNUNGColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Returns the RECOST03 child at position rowIndex among the rows whose REFPKEY
                ''' equals this row's PKEY. As the Default property, row(i) on a RECORow means this
                ''' property. If the position is out of range and ensureRow is False, the result is
                ''' Nothing.
                ''' </summary>
                Default Public ReadOnly Property RECOST03_Row(ByVal rowIndex As Integer, ByVal Optional ensureRow As Boolean = False) As RECOST03View.RECOST03Table.RECOST03Row
                    Get
                        ' The name "RECOST03" must match the table created in CreateChildTables,
                        ' and CType requires that table to be a RECOST03Table.
                        Dim peerTable As RECOST03View.RECOST03Table = CType(MyBase.GetSafeChildTableProperties("RECOST03"), RECOST03View.RECOST03Table)
                        ' Rows(Me.PKEY) gives the rows of the REFPKEY index whose key equals this
                        ' row's PKEY, and rowIndex counts positions in that collection, not IDX
                        ' values.
                        Dim index As ModelRowCollection = peerTable.IndexContainer.GetIndex(peerTable.REFPKEYColumn).Rows(Me.PKEY)
                        Dim result As RECOST03View.RECOST03Table.RECOST03Row
                        ' For example, with three children and rowIndex 1, Count 3 is greater than
                        ' 1, so the second row of the collection is returned at once and ensureRow
                        ' plays no part.
                        If index.Count > rowIndex Then
                            result = CType(index(rowIndex), RECOST03View.RECOST03Table.RECOST03Row)
                        Else
                            If ensureRow Then
                                ' With ensureRow, rows are appended until the position exists, and
                                ' the last row added is returned. For example, with one child and
                                ' rowIndex 2, rows with IDX 1 and 2 are added and the IDX 2 row is
                                ' returned. The loop ends only if AddRow makes each new row show
                                ' up in index, the collection read before the loop.
                                Do
                                    result = CType(peerTable.NewRow(), RECOST03View.RECOST03Table.RECOST03Row)
                                    ' This replaces the key set by NewRow with a fresh GUID in "N"
                                    ' form, 32 hex digits without hyphens.
                                    result.PKEY = System.Guid.NewGuid().ToString("N")
                                    result.REFPKEY = Me.PKEY
                                    ' IDX is the count before the add, so appended rows number on
                                    ' from the existing ones. Rows that were already there keep
                                    ' whatever IDX they hold.
                                    result.IDX = CInt(index.Count)
                                    ' AddRow puts the row into peerTable, and the loop condition
                                    ' then reads index.Count again to decide whether another row
                                    ' is needed.
                                    peerTable.AddRow(result)
                                Loop While index.Count <= rowIndex
                            Else
                                ' Without ensureRow a missing position gives Nothing and leaves
                                ' the table unchanged.
                                result = Nothing
                            End If
                        End If
                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' This only reads and never creates rows; it yields nothing when the row has no
                ''' RECOST03 children. No sorting by IDX is done here.
                ''' </summary>
                Public ReadOnly Property RECOST03_Rows() As IEnumerable(Of RECOST03View.RECOST03Table.RECOST03Row)
                    Get
                        Dim peerTable As RECOST03View.RECOST03Table = CType(MyBase.GetSafeChildTableProperties("RECOST03"), RECOST03View.RECOST03Table)
                        ' The rows come from the same index collection that RECOST03_Row reads by
                        ' position, so the i-th row here is RECOST03_Row(i) as long as the table
                        ' is not changed in between.
                        Return peerTable.IndexContainer.GetIndex(peerTable.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of RECOST03View.RECOST03Table.RECOST03Row)()
                    End Get
                End Property

                ''' <summary>
                ''' The rules are the same as for RECOST03_Row, applied to RECOST02, but this is not
                ''' the default property.
                ''' </summary>
                Public ReadOnly Property RECOST02_Row(ByVal rowIndex As Integer, ByVal Optional ensureRow As Boolean = False) As RECOST02View.RECOST02Table.RECOST02Row
                    Get
                        ' As this is not the default property, it must be called by name, for
                        ' example row.RECOST02_Row(0, True).
                        Dim peerTable As RECOST02View.RECOST02Table = CType(MyBase.GetSafeChildTableProperties("RECOST02"), RECOST02View.RECOST02Table)
                        Dim index As ModelRowCollection = peerTable.IndexContainer.GetIndex(peerTable.REFPKEYColumn).Rows(Me.PKEY)
                        Dim result As RECOST02View.RECOST02Table.RECOST02Row
                        ' For example, with no RECOST02 children, rowIndex 0 and ensureRow True,
                        ' Count 0 is not greater than 0, so one row with IDX 0 is added and
                        ' returned.
                        If index.Count > rowIndex Then
                            result = CType(index(rowIndex), RECOST02View.RECOST02Table.RECOST02Row)
                        Else
                            If ensureRow Then
                                Do
                                    result = CType(peerTable.NewRow(), RECOST02View.RECOST02Table.RECOST02Row)
                                    result.PKEY = System.Guid.NewGuid().ToString("N")
                                    result.REFPKEY = Me.PKEY
                                    ' As in RECOST03_Row, IDX takes the count before each add, so
                                    ' a run of appended rows numbers on without gaps.
                                    result.IDX = CInt(index.Count)
                                    peerTable.AddRow(result)
                                Loop While index.Count <= rowIndex
                            Else
                                result = Nothing
                            End If
                        End If
                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' This reads the RECOST02 children by REFPKEY in the same way as RECOST03_Rows,
                ''' adds no rows, and yields nothing when there are none.
                ''' </summary>
                Public ReadOnly Property RECOST02_Rows() As IEnumerable(Of RECOST02View.RECOST02Table.RECOST02Row)
                    Get
                        Dim peerTable As RECOST02View.RECOST02Table = CType(MyBase.GetSafeChildTableProperties("RECOST02"), RECOST02View.RECOST02Table)
                        Return peerTable.IndexContainer.GetIndex(peerTable.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of RECOST02View.RECOST02Table.RECOST02Row)()
                    End Get
                End Property

                ''' <summary>
                ''' The rules are the same as for RECOST03_Row, applied to RECOST01, but this is not
                ''' the default property.
                ''' </summary>
                Public ReadOnly Property RECOST01_Row(ByVal rowIndex As Integer, ByVal Optional ensureRow As Boolean = False) As RECOST01View.RECOST01Table.RECOST01Row
                    Get
                        ' The name "RECOST01" must match the table created in CreateChildTables,
                        ' and CType requires it to be a RECOST01Table.
                        Dim peerTable As RECOST01View.RECOST01Table = CType(MyBase.GetSafeChildTableProperties("RECOST01"), RECOST01View.RECOST01Table)
                        Dim index As ModelRowCollection = peerTable.IndexContainer.GetIndex(peerTable.REFPKEYColumn).Rows(Me.PKEY)
                        Dim result As RECOST01View.RECOST01Table.RECOST01Row
                        ' For example, with two children, rowIndex 3 and ensureRow True, rows with
                        ' IDX 2 and 3 are added and the IDX 3 row is returned.
                        If index.Count > rowIndex Then
                            result = CType(index(rowIndex), RECOST01View.RECOST01Table.RECOST01Row)
                        Else
                            If ensureRow Then
                                Do
                                    result = CType(peerTable.NewRow(), RECOST01View.RECOST01Table.RECOST01Row)
                                    result.PKEY = System.Guid.NewGuid().ToString("N")
                                    result.REFPKEY = Me.PKEY
                                    result.IDX = CInt(index.Count)
                                    peerTable.AddRow(result)
                                Loop While index.Count <= rowIndex
                            Else
                                result = Nothing
                            End If
                        End If
                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' This reads the RECOST01 children by REFPKEY like the other Rows properties, adds
                ''' no rows, and yields nothing when there are none.
                ''' </summary>
                Public ReadOnly Property RECOST01_Rows() As IEnumerable(Of RECOST01View.RECOST01Table.RECOST01Row)
                    Get
                        Dim peerTable As RECOST01View.RECOST01Table = CType(MyBase.GetSafeChildTableProperties("RECOST01"), RECOST01View.RECOST01Table)
                        Return peerTable.IndexContainer.GetIndex(peerTable.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of RECOST01View.RECOST01Table.RECOST01Row)()
                    End Get
                End Property

                ''' <summary>
                ''' Reading this adds a child row when none exists yet, so plain getters such as
                ''' Author and Author_DESC can change the table. Only the first row in the index is
                ''' used, and any further rows for the same PKEY are ignored. The added row keeps
                ''' IDX at its default of 0.
                ''' </summary>
                Public ReadOnly Property USERDATZUIDBER_Row As USERDATZUIDBERTable.USERDATZUIDBERRow
                    Get
                        ' The name "USERDATZUIDBER" must match the table created in
                        ' CreateChildTables, and CType requires it to be a USERDATZUIDBERTable.
                        Dim peerTable As USERDATZUIDBERTable = CType(MyBase.GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)
                        Dim index As ModelRowCollection = peerTable.IndexContainer.GetIndex(peerTable.REFPKEYColumn).Rows(Me.PKEY)
                        Dim result As USERDATZUIDBERTable.USERDATZUIDBERRow
                        ' With one or more matching rows the first is taken; only a count of zero
                        ' leads to a new row.
                        If index.Count <> 0 Then
                            result = CType(index(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
                        Else
                            ' NewRow runs InitRow, which sets PKEY to the row's RowIdentifier; the
                            ' next line replaces that value with a GUID.
                            result = CType(peerTable.NewRow(), USERDATZUIDBERTable.USERDATZUIDBERRow)
                            result.PKEY = System.Guid.NewGuid().ToString("N")
                            ' If this RECO row still holds the initial key set by
                            ' RECOTable.InitRow, the new child is linked under that initial value.
                            result.REFPKEY = Me.PKEY
                            ' Both keys are set before AddRow, so the row enters the table already
                            ' carrying its link to this RECO row.
                            peerTable.AddRow(result)
                        End If
                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' Author reads VALUEDB, while Author_DESC reads VALUE. The setter writes both, so
                ''' they agree after a change until VALUE is written elsewhere.
                ''' </summary>
                Public Property Author As String
                    Get
                        ' Each read goes through USERDATZUIDBER_Row, so reading Author on a RECO
                        ' row that has no such child adds one.
                        Return USERDATZUIDBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        ' With evaluates USERDATZUIDBER_Row once, so both assignments go to the
                        ' same row, and a row missing before the set is added at most once.
                        With USERDATZUIDBER_Row
                            ' An equal value is skipped, so setting the current VALUEDB writes
                            ' nothing and leaves VALUE as it is, even if VALUE differs from
                            ' VALUEDB.
                            If Not Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Author_DESC reads VALUE of the same child row, which can differ from Author when
                ''' VALUE was written without going through the Author setter.
                ''' </summary>
                Public ReadOnly Property Author_DESC() As String
                    Get
                        Return USERDATZUIDBER_Row.VALUE
                    End Get
                End Property
                ''' <summary>
                ''' The rules are the same as for USERDATZUIDBER_Row: the row is created on first
                ''' read, and only the first row is used.
                ''' </summary>
                Public ReadOnly Property USERDATAENIDBER_Row As USERDATAENIDBERTable.USERDATAENIDBERRow
                    Get
                        ' The name "USERDATAENIDBER" must match the table created in
                        ' CreateChildTables, and CType requires it to be a USERDATAENIDBERTable.
                        Dim peerTable As USERDATAENIDBERTable = CType(MyBase.GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)
                        Dim index As ModelRowCollection = peerTable.IndexContainer.GetIndex(peerTable.REFPKEYColumn).Rows(Me.PKEY)
                        Dim result As USERDATAENIDBERTable.USERDATAENIDBERRow
                        ' With one or more matching rows the first is taken; only a count of zero
                        ' leads to a new row.
                        If index.Count <> 0 Then
                            result = CType(index(0), USERDATAENIDBERTable.USERDATAENIDBERRow)
                        Else
                            result = CType(peerTable.NewRow(), USERDATAENIDBERTable.USERDATAENIDBERRow)
                            ' The GUID replaces the RowIdentifier key that NewRow set through
                            ' InitRow.
                            result.PKEY = System.Guid.NewGuid().ToString("N")
                            result.REFPKEY = Me.PKEY
                            ' Both keys are set before AddRow, as in USERDATZUIDBER_Row.
                            peerTable.AddRow(result)
                        End If
                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' This follows the same rules as Author, but on the USERDATAENIDBER row.
                ''' </summary>
                Public Property LastModifiedBy As String
                    Get
                        ' Like the Author getter, this reads through USERDATAENIDBER_Row, so a
                        ' first read can add a USERDATAENIDBER row.
                        Return USERDATAENIDBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        ' With evaluates USERDATAENIDBER_Row once, so the comparison and both
                        ' writes use the same row.
                        With USERDATAENIDBER_Row
                            If Not Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' LastModifiedBy_DESC reads VALUE, which can differ from LastModifiedBy when VALUE
                ''' was written without going through its setter.
                ''' </summary>
                Public ReadOnly Property LastModifiedBy_DESC() As String
                    Get
                        Return USERDATAENIDBER_Row.VALUE
                    End Get
                End Property
                ''' <summary>
                ''' The rules are the same as for USERDATZUIDBER_Row, so BIBLIMPPKEY,
                ''' BIBLIMPPKEY_DESC and their setters always work on a single child row.
                ''' </summary>
                Public ReadOnly Property BIBLIMPPKEY_Row As BIBLIMPPKEYTable.BIBLIMPPKEYRow
                    Get
                        ' The name "BIBLIMPPKEY" must match the table created in CreateChildTables
                        ' and looked up in CreateColumns, and CType requires it to be a
                        ' BIBLIMPPKEYTable.
                        Dim peerTable As BIBLIMPPKEYTable = CType(MyBase.GetSafeChildTableProperties("BIBLIMPPKEY"), BIBLIMPPKEYTable)
                        Dim index As ModelRowCollection = peerTable.IndexContainer.GetIndex(peerTable.REFPKEYColumn).Rows(Me.PKEY)
                        Dim result As BIBLIMPPKEYTable.BIBLIMPPKEYRow
                        If index.Count <> 0 Then
                            result = CType(index(0), BIBLIMPPKEYTable.BIBLIMPPKEYRow)
                        Else
                            ' Only PKEY and REFPKEY are set on the new row, so the value columns
                            ' keep whatever NewRow gave them.
                            result = CType(peerTable.NewRow(), BIBLIMPPKEYTable.BIBLIMPPKEYRow)
                            result.PKEY = System.Guid.NewGuid().ToString("N")
                            result.REFPKEY = Me.PKEY
                            peerTable.AddRow(result)
                        End If
                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' For example, with VALUEDB holding "A", setting "B" writes "B" to VALUEDB and
                ''' VALUE and sets VALUE1 to Nothing, while setting "A" writes nothing at all.
                ''' </summary>
                Public Property BIBLIMPPKEY As String
                    Get
                        ' Reading this getter can add a BIBLIMPPKEY row through BIBLIMPPKEY_Row,
                        ' just like the Author getter.
                        Return BIBLIMPPKEY_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        ' With evaluates BIBLIMPPKEY_Row once, so the comparison and all three
                        ' writes use the same child row.
                        With BIBLIMPPKEY_Row
                            If Not Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                                ' VALUE1 is cleared whenever the key changes, so it does not carry
                                ' over from the previous key. Setting an unchanged value leaves
                                ' VALUE1 alone.
                                .VALUE1 = Nothing
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' BIBLIMPPKEY_DESC reads VALUE, the same column that the flat view exposes as
                ''' BIBLIMPPKEY_VALUE.
                ''' </summary>
                Public ReadOnly Property BIBLIMPPKEY_DESC() As String
                    Get
                        Return BIBLIMPPKEY_Row.VALUE
                    End Get
                End Property


            End Class
        End Class

#End Region

#Region "BIBLIMPPKEYTable"

        ''' <summary>
        ''' This child table is linked to RECO by REFPKEY. RECORow uses VALUE, VALUEDB and VALUE1,
        ''' and the flat view also maps VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM.
        ''' </summary>
        Public Class BIBLIMPPKEYTable
            Inherits ObroFen.Data.Specialized.ModelTable
            ''' <summary>
            ''' The nine column fields are public and ReadOnly; RECOView.CreateColumns reads six of
            ''' them, and BIBLIMPPKEYRow reaches all nine through its container.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            ''' <summary>
            ''' REFPKEY holds the parent's PKEY; it is the child side of the RECO_BIBLIMPPKEY
            ''' relation, and RECORow looks rows up through an index on this column.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Int32)
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
            Public ReadOnly VALUE1Column As ModelColumn(Of String)
            ''' <summary>
            ''' The column fields are ReadOnly, which Visual Basic lets only a constructor assign,
            ''' so both constructors repeat the same setup. AddColumns must run after it, or it
            ''' would add Nothing.
            ''' </summary>
            Protected Sub New()
                ' Clone uses this constructor; the base receives only the table name and no parent
                ' table.
                MyBase.New("BIBLIMPPKEY")
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Int32)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The parent table goes to the base together with "BIBLIMPPKEY", the name RECOTable
            ''' passes to CreateRelation and RECORow passes to GetSafeChildTableProperties.
            ''' </summary>
            Public Sub New(ByVal parentTable As RECOTable)
                MyBase.New("BIBLIMPPKEY", parentTable)
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Int32)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' The copy starts from the protected constructor, so the code here gives it no
                ' parent table.
                Return Me.InitClone(New BIBLIMPPKEYTable())
            End Function

            ''' <summary>
            ''' Columns are added in field order, PKEY, REFPKEY and IDX first and then the value
            ''' columns, and this is the table's column order.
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
            End Sub

            ''' <summary>
            ''' A child key starts as the row's RowIdentifier, and the RECORow getters then replace
            ''' it with a GUID.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' The row is created and keyed by InitRow but not added; RECORow.BIBLIMPPKEY_Row
                ' adds it after setting its keys.
                Return Me.InitRow(New BIBLIMPPKEYRow(Me))
            End Function

            ''' <summary>
            ''' Typ der Datenzeilen der Tabelle
            ''' </summary>

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(BIBLIMPPKEYRow)
                End Get
            End Property

            ''' <summary>
            ''' This is marked as ChildTable, while RECOTable reports DefaultTable.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.ChildTable
                End Get
            End Property

            ''' <summary>
            ''' Each of the nine properties casts _container to BIBLIMPPKEYTable and reads or writes
            ''' through that table's column field, so the row works only inside a BIBLIMPPKEYTable.
            ''' </summary>
            Public Class BIBLIMPPKEYRow
                Inherits ObroFen.Data.ModelRow
                Public Sub New(ByVal table As BIBLIMPPKEYTable)
                    MyBase.New(table)
                End Sub
                ''' <summary>
                ''' PKEY starts as the RowIdentifier set by InitRow, and RECORow.BIBLIMPPKEY_Row
                ''' replaces it with a GUID before adding the row.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return [Get](Of String)(CType(_container, BIBLIMPPKEYTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, BIBLIMPPKEYTable).PKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' RECORow finds this row only while REFPKEY equals the PKEY of the RECO row asking
                ''' for it.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return [Get](Of String)(CType(_container, BIBLIMPPKEYTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, BIBLIMPPKEYTable).REFPKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' RECORow.BIBLIMPPKEY_Row does not set IDX, so rows added there keep the value
                ''' NewRow left in it.
                ''' </summary>
                Public Property IDX As Int32
                    Get
                        Return [Get](Of Int32)(CType(_container, BIBLIMPPKEYTable).IDXColumn)
                    End Get
                    Set(ByVal value As Int32)
                        [Set](Of Int32)(CType(_container, BIBLIMPPKEYTable).IDXColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUE is read by RECORow.BIBLIMPPKEY_DESC and written together with VALUEDB by
                ''' the RECORow.BIBLIMPPKEY setter.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return [Get](Of String)(CType(_container, BIBLIMPPKEYTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, BIBLIMPPKEYTable).VALUEColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM are not used by RECORow; they are
                ''' reached here and through the flat view.
                ''' </summary>
                Public Property VALUEFIC As String
                    Get
                        Return [Get](Of String)(CType(_container, BIBLIMPPKEYTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, BIBLIMPPKEYTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE As String
                    Get
                        Return [Get](Of String)(CType(_container, BIBLIMPPKEYTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, BIBLIMPPKEYTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](Of String)(CType(_container, BIBLIMPPKEYTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, BIBLIMPPKEYTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUEDB is what RECORow.BIBLIMPPKEY returns and what its setter compares with
                ''' the new value before writing anything.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return [Get](Of String)(CType(_container, BIBLIMPPKEYTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, BIBLIMPPKEYTable).VALUEDBColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' A value written here lasts only until the next change of the key through
                ''' RECORow.BIBLIMPPKEY, which sets VALUE1 to Nothing.
                ''' </summary>
                Public Property VALUE1 As String
                    Get
                        Return [Get](Of String)(CType(_container, BIBLIMPPKEYTable).VALUE1Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, BIBLIMPPKEYTable).VALUE1Column, value)
                    End Set
                End Property

            End Class

        End Class

#End Region
#Region "USERDATZUIDBERTable"

        ''' <summary>
        ''' In the code here, RECORow uses only VALUE and VALUEDB of this table; the ID columns stay
        ''' untouched.
        ''' </summary>
        Public Class USERDATZUIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable
            ''' <summary>
            ''' The thirteen column fields hold the same PKEY, REFPKEY and IDX as BIBLIMPPKEYTable,
            ''' plus five ID columns and five VALUE columns, with no VALUE1.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Int32)
            Public ReadOnly IDColumn As ModelColumn(Of String)
            Public ReadOnly IDFICColumn As ModelColumn(Of String)
            Public ReadOnly IDQMODEColumn As ModelColumn(Of String)
            Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly IDDBColumn As ModelColumn(Of String)
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
            ''' <summary>
            ''' Clone uses this constructor; the base receives only the table name and no parent
            ''' table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("USERDATZUIDBER")
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Int32)("IDX", 0)
                IDColumn = New ModelColumn(Of String)("ID", Nothing)
                IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
                IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
                IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
                IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The parent table goes to the base with "USERDATZUIDBER", the name RECOTable uses in
            ''' CreateRelation and RECORow uses to find this table.
            ''' </summary>
            Public Sub New(ByVal parentTable As RECOTable)
                MyBase.New("USERDATZUIDBER", parentTable)
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Int32)("IDX", 0)
                IDColumn = New ModelColumn(Of String)("ID", Nothing)
                IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
                IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
                IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
                IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The copy starts from the protected constructor, so the code here gives it no parent
            ''' table.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return Me.InitClone(New USERDATZUIDBERTable())
            End Function

            ''' <summary>
            ''' Columns are added in field order: the key columns, then the five ID columns, then
            ''' the five VALUE columns.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
                Columns.Add(IDColumn)
                Columns.Add(IDFICColumn)
                Columns.Add(IDQMODEColumn)
                Columns.Add(IDINFOCONDPARAMColumn)
                Columns.Add(IDDBColumn)
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)
            End Sub

            ''' <summary>
            ''' The key starts as the row's RowIdentifier, and RECORow.USERDATZUIDBER_Row then
            ''' replaces it with a GUID.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' The row is created and keyed but not added; RECORow.USERDATZUIDBER_Row adds it after
            ''' setting PKEY and REFPKEY.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return Me.InitRow(New USERDATZUIDBERRow(Me))
            End Function

            ''' <summary>
            ''' Typ der Datenzeilen der Tabelle
            ''' </summary>

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(USERDATZUIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' This table reports ChildTable, like the other two child tables defined in this file.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.ChildTable
                End Get
            End Property

            ''' <summary>
            ''' Every property casts _container to USERDATZUIDBERTable and reads or writes through
            ''' that table's column field, so the row works only inside that table.
            ''' </summary>
            Public Class USERDATZUIDBERRow
                Inherits ObroFen.Data.ModelRow
                Public Sub New(ByVal table As USERDATZUIDBERTable)
                    MyBase.New(table)
                End Sub
                ''' <summary>
                ''' PKEY starts as the RowIdentifier set by InitRow and is replaced with a GUID when
                ''' RECORow creates the row.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, USERDATZUIDBERTable).PKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' RECORow finds this row only while REFPKEY equals the PKEY of the RECO row asking
                ''' for it.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' RECORow.USERDATZUIDBER_Row does not set IDX, so rows added there keep the value
                ''' NewRow left in it.
                ''' </summary>
                Public Property IDX As Int32
                    Get
                        Return [Get](Of Int32)(CType(_container, USERDATZUIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Int32)
                        [Set](Of Int32)(CType(_container, USERDATZUIDBERTable).IDXColumn, value)
                    End Set
                End Property
                Public Property ID As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).IDColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, USERDATZUIDBERTable).IDColumn, value)
                    End Set
                End Property
                Public Property IDFIC As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).IDFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, USERDATZUIDBERTable).IDFICColumn, value)
                    End Set
                End Property
                Public Property IDQMODE As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).IDQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property
                Public Property IDINFOCONDPARAM As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property IDDB As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).IDDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, USERDATZUIDBERTable).IDDBColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUE is read by RECORow.Author_DESC and written together with VALUEDB by the
                ''' Author setter.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, USERDATZUIDBERTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUEDB is what RECORow.Author returns and what the Author setter compares with
                ''' the new value.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

#End Region
#Region "USERDATAENIDBERTable"

        ''' <summary>
        ''' The layout is the same as USERDATZUIDBERTable, and RECORow again uses only VALUE and
        ''' VALUEDB.
        ''' </summary>
        Public Class USERDATAENIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable
            ''' <summary>
            ''' The fields match USERDATZUIDBERTable one for one, but the class is separate, so a
            ''' change to one layout is not carried over to the other.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Int32)
            Public ReadOnly IDColumn As ModelColumn(Of String)
            Public ReadOnly IDFICColumn As ModelColumn(Of String)
            Public ReadOnly IDQMODEColumn As ModelColumn(Of String)
            Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly IDDBColumn As ModelColumn(Of String)
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
            ''' <summary>
            ''' Clone uses this constructor; the base receives only the table name and no parent
            ''' table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("USERDATAENIDBER")
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Int32)("IDX", 0)
                IDColumn = New ModelColumn(Of String)("ID", Nothing)
                IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
                IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
                IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
                IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The parent table goes to the base with "USERDATAENIDBER", the name RECOTable uses in
            ''' CreateRelation and RECORow uses to find this table.
            ''' </summary>
            Public Sub New(ByVal parentTable As RECOTable)
                MyBase.New("USERDATAENIDBER", parentTable)
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Int32)("IDX", 0)
                IDColumn = New ModelColumn(Of String)("ID", Nothing)
                IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
                IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
                IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
                IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The copy starts from the protected constructor, so the code here gives it no parent
            ''' table.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return Me.InitClone(New USERDATAENIDBERTable())
            End Function

            ''' <summary>
            ''' The column order is the same as in USERDATZUIDBERTable: key columns, ID columns,
            ''' then VALUE columns.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
                Columns.Add(IDColumn)
                Columns.Add(IDFICColumn)
                Columns.Add(IDQMODEColumn)
                Columns.Add(IDINFOCONDPARAMColumn)
                Columns.Add(IDDBColumn)
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)
            End Sub

            ''' <summary>
            ''' The key starts as the row's RowIdentifier, and RECORow.USERDATAENIDBER_Row then
            ''' replaces it with a GUID.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' The row is created and keyed but not added; RECORow.USERDATAENIDBER_Row adds it
            ''' after setting PKEY and REFPKEY.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return Me.InitRow(New USERDATAENIDBERRow(Me))
            End Function

            ''' <summary>
            ''' Typ der Datenzeilen der Tabelle
            ''' </summary>

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(USERDATAENIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' This table reports ChildTable, like the other two child tables defined in this file.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.ChildTable
                End Get
            End Property

            ''' <summary>
            ''' Every property casts _container to USERDATAENIDBERTable and reads or writes through
            ''' that table's column field, so the row works only inside that table.
            ''' </summary>
            Public Class USERDATAENIDBERRow
                Inherits ObroFen.Data.ModelRow
                Public Sub New(ByVal table As USERDATAENIDBERTable)
                    MyBase.New(table)
                End Sub
                ''' <summary>
                ''' PKEY starts as the RowIdentifier set by InitRow and is replaced with a GUID when
                ''' RECORow creates the row.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, USERDATAENIDBERTable).PKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' RECORow finds this row only while REFPKEY equals the PKEY of the RECO row asking
                ''' for it.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' RECORow.USERDATAENIDBER_Row does not set IDX, so rows added there keep the value
                ''' NewRow left in it.
                ''' </summary>
                Public Property IDX As Int32
                    Get
                        Return [Get](Of Int32)(CType(_container, USERDATAENIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Int32)
                        [Set](Of Int32)(CType(_container, USERDATAENIDBERTable).IDXColumn, value)
                    End Set
                End Property
                Public Property ID As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).IDColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, USERDATAENIDBERTable).IDColumn, value)
                    End Set
                End Property
                Public Property IDFIC As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).IDFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, USERDATAENIDBERTable).IDFICColumn, value)
                    End Set
                End Property
                Public Property IDQMODE As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).IDQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property
                Public Property IDINFOCONDPARAM As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property IDDB As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).IDDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, USERDATAENIDBERTable).IDDBColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUE is read by RECORow.LastModifiedBy_DESC and written together with VALUEDB
                ''' by the LastModifiedBy setter.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, USERDATAENIDBERTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUEDB is what RECORow.LastModifiedBy returns and what its setter compares with
                ''' the new value.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

#End Region

#Region "RowView"

        Partial Public Class RECORowView
            Inherits ModelRowView

            ''' <summary>
            ''' Every property casts the container to RECOView, so these row views work only inside
            ''' a RECOView.
            ''' </summary>
            <System.ComponentModel.DisplayName("BEZEICHNUNG")>
            Public Property RECO_BEZEICHNUNG As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, RECOView).RECO_BEZEICHNUNGColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(Me._container, RECOView).RECO_BEZEICHNUNGColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The display name drops the RECO_ prefix, as with RECO_BEZEICHNUNG above; the column
            ''' maps RECO.PKEY, the value the child getters in RECORow match against REFPKEY.
            ''' </summary>
            <System.ComponentModel.DisplayName("PKEY")>
            Public Property RECO_PKEY As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, RECOView).RECO_PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(Me._container, RECOView).RECO_PKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' This is shown as "BIBLIMPPKEY_DESC", the name RECORow uses for reading the VALUE
            ''' column.
            ''' </summary>
            <System.ComponentModel.DisplayName("BIBLIMPPKEY_DESC")>
            Public Property BIBLIMPPKEY_VALUE As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, RECOView).BIBLIMPPKEY_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(Me._container, RECOView).BIBLIMPPKEY_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Here the display name matches the property name, unlike the VALUE and VALUEDB
            ''' properties, which are shown under the RECORow names.
            ''' </summary>
            <System.ComponentModel.DisplayName("BIBLIMPPKEY_VALUE1")>
            Public Property BIBLIMPPKEY_VALUE1 As String
                Get
                    ' The getter uses the column object from RECOView, which maps VALUE1 of the
                    ' BIBLIMPPKEY table.
                    Return Me.Get(Of String)(CType(Me._container, RECOView).BIBLIMPPKEY_VALUE1Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(Me._container, RECOView).BIBLIMPPKEY_VALUE1Column, value)
                End Set
            End Property

            ''' <summary>
            ''' This is shown as "BIBLIMPPKEY", the same name as RECORow.BIBLIMPPKEY, which reads
            ''' VALUEDB. Unlike that property, this setter does not itself touch VALUE or VALUE1.
            ''' </summary>
            <System.ComponentModel.DisplayName("BIBLIMPPKEY")>
            Public Property BIBLIMPPKEY_VALUEDB As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, RECOView).BIBLIMPPKEY_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(Me._container, RECOView).BIBLIMPPKEY_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE keep display names equal to their
            ''' property names, since RECORow has no property of its own for them.
            ''' </summary>
            <System.ComponentModel.DisplayName("BIBLIMPPKEY_VALUEFIC")>
            Public Property BIBLIMPPKEY_VALUEFIC As String
                Get
                    ' The getter and setter reach VALUEFIC through the RECOView column, so they
                    ' need a container of type RECOView.
                    Return Me.Get(Of String)(CType(Me._container, RECOView).BIBLIMPPKEY_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(Me._container, RECOView).BIBLIMPPKEY_VALUEFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("BIBLIMPPKEY_VALUEINFOCONDPARAM")>
            Public Property BIBLIMPPKEY_VALUEINFOCONDPARAM As String
                Get
                    ' The getter and setter reach VALUEINFOCONDPARAM through the RECOView column,
                    ' so they need a container of type RECOView.
                    Return Me.Get(Of String)(CType(Me._container, RECOView).BIBLIMPPKEY_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(Me._container, RECOView).BIBLIMPPKEY_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("BIBLIMPPKEY_VALUEQMODE")>
            Public Property BIBLIMPPKEY_VALUEQMODE As String
                Get
                    ' The getter and setter reach VALUEQMODE through the RECOView column, so they
                    ' need a container of type RECOView.
                    Return Me.Get(Of String)(CType(Me._container, RECOView).BIBLIMPPKEY_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(Me._container, RECOView).BIBLIMPPKEY_VALUEQMODEColumn, value)
                End Set
            End Property


        End Class

#End Region

    End Class

End Namespace
