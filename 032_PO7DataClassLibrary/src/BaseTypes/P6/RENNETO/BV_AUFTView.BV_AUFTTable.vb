Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic

Imports PatConstants

Namespace BaseTypes.P6.RENNETO
    Partial Public Class BV_AUFTView

        ''' <summary>
        ''' BV_AUFT<br/>
        ''' </summary>
        Public Class BV_AUFTTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' The constructors create the column objects and AddColumns registers them. The row
            ''' accessors reach the columns through these fields, not by name.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            ''' <summary>
            ''' REFPKEY starts as Nothing, like PKEY. The child getters in BV_AUFTRow never read it;
            ''' they key everything on PKEY.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            ''' <summary>
            ''' IDX is the only non-string column. It starts at 0, so a new row reads 0 until it is
            ''' set.
            ''' </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)

            ''' <summary>
            ''' Used by Clone. Unlike the public constructor, it creates no child tables and no
            ''' relations, so the new table holds just PKEY, REFPKEY and IDX.
            ''' </summary>
            Protected Sub New()
                ' No parent table is passed here, so a table built this way stands alone, like the
                ' one Clone produces.
                MyBase.New("BV_AUFT")
                ' IsPKey flags PKEY as the key column. InitRow later writes the row identifier
                ' into the table's PrimaryKeyColumn.
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                ' The three fields must be assigned before this call, because AddColumns adds
                ' whatever the fields hold at that moment.
                AddColumns()
                ' In both constructors InitClass runs only after the columns are in place.
                InitClass()
            End Sub

            ''' <summary>
            ''' Full constructor under an RENNETO table. It adds columns first, then child tables, then
            ''' relations, and calls InitClass last.
            ''' </summary>
            Public Sub New(ByVal parentTable As RENNETOView.RENNETOTable)
                ' The parent is the RENNETO table, which places this table beneath it, in line
                ' with TableKind returning ekTableSubTable.
                MyBase.New("BV_AUFT", parentTable)
                ' These are the same three columns as in the parameterless constructor, so both
                ' kinds of table share one column layout.
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                ' The columns must exist before the relations below, because each relation starts
                ' from Columns.Column("PKEY").
                AddColumns()
                ' Must run before the relations below, because Column(tableName, "REFPKEY") looks
                ' the child tables up by name.
                CreateChildTables()
                ' Each relation joins this table's PKEY to a child's REFPKEY. The ..._Row getters
                ' follow the same rule when they create children.
                CreateRelation("BV_AUFT_AUFTBETRAGBER", Columns.Column("PKEY"), Column("AUFTBETRAGBER", "REFPKEY"), True)
                ' This is the same PKEY-to-REFPKEY join for AUFTKENNZBER. The name passed to
                ' Column must equal the one AUFTKENNZBERTable gives its base constructor.
                CreateRelation("BV_AUFT_AUFTKENNZBER", Columns.Column("PKEY"), Column("AUFTKENNZBER", "REFPKEY"), True)
                ' This is the join for AUFTPERSONBER. Its name must match AUFTPERSONBERTable's
                ' constructor and the AUFTPERSONBER_Row getter.
                CreateRelation("BV_AUFT_AUFTPERSONBER", Columns.Column("PKEY"), Column("AUFTPERSONBER", "REFPKEY"), True)
                ' This is the join for AUFTUSTBER, the last of the four relations. Its name must
                ' match AUFTUSTBERTable's constructor and the AUFTUSTBER_Row getter.
                CreateRelation("BV_AUFT_AUFTUSTBER", Columns.Column("PKEY"), Column("AUFTUSTBER", "REFPKEY"), True)
                ' InitClass runs with columns, child tables and all four relations already
                ' created.
                InitClass()
            End Sub


            ''' <summary>
            ''' Builds the copy on the parameterless constructor, so the new table starts without
            ''' child tables or the four relations.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' InitClone receives a fresh parentless instance. The copy's structure therefore
                ' has only PKEY, REFPKEY and IDX, whatever InitClone then transfers.
                Return InitClone(New BV_AUFTTable)
            End Function

            ''' <summary>
            ''' Both constructors call this after the column fields are assigned. Called any
            ''' earlier, it would add Nothing entries.
            ''' </summary>
            Protected Sub AddColumns()
                ' Columns are added in the order PKEY, REFPKEY, IDX, matching the order of the
                ' field declarations.
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
            End Sub

            ''' <summary>
            ''' The instances are not kept in childTable. Each constructor receives Me as its
            ''' parent, and the tables are found later by name in CreateColumns and
            ''' GetSafeChildTableProperties. The relations, the row getters and the view all expect
            ''' exactly these four names.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                ' The variable only holds each new instance in turn. The tables are found later by
                ' name, so an override of this method must create tables under the same four
                ' names.
                Dim childTable As ObroFen.Data.Specialized.ModelTable
                ' All four child tables exist before the constructor creates any relation. Their
                ' order here does not matter to the relations, which look each one up by name.
                childTable = New BV_AUFTView.AUFTBETRAGBERTable(Me)
                childTable = New BV_AUFTView.AUFTKENNZBERTable(Me)
                childTable = New BV_AUFTView.AUFTPERSONBERTable(Me)
                childTable = New BV_AUFTView.AUFTUSTBERTable(Me)
            End Sub

            ''' <summary>
            ''' The order of the checks matches the constructor overloads of BV_AUFTView. Each
            ''' branch passes the relation on unchanged.
            ''' </summary>
            Public Overloads Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
                ' With no parent row, the view covers the whole table.
                If parentRow Is Nothing Then
                    ' When there is no parent row the relation argument is not used, and the view
                    ' is built on this table alone.
                    Return New BV_AUFTView(Me)
                ElseIf TypeOf parentRow Is RENNETOView.RENNETORowView Then
                    ' The parent here is a RENNETO view row. The view is built under that row with
                    ' the given relation.
                    Return New BV_AUFTView(DirectCast(parentRow, RENNETOView.RENNETORowView), parentRelation)
                ElseIf TypeOf parentRow Is RENNETOView.RENNETOTable.RENNETORow Then
                    ' The parent here is a RENNETO table row rather than a view row, so a
                    ' different BV_AUFTView constructor overload is used.
                    Return New BV_AUFTView(DirectCast(parentRow, RENNETOView.RENNETOTable.RENNETORow), parentRelation)
                ElseIf TypeOf parentRow Is BV_AUFTView.BV_AUFTRowView Then
                    ' A BV_AUFT row view as parent gives a BV_AUFT view under another BV_AUFT row,
                    ' again passing the relation through.
                    Return New BV_AUFTView(DirectCast(parentRow, BV_AUFTView.BV_AUFTRowView), parentRelation)
                ElseIf TypeOf parentRow Is BV_AUFTView.BV_AUFTTable.BV_AUFTRow Then
                    ' This is the table-row counterpart of the previous branch. The four TypeOf
                    ' checks test distinct classes, so at most one can match.
                    Return New BV_AUFTView(DirectCast(parentRow, BV_AUFTView.BV_AUFTTable.BV_AUFTRow), parentRelation)
                Else
                    ' Any other parent type falls back to the base view.
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ''' <summary>
            ''' Seeds the primary key from RowIdentifier, so a new row has a key before any caller
            ''' sets PKEY.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' The row's RowIdentifier becomes its key. For example, a BV_AUFT row from NewRow
                ' has PKEY equal to that identifier, and the child getters later use it as the
                ' REFPKEY of every child they create.
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                ' The same instance is returned, so NewRow can create and initialise a row in one
                ' expression.
                Return result
            End Function

            ''' <summary>
            ''' The row is initialised but not added. Callers add it, as the child getters do with
            ''' AddRow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                ' The row is built with this table as its container, and every BV_AUFTRow accessor
                ' casts _container back to BV_AUFTTable.
                Return InitRow(New BV_AUFTView.BV_AUFTTable.BV_AUFTRow(Me))
            End Function

            ''' <summary>
            ''' This must name the same class that NewRow creates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(BV_AUFTView.BV_AUFTTable.BV_AUFTRow)
                End Get
            End Property

            ''' <summary>
            ''' This table is the sub-table; the four child tables report ekValueTable.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    ' The four child tables instead return ekValueTable.
                    Return enumTableKind.ekTableSubTable
                End Get
            End Property

            ''' <summary>
            ''' Each child value is exposed three ways: the child row (..._Row), the stored value
            ''' read from VALUEDB (e.g. AUFTBETRAG), and the display value read from VALUE
            ''' (..._DESC).
            ''' </summary>
            Public Class BV_AUFTRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' Every accessor below casts _container to BV_AUFTTable, which throws
                ''' InvalidCastException if the row sits in another kind of table.
                ''' </summary>
                Public Sub New(ByVal table As BV_AUFTView.BV_AUFTTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' The child getters match on REFPKEY = PKEY. Changing PKEY after children exist
                ''' leaves them linked to the old value. The next read of a ..._Row property then
                ''' creates new, empty children for the new value.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        ' This is the value the four child getters use both as the index key and
                        ' as the REFPKEY of newly created children.
                        Return [Get](DirectCast(_container, BV_AUFTView.BV_AUFTTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        ' Example: if PKEY changes from A to B while a child has REFPKEY A, that
                        ' child stays in its table but is no longer reached through this row.
                        [Set](DirectCast(_container, BV_AUFTView.BV_AUFTTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        ' Nothing in this class reads REFPKEY. The links to the four child tables
                        ' run through PKEY only.
                        Return [Get](DirectCast(_container, BV_AUFTView.BV_AUFTTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        ' This is a plain column write with no effect on the child rows.
                        [Set](DirectCast(_container, BV_AUFTView.BV_AUFTTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Defaults to 0 through IDXColumn; nothing in this file assigns it.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        ' A row from NewRow reads 0 here, the IDXColumn default.
                        Return [Get](DirectCast(_container, BV_AUFTView.BV_AUFTTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](DirectCast(_container, BV_AUFTView.BV_AUFTTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Reading this has a side effect. When no AUFTBETRAGBER row has REFPKEY equal to
                ''' this row's PKEY, a new one is created, keyed, linked and added. So even reading
                ''' AUFTBETRAG or AUFTBETRAG_DESC adds a child row. If several rows match, only the
                ''' first one the index returns is used, and the rest are never reached through this
                ''' property.
                ''' </summary>
                Public ReadOnly Property AUFTBETRAGBER_Row() As BV_AUFTView.AUFTBETRAGBERTable.AUFTBETRAGBERRow
                    Get
                        ' The result stays unassigned until one of the two branches below fills
                        ' it.
                        Dim _result As BV_AUFTView.AUFTBETRAGBERTable.AUFTBETRAGBERRow
                        ' The table is fetched by name on every read. CType throws
                        ' InvalidCastException if the table under AUFTBETRAGBER is of another
                        ' type. If the lookup returns Nothing, CType passes Nothing through and
                        ' the next line throws NullReferenceException.
                        Dim _child As BV_AUFTView.AUFTBETRAGBERTable = CType(GetSafeChildTableProperties("AUFTBETRAGBER"), BV_AUFTView.AUFTBETRAGBERTable)
                        ' This is an index lookup by REFPKEY. An empty collection means this
                        ' parent has no child row yet. If PKEY is Nothing, the lookup uses
                        ' Nothing, and a row created below gets REFPKEY Nothing as well.
                        Dim _list As ModelRowCollection = _child.IndexContainer.GetIndex(_child.REFPKEYColumn).Rows(PKEY)
                        ' A count of 0 means no child is linked yet. A count of 1 or more is
                        ' treated the same way, by taking entry 0.
                        If _list.Count <> 0 Then
                            ' Example: with PKEY P1 and two AUFTBETRAGBER rows whose REFPKEY is
                            ' P1, the index returns both and this line keeps only the first.
                            _result = DirectCast(_list.Item(0), BV_AUFTView.AUFTBETRAGBERTable.AUFTBETRAGBERRow)
                        Else
                            ' NewRow seeds PKEY from RowIdentifier through InitRow, and the next
                            ' line replaces it.
                            _result = DirectCast(_child.NewRow(), BV_AUFTView.AUFTBETRAGBERTable.AUFTBETRAGBERRow)
                            ' Format "N" yields 32 hex digits with no hyphens or braces.
                            _result.PKEY = System.Guid.NewGuid.ToString("N")
                            ' The row is linked before AddRow, so it enters the table already
                            ' pointing at this parent.
                            _result.REFPKEY = PKEY
                            ' AddRow puts the linked row into the child table, and the next read
                            ' looks it up again through the same REFPKEY index.
                            _child.AddRow(_result)
                        End If
                        ' Both branches yield one AUFTBETRAGBERRow, and callers such as AUFTBETRAG
                        ' chain .VALUEDB or .VALUE straight onto it.
                        Return _result
                    End Get
                End Property

                ''' <summary>
                ''' Returns the stored value from the child's VALUEDB. The getter creates the child
                ''' row if it is missing.
                ''' </summary>
                Public Property AUFTBETRAG() As String
                    Get
                        ' A child just created by the getter has VALUEDB Nothing, its column
                        ' default. So the first read on a row with no linked child returns Nothing
                        ' and leaves a new child behind.
                        Return AUFTBETRAGBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        ' The With block goes through the getter, so even an assignment that
                        ' changes nothing creates the child row if it was missing. The write
                        ' happens only when CommonFunctions.Compare.String reports the new value
                        ' as different from VALUEDB.
                        With AUFTBETRAGBER_Row
                            ' The With block evaluates AUFTBETRAGBER_Row once, so the comparison
                            ' and both writes hit the same child. Example: with VALUEDB 100,
                            ' setting 100 writes nothing, while setting 250 sets VALUEDB and VALUE
                            ' to 250.
                            If Not CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                                ' On a change, VALUE is overwritten with the same raw value, which
                                ' replaces any display text it held. To show a different text, set
                                ' VALUE through AUFTBETRAGBER_Row after using this setter.
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Returns the display value from VALUE. After a change through AUFTBETRAG it
                ''' equals the stored value until VALUE is set separately.
                ''' </summary>
                Public ReadOnly Property AUFTBETRAG_DESC() As String
                    Get
                        ' Like AUFTBETRAG, this read creates the child row if it is missing. On a
                        ' new child it returns Nothing, the VALUE default.
                        Return AUFTBETRAGBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Same find-or-create as AUFTBETRAGBER_Row, on AUFTKENNZBER. Reading it adds a
                ''' child row when none is linked, and only the first match is used.
                ''' </summary>
                Public ReadOnly Property AUFTKENNZBER_Row() As BV_AUFTView.AUFTKENNZBERTable.AUFTKENNZBERRow
                    Get
                        ' Same shape as AUFTBETRAGBER_Row, with the AUFTKENNZBER row type.
                        Dim _result As BV_AUFTView.AUFTKENNZBERTable.AUFTKENNZBERRow
                        ' The table is looked up under AUFTKENNZBER, the name AUFTKENNZBERTable
                        ' passes to its base constructor.
                        Dim _child As BV_AUFTView.AUFTKENNZBERTable = CType(GetSafeChildTableProperties("AUFTKENNZBER"), BV_AUFTView.AUFTKENNZBERTable)
                        ' This is the REFPKEY index lookup with this row's PKEY as the key, the
                        ' same as for AUFTBETRAGBER.
                        Dim _list As ModelRowCollection = _child.IndexContainer.GetIndex(_child.REFPKEYColumn).Rows(PKEY)
                        If _list.Count <> 0 Then
                            ' If several rows match, only entry 0 is returned.
                            _result = DirectCast(_list.Item(0), BV_AUFTView.AUFTKENNZBERTable.AUFTKENNZBERRow)
                        Else
                            ' NewRow seeds PKEY with the row identifier, which the next line
                            ' replaces.
                            _result = DirectCast(_child.NewRow(), BV_AUFTView.AUFTKENNZBERTable.AUFTKENNZBERRow)
                            ' The child gets a fresh 32-digit hex GUID as its own key, independent
                            ' of the parent's PKEY.
                            _result.PKEY = System.Guid.NewGuid.ToString("N")
                            ' The child is linked before it is added, so it enters the table
                            ' already pointing at this parent.
                            _result.REFPKEY = PKEY
                            ' After this add, later reads find the child through the index instead
                            ' of creating another.
                            _child.AddRow(_result)
                        End If
                        ' A single AUFTKENNZBERRow is returned, either the existing child or the
                        ' new one.
                        Return _result
                    End Get
                End Property

                ''' <summary>
                ''' Same rules as AUFTBETRAG: it writes only on a change, and copies the new value
                ''' into VALUE as well.
                ''' </summary>
                Public Property AUFTKENNZ() As String
                    Get
                        ' The read creates the AUFTKENNZBER child if none is linked, then returns
                        ' its VALUEDB, which is Nothing on a new child.
                        Return AUFTKENNZBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        ' The getter runs once here, even when the value turns out unchanged, so
                        ' the assignment alone can add a child row.
                        With AUFTKENNZBER_Row
                            ' Compare.String is invoked with the current VALUEDB first and the new
                            ' value second; only a reported difference leads to a write.
                            If Not CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                                ' The stored value is written first.
                                .VALUEDB = value
                                ' VALUE is then overwritten with the same raw string, replacing
                                ' any display text it held.
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE, which AUFTKENNZ overwrites on every change.
                ''' </summary>
                Public ReadOnly Property AUFTKENNZ_DESC() As String
                    Get
                        ' The read creates the child if it is missing. After a change through
                        ' AUFTKENNZ it returns the same string as AUFTKENNZ.
                        Return AUFTKENNZBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Same find-or-create as AUFTBETRAGBER_Row, on AUFTPERSONBER.
                ''' </summary>
                Public ReadOnly Property AUFTPERSONBER_Row() As BV_AUFTView.AUFTPERSONBERTable.AUFTPERSONBERRow
                    Get
                        ' Same find-or-create shape as the other getters, typed for AUFTPERSONBER.
                        Dim _result As BV_AUFTView.AUFTPERSONBERTable.AUFTPERSONBERRow
                        ' CType throws InvalidCastException if the table under AUFTPERSONBER is of
                        ' another type.
                        Dim _child As BV_AUFTView.AUFTPERSONBERTable = CType(GetSafeChildTableProperties("AUFTPERSONBER"), BV_AUFTView.AUFTPERSONBERTable)
                        ' This is the REFPKEY index lookup keyed by this row's PKEY.
                        Dim _list As ModelRowCollection = _child.IndexContainer.GetIndex(_child.REFPKEYColumn).Rows(PKEY)
                        ' Zero matches lead to creation; one or more take entry 0.
                        If _list.Count <> 0 Then
                            ' Any further matches are ignored by this property.
                            _result = DirectCast(_list.Item(0), BV_AUFTView.AUFTPERSONBERTable.AUFTPERSONBERRow)
                        Else
                            ' The new row's key starts as its row identifier through InitRow.
                            _result = DirectCast(_child.NewRow(), BV_AUFTView.AUFTPERSONBERTable.AUFTPERSONBERRow)
                            ' It is then replaced by a new GUID in "N" format, 32 hex digits.
                            _result.PKEY = System.Guid.NewGuid.ToString("N")
                            ' The child is linked to this parent by copying PKEY into REFPKEY.
                            _result.REFPKEY = PKEY
                            ' Once added, the child is found by later reads with the same PKEY.
                            _child.AddRow(_result)
                        End If
                        ' Returns the existing or the newly added AUFTPERSONBERRow.
                        Return _result
                    End Get
                End Property

                ''' <summary>
                ''' Same rules as AUFTBETRAG: it writes only on a change, and copies the new value
                ''' into VALUE as well.
                ''' </summary>
                Public Property AUFTPERSON() As String
                    Get
                        ' The read creates the AUFTPERSONBER child when none is linked, and a new
                        ' child returns Nothing.
                        Return AUFTPERSONBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        ' AUFTPERSONBER_Row is evaluated once for the whole block, so the
                        ' comparison and both writes use the same child.
                        With AUFTPERSONBER_Row
                            ' An equal value leaves both columns untouched.
                            If Not CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                                ' The stored value changes only after a difference is reported.
                                .VALUEDB = value
                                ' The display value is reset to the raw stored value on every
                                ' change.
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE, which AUFTPERSON overwrites on every change.
                ''' </summary>
                Public ReadOnly Property AUFTPERSON_DESC() As String
                    Get
                        ' This read creates the child row if it is missing, like every accessor of
                        ' this group.
                        Return AUFTPERSONBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Same find-or-create as AUFTBETRAGBER_Row, on AUFTUSTBER.
                ''' </summary>
                Public ReadOnly Property AUFTUSTBER_Row() As BV_AUFTView.AUFTUSTBERTable.AUFTUSTBERRow
                    Get
                        ' Same find-or-create shape, typed for AUFTUSTBER, the last of the four
                        ' child groups.
                        Dim _result As BV_AUFTView.AUFTUSTBERTable.AUFTUSTBERRow
                        ' CType throws InvalidCastException if the table under AUFTUSTBER is of
                        ' another type.
                        Dim _child As BV_AUFTView.AUFTUSTBERTable = CType(GetSafeChildTableProperties("AUFTUSTBER"), BV_AUFTView.AUFTUSTBERTable)
                        ' This is the REFPKEY index lookup keyed by this row's PKEY.
                        Dim _list As ModelRowCollection = _child.IndexContainer.GetIndex(_child.REFPKEYColumn).Rows(PKEY)
                        ' A count of 0 creates a child; any higher count takes the first row.
                        If _list.Count <> 0 Then
                            ' Only entry 0 is ever returned when several rows match.
                            _result = DirectCast(_list.Item(0), BV_AUFTView.AUFTUSTBERTable.AUFTUSTBERRow)
                        Else
                            ' The new child's PKEY starts as its row identifier.
                            _result = DirectCast(_child.NewRow(), BV_AUFTView.AUFTUSTBERTable.AUFTUSTBERRow)
                            ' It is then replaced by a fresh GUID in "N" format.
                            _result.PKEY = System.Guid.NewGuid.ToString("N")
                            ' The link to this parent is set before the child joins the table.
                            _result.REFPKEY = PKEY
                            ' Later reads with the same PKEY find this child instead of creating
                            ' another.
                            _child.AddRow(_result)
                        End If
                        ' Returns the existing or the newly added AUFTUSTBERRow.
                        Return _result
                    End Get
                End Property

                ''' <summary>
                ''' Same rules as AUFTBETRAG: it writes only on a change, and copies the new value
                ''' into VALUE as well.
                ''' </summary>
                Public Property AUFTUST() As String
                    Get
                        ' The read creates the AUFTUSTBER child if missing and returns its
                        ' VALUEDB, which is Nothing on a new child.
                        Return AUFTUSTBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        ' The getter runs once for the block, so even an unchanged assignment can
                        ' add a child row.
                        With AUFTUSTBER_Row
                            ' When the values compare equal, nothing is written.
                            If Not CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                                ' The stored value is written only after a difference is reported.
                                .VALUEDB = value
                                ' VALUE follows VALUEDB, replacing any separate display text.
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE, which AUFTUST overwrites on every change.
                ''' </summary>
                Public ReadOnly Property AUFTUST_DESC() As String
                    Get
                        ' This read creates the child row if it is missing. After AUFTUST changes,
                        ' it equals the stored value.
                        Return AUFTUSTBER_Row.VALUE
                    End Get
                End Property

            End Class

        End Class

        ''' <summary>
        ''' AUFTBETRAGBER<br/>
        ''' </summary>
        Public Class AUFTBETRAGBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' PKEY and REFPKEY link each row to one BV_AUFT row. VALUEDB holds the stored value
            ''' and VALUE the display text that BV_AUFTRow exposes as AUFTBETRAG and
            ''' AUFTBETRAG_DESC.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            ''' <summary>
            ''' REFPKEY carries the PKEY of the owning BV_AUFT row. BV_AUFTRow.AUFTBETRAGBER_Row
            ''' searches this column through the table's index.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            ''' <summary>
            ''' IDX starts at 0, and the BV_AUFTRow getter that creates children leaves it there.
            ''' </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            ''' <summary>
            ''' VALUE holds the display text and starts as Nothing.
            ''' </summary>
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            ''' <summary>
            ''' BV_AUFTRow never reads or writes VALUEFIC. It is reached through this row's own
            ''' property and the BV_AUFTRowView columns of the same group.
            ''' </summary>
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            ''' <summary>
            ''' Like VALUEFIC, this column is not touched by BV_AUFTRow.
            ''' </summary>
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            ''' <summary>
            ''' This is the third column not touched by BV_AUFTRow, also starting as Nothing.
            ''' </summary>
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            ''' <summary>
            ''' VALUEDB holds the stored value, compared and written by BV_AUFTRow.AUFTBETRAG.
            ''' </summary>
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

            ''' <summary>
            ''' Used by Clone. The new table has no parent table.
            ''' </summary>
            Protected Sub New()
                ' The name passed here is the one BV_AUFTTable uses for its relation and lookups.
                MyBase.New("AUFTBETRAGBER")
                ' PKEY is flagged as the key column, which InitRow fills with the row identifier.
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                ' All eight fields must be assigned before AddColumns reads them.
                AddColumns()
                ' InitClass runs after the columns are registered.
                InitClass()
            End Sub

            ''' <summary>
            ''' Called from BV_AUFTTable.CreateChildTables. The name AUFTBETRAGBER is looked up by
            ''' the relation, the row getter and the view, so it must stay the same.
            ''' </summary>
            Public Sub New(ByVal parentTable As BV_AUFTView.BV_AUFTTable)
                ' The BV_AUFT table passed in is the parent under which this child table is
                ' created.
                MyBase.New("AUFTBETRAGBER", parentTable)
                ' The columns are the same eight as in the parameterless constructor, so a clone
                ' keeps the layout.
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                ' The columns are registered before InitClass, in the same order as in the
                ' parameterless constructor.
                AddColumns()
                ' The child table is ready before BV_AUFTTable creates its relation to it.
                InitClass()
            End Sub


            ''' <summary>
            ''' The clone is built on the parentless constructor, so it has these eight columns but
            ''' no parent table.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New AUFTBETRAGBERTable)
            End Function

            ''' <summary>
            ''' The key column PKEY comes first and VALUEDB last; all eight are always added
            ''' together.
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

            ''' <summary>
            ''' Seeds PKEY from RowIdentifier. BV_AUFTRow.AUFTBETRAGBER_Row replaces it with a GUID.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' A row made by NewRow outside BV_AUFTRow keeps this identifier as its PKEY and
                ' has REFPKEY Nothing until a caller links it.
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' The row is initialised but not added; BV_AUFTRow.AUFTBETRAGBER_Row adds it with
            ''' AddRow after linking it.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New BV_AUFTView.AUFTBETRAGBERTable.AUFTBETRAGBERRow(Me))
            End Function

            ''' <summary>
            ''' This must name the same class that NewRow creates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(BV_AUFTView.AUFTBETRAGBERTable.AUFTBETRAGBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Marks this table as a value table. BV_AUFTRow treats it as holding one row per
            ''' parent.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return enumTableKind.ekValueTable
                End Get
            End Property

            ''' <summary>
            ''' Plain accessors. VALUE and VALUEDB are written together only through
            ''' BV_AUFTRow.AUFTBETRAG.
            ''' </summary>
            Public Class AUFTBETRAGBERRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' Every accessor below casts _container to AUFTBETRAGBERTable, which throws
                ''' InvalidCastException for any other container.
                ''' </summary>
                Public Sub New(ByVal table As BV_AUFTView.AUFTBETRAGBERTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' BV_AUFTRow gives this a new GUID when it creates the row; it is not the value
                ''' used to find the row.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return [Get](DirectCast(_container, BV_AUFTView.AUFTBETRAGBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, BV_AUFTView.AUFTBETRAGBERTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' This is the column searched by BV_AUFTRow.AUFTBETRAGBER_Row. Changing it moves
                ''' the row to another parent's lookup, or out of every lookup.
                ''' </summary>
                Public Property REFPKEY() As String
                    Get
                        Return [Get](DirectCast(_container, BV_AUFTView.AUFTBETRAGBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, BV_AUFTView.AUFTBETRAGBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Defaults to 0; nothing in this file assigns it.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return [Get](DirectCast(_container, BV_AUFTView.AUFTBETRAGBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](DirectCast(_container, BV_AUFTView.AUFTBETRAGBERTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' A direct write here changes only the display text, which AUFTBETRAG_DESC then
                ''' returns, while AUFTBETRAG keeps reading VALUEDB.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return [Get](DirectCast(_container, BV_AUFTView.AUFTBETRAGBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, BV_AUFTView.AUFTBETRAGBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return [Get](DirectCast(_container, BV_AUFTView.AUFTBETRAGBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, BV_AUFTView.AUFTBETRAGBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return [Get](DirectCast(_container, BV_AUFTView.AUFTBETRAGBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, BV_AUFTView.AUFTBETRAGBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](DirectCast(_container, BV_AUFTView.AUFTBETRAGBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, BV_AUFTView.AUFTBETRAGBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' A direct write here bypasses the comparison in BV_AUFTRow.AUFTBETRAG and leaves
                ''' VALUE unchanged.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return [Get](DirectCast(_container, BV_AUFTView.AUFTBETRAGBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, BV_AUFTView.AUFTBETRAGBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        ''' <summary>
        ''' AUFTKENNZBER<br/>
        ''' </summary>
        Public Class AUFTKENNZBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Same layout as AUFTBETRAGBERTable. VALUEDB and VALUE back AUFTKENNZ and
            ''' AUFTKENNZ_DESC.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            ''' <summary>
            ''' REFPKEY holds the owning BV_AUFT row's PKEY and is searched by
            ''' BV_AUFTRow.AUFTKENNZBER_Row.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            ''' <summary>
            ''' VALUE backs AUFTKENNZ_DESC.
            ''' </summary>
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            ''' <summary>
            ''' VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM are not touched by BV_AUFTRow.
            ''' </summary>
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            ''' <summary>
            ''' VALUEDB backs AUFTKENNZ and is the value compared before each write.
            ''' </summary>
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

            ''' <summary>
            ''' The clone constructor creates no parent link.
            ''' </summary>
            Protected Sub New()
                MyBase.New("AUFTKENNZBER")
                ' PKEY is flagged as key, so InitRow seeds it with the row identifier.
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                ' All eight fields are assigned by this point, as AddColumns requires.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Called from BV_AUFTTable.CreateChildTables. The name AUFTKENNZBER must stay as it
            ''' is.
            ''' </summary>
            Public Sub New(ByVal parentTable As BV_AUFTView.BV_AUFTTable)
                ' The parent is the BV_AUFT table whose relation joins its PKEY to this table's
                ' REFPKEY.
                MyBase.New("AUFTKENNZBER", parentTable)
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                ' The columns are registered in the same order as in the parameterless
                ' constructor.
                AddColumns()
                ' InitClass runs last.
                InitClass()
            End Sub


            ''' <summary>
            ''' The copy is built on the parentless constructor and so has no parent table.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New AUFTKENNZBERTable)
            End Function

            ''' <summary>
            ''' The same eight columns in the same order as AUFTBETRAGBERTable.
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

            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' BV_AUFTRow.AUFTKENNZBER_Row overwrites this seed with a GUID; rows made
                ' elsewhere keep it.
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' The row is not added here; the caller adds it.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New BV_AUFTView.AUFTKENNZBERTable.AUFTKENNZBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    ' This must match the class NewRow creates.
                    Return GetType(BV_AUFTView.AUFTKENNZBERTable.AUFTKENNZBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    ' This table is a value table, like the other three child tables, while
                    ' BV_AUFTTable reports ekTableSubTable.
                    Return enumTableKind.ekValueTable
                End Get
            End Property

            Public Class AUFTKENNZBERRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' The accessors below cast _container to AUFTKENNZBERTable and throw
                ''' InvalidCastException for any other container.
                ''' </summary>
                Public Sub New(ByVal table As BV_AUFTView.AUFTKENNZBERTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' This is the child's own key, unrelated to the lookup that finds it.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return [Get](DirectCast(_container, BV_AUFTView.AUFTKENNZBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, BV_AUFTView.AUFTKENNZBERTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' This is the lookup column that links the row to its BV_AUFT parent.
                ''' </summary>
                Public Property REFPKEY() As String
                    Get
                        Return [Get](DirectCast(_container, BV_AUFTView.AUFTKENNZBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, BV_AUFTView.AUFTKENNZBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Defaults to 0; nothing in this file assigns it.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return [Get](DirectCast(_container, BV_AUFTView.AUFTKENNZBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](DirectCast(_container, BV_AUFTView.AUFTKENNZBERTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' A direct write changes only AUFTKENNZ_DESC, not AUFTKENNZ.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return [Get](DirectCast(_container, BV_AUFTView.AUFTKENNZBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, BV_AUFTView.AUFTKENNZBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return [Get](DirectCast(_container, BV_AUFTView.AUFTKENNZBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, BV_AUFTView.AUFTKENNZBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return [Get](DirectCast(_container, BV_AUFTView.AUFTKENNZBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, BV_AUFTView.AUFTKENNZBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](DirectCast(_container, BV_AUFTView.AUFTKENNZBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, BV_AUFTView.AUFTKENNZBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' A direct write skips the comparison in BV_AUFTRow.AUFTKENNZ and leaves VALUE as
                ''' it was.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return [Get](DirectCast(_container, BV_AUFTView.AUFTKENNZBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, BV_AUFTView.AUFTKENNZBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        ''' <summary>
        ''' AUFTPERSONBER<br/>
        ''' </summary>
        Public Class AUFTPERSONBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Same layout as AUFTBETRAGBERTable. VALUEDB and VALUE back AUFTPERSON and
            ''' AUFTPERSON_DESC.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            ''' <summary>
            ''' REFPKEY holds the owning BV_AUFT row's PKEY and is searched by
            ''' BV_AUFTRow.AUFTPERSONBER_Row.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            ''' <summary>
            ''' VALUE backs AUFTPERSON_DESC.
            ''' </summary>
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            ''' <summary>
            ''' VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM are not touched by BV_AUFTRow.
            ''' </summary>
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            ''' <summary>
            ''' VALUEDB backs AUFTPERSON.
            ''' </summary>
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

            ''' <summary>
            ''' The clone constructor creates no parent link.
            ''' </summary>
            Protected Sub New()
                MyBase.New("AUFTPERSONBER")
                ' PKEY is flagged as key, so InitRow seeds it with the row identifier.
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                ' The fields are assigned by this point, as AddColumns requires.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Called from BV_AUFTTable.CreateChildTables. The name AUFTPERSONBER must stay as it
            ''' is.
            ''' </summary>
            Public Sub New(ByVal parentTable As BV_AUFTView.BV_AUFTTable)
                ' The parent is the BV_AUFT table whose PKEY the relation joins to this REFPKEY.
                MyBase.New("AUFTPERSONBER", parentTable)
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                ' The columns are registered in the same order as in the parameterless
                ' constructor.
                AddColumns()
                InitClass()
            End Sub


            ''' <summary>
            ''' The copy has these eight columns and no parent table.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New AUFTPERSONBERTable)
            End Function

            ''' <summary>
            ''' The same eight columns in the same order as the other child tables.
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

            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' BV_AUFTRow.AUFTPERSONBER_Row replaces this seed with a GUID.
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' The row is returned without being added to the table.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New BV_AUFTView.AUFTPERSONBERTable.AUFTPERSONBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    ' This must match the class NewRow creates.
                    Return GetType(BV_AUFTView.AUFTPERSONBERTable.AUFTPERSONBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    ' This table is a value table, like the other child tables.
                    Return enumTableKind.ekValueTable
                End Get
            End Property

            Public Class AUFTPERSONBERRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' The accessors below cast _container to AUFTPERSONBERTable and throw
                ''' InvalidCastException for any other container.
                ''' </summary>
                Public Sub New(ByVal table As BV_AUFTView.AUFTPERSONBERTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' This is the child's own key; the row is found through REFPKEY instead.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return [Get](DirectCast(_container, BV_AUFTView.AUFTPERSONBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, BV_AUFTView.AUFTPERSONBERTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Changing this column moves the row out of its current parent's lookup.
                ''' </summary>
                Public Property REFPKEY() As String
                    Get
                        Return [Get](DirectCast(_container, BV_AUFTView.AUFTPERSONBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, BV_AUFTView.AUFTPERSONBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Defaults to 0; nothing in this file assigns it.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return [Get](DirectCast(_container, BV_AUFTView.AUFTPERSONBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](DirectCast(_container, BV_AUFTView.AUFTPERSONBERTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' A direct write changes only AUFTPERSON_DESC.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return [Get](DirectCast(_container, BV_AUFTView.AUFTPERSONBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, BV_AUFTView.AUFTPERSONBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return [Get](DirectCast(_container, BV_AUFTView.AUFTPERSONBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, BV_AUFTView.AUFTPERSONBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return [Get](DirectCast(_container, BV_AUFTView.AUFTPERSONBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, BV_AUFTView.AUFTPERSONBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](DirectCast(_container, BV_AUFTView.AUFTPERSONBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, BV_AUFTView.AUFTPERSONBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' A direct write bypasses BV_AUFTRow.AUFTPERSON and leaves VALUE untouched.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return [Get](DirectCast(_container, BV_AUFTView.AUFTPERSONBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, BV_AUFTView.AUFTPERSONBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        ''' <summary>
        ''' AUFTUSTBER<br/>
        ''' </summary>
        Public Class AUFTUSTBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Same layout as AUFTBETRAGBERTable. VALUEDB and VALUE back AUFTUST and AUFTUST_DESC.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            ''' <summary>
            ''' REFPKEY holds the owning BV_AUFT row's PKEY and is searched by
            ''' BV_AUFTRow.AUFTUSTBER_Row.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            ''' <summary>
            ''' VALUE backs AUFTUST_DESC.
            ''' </summary>
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            ''' <summary>
            ''' VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM are not touched by BV_AUFTRow.
            ''' </summary>
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            ''' <summary>
            ''' VALUEDB backs AUFTUST and is compared before each write through that property.
            ''' </summary>
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

            ''' <summary>
            ''' The clone constructor creates no parent link.
            ''' </summary>
            Protected Sub New()
                MyBase.New("AUFTUSTBER")
                ' PKEY is flagged as key, so InitRow seeds it with the row identifier.
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                ' All eight fields are assigned before AddColumns runs.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Called from BV_AUFTTable.CreateChildTables. The name AUFTUSTBER must stay as it is.
            ''' </summary>
            Public Sub New(ByVal parentTable As BV_AUFTView.BV_AUFTTable)
                ' The parent is the BV_AUFT table whose relation joins its PKEY to this REFPKEY.
                MyBase.New("AUFTUSTBER", parentTable)
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                ' The columns are registered in the same order as in the parameterless
                ' constructor.
                AddColumns()
                InitClass()
            End Sub


            ''' <summary>
            ''' The copy has these eight columns and no parent table.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New AUFTUSTBERTable)
            End Function

            ''' <summary>
            ''' The same eight columns in the same order as the other three child tables.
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

            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' BV_AUFTRow.AUFTUSTBER_Row replaces this seed with a GUID; rows made elsewhere
                ' keep it.
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' The row is returned unadded; BV_AUFTRow links it first and then calls AddRow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New BV_AUFTView.AUFTUSTBERTable.AUFTUSTBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    ' This must match the class NewRow creates.
                    Return GetType(BV_AUFTView.AUFTUSTBERTable.AUFTUSTBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    ' This table is a value table, like the other three child tables.
                    Return enumTableKind.ekValueTable
                End Get
            End Property

            Public Class AUFTUSTBERRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' The accessors below cast _container to AUFTUSTBERTable and throw
                ''' InvalidCastException for any other container.
                ''' </summary>
                Public Sub New(ByVal table As BV_AUFTView.AUFTUSTBERTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' This is the child's own key; the row is found through REFPKEY.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return [Get](DirectCast(_container, BV_AUFTView.AUFTUSTBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, BV_AUFTView.AUFTUSTBERTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Changing this column moves the row out of its current parent's lookup.
                ''' </summary>
                Public Property REFPKEY() As String
                    Get
                        Return [Get](DirectCast(_container, BV_AUFTView.AUFTUSTBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, BV_AUFTView.AUFTUSTBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Defaults to 0; nothing in this file assigns it.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return [Get](DirectCast(_container, BV_AUFTView.AUFTUSTBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](DirectCast(_container, BV_AUFTView.AUFTUSTBERTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' A direct write changes only AUFTUST_DESC, not AUFTUST.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return [Get](DirectCast(_container, BV_AUFTView.AUFTUSTBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, BV_AUFTView.AUFTUSTBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return [Get](DirectCast(_container, BV_AUFTView.AUFTUSTBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, BV_AUFTView.AUFTUSTBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return [Get](DirectCast(_container, BV_AUFTView.AUFTUSTBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, BV_AUFTView.AUFTUSTBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](DirectCast(_container, BV_AUFTView.AUFTUSTBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, BV_AUFTView.AUFTUSTBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' A direct write bypasses the comparison in BV_AUFTRow.AUFTUST and leaves VALUE as
                ''' it was.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return [Get](DirectCast(_container, BV_AUFTView.AUFTUSTBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, BV_AUFTView.AUFTUSTBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

    End Class
End Namespace
