' Defines a typed model view that joins each AKTEST12 row with a text row held in a child table
' named TXTID. The AKTEST12Table constructor adds its columns, builds the TXTID child table and
' relates its PKEY to the child's REFPKEY. CreateColumns then exposes one main-table column and
' five text-table columns as view columns. Every typed row property casts its container to the
' matching table or view type to find its column object. Reading TXTID_Row on a table row adds a
' text row when none exists yet, so even plain reads can grow the TXTID table.
Imports System.ComponentModel
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic

Namespace BaseTypes.PO.AKTE

    Partial Public Class AKTEST12View
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' View column mirroring the main table's TXTVALUE; it, like the five text columns below,
        ''' stays Nothing until CreateColumns runs, and the public getters return these fields as
        ''' they are.
        ''' </summary>
        Protected _TXTVALUEColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' This and the next four fields wrap columns of the TXTID text table rather than the main
        ''' table, so they surface text data under TXTID_-prefixed view names.
        ''' </summary>
        Protected _TXTID_VALUEColumn As ModelColumn(Of String, String)
        Protected _TXTID_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _TXTID_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _TXTID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _TXTID_VALUEDBColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' Root view over a table with no parent row; CreateView uses it when parentRow is Nothing.
        ''' Every constructor passes the same view name "AKTE_AKTEST12".
        ''' </summary>
        Public Sub New(ByVal mt As AKTEST12View.AKTEST12Table)
            MyBase.New("AKTE_AKTEST12", mt)
        End Sub

        ''' <summary>
        ''' The four parent-row overloads differ only in the static type of the parent, which lets
        ''' CreateView pass each typed parent on to the base constructor along with the relation.
        ''' </summary>
        Public Sub New(ByVal parentRow As AKTEView.AKTERowView, ByVal relation As ModelRelation)
            MyBase.New("AKTE_AKTEST12", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As AKTEView.AKTETable.AKTERow, ByVal relation As ModelRelation)
            MyBase.New("AKTE_AKTEST12", parentRow, relation)
        End Sub

        ''' <summary>
        ''' A parent row may itself be an AKTEST12 row view or row, so these views can nest under
        ''' rows of their own type.
        ''' </summary>
        Public Sub New(ByVal parentRow As AKTEST12View.AKTEST12RowView, ByVal relation As ModelRelation)
            MyBase.New("AKTE_AKTEST12", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As AKTEST12View.AKTEST12Table.AKTEST12Row, ByVal relation As ModelRelation)
            MyBase.New("AKTE_AKTEST12", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Looks up both tables by the names "AKTEST12" and "TXTID" in _tables; a table registered
        ''' under either name with another type makes DirectCast throw InvalidCastException. Each
        ''' view column pairs a view name with a source table column and is added to Columns right
        ''' after it is created.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            Dim mainTable As AKTEST12View.AKTEST12Table = DirectCast(_tables.Value("AKTEST12"), AKTEST12View.AKTEST12Table)
            Dim textTable As AKTEST12View.TXTIDTable = DirectCast(_tables.Value("TXTID"), AKTEST12View.TXTIDTable)
            _TXTVALUEColumn = New ModelColumn(Of String, String)("TXTVALUE", mainTable.TXTVALUEColumn, Nothing, Nothing)
            Columns.Add(_TXTVALUEColumn)
            ' The text table's VALUE column is exposed as TXTID_VALUE; the row view labels it
            ' "TXTID_DESC", matching the TXTID_DESC property on the table row, which reads the
            ' same VALUE column.
            _TXTID_VALUEColumn = New ModelColumn(Of String, String)("TXTID_VALUE", textTable.VALUEColumn, Nothing, Nothing)
            Columns.Add(_TXTID_VALUEColumn)
            _TXTID_VALUEFICColumn = New ModelColumn(Of String, String)("TXTID_VALUEFIC", textTable.VALUEFICColumn, Nothing, Nothing)
            Columns.Add(_TXTID_VALUEFICColumn)
            _TXTID_VALUEQMODEColumn = New ModelColumn(Of String, String)("TXTID_VALUEQMODE", textTable.VALUEQMODEColumn, Nothing, Nothing)
            Columns.Add(_TXTID_VALUEQMODEColumn)
            _TXTID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("TXTID_VALUEINFOCONDPARAM", textTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_TXTID_VALUEINFOCONDPARAMColumn)
            ' The text table's VALUEDB column becomes TXTID_VALUEDB; the row view shows it under
            ' the display name "TXTID", mirroring AKTEST12Row.TXTID, which reads VALUEDB.
            _TXTID_VALUEDBColumn = New ModelColumn(Of String, String)("TXTID_VALUEDB", textTable.VALUEDBColumn, Nothing, Nothing)
            Columns.Add(_TXTID_VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' Each of these column getters returns its field as it is, so it yields Nothing if called
        ''' before CreateColumns has run.
        ''' </summary>
        Public ReadOnly Property TXTVALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _TXTVALUEColumn
            End Get
        End Property

        Public ReadOnly Property TXTID_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _TXTID_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property TXTID_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _TXTID_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property TXTID_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _TXTID_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property TXTID_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _TXTID_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property TXTID_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _TXTID_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' Wraps an underlying table row in the typed row view; innerRow must be an AKTEST12Row,
        ''' otherwise DirectCast throws.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New AKTEST12View.AKTEST12RowView(Me, DirectCast(innerRow, AKTEST12View.AKTEST12Table.AKTEST12Row))
        End Function

        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(AKTEST12View.AKTEST12RowView)
            End Get
        End Property

#Region " Inner Table AKTEST12Table"

        ''' <summary>
        ''' Main table: owns the AKTEST12 columns, builds the TXTID child table, and creates views
        ''' that match the type of the parent row.
        ''' </summary>
        Public Class AKTEST12Table
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Order matters. AddColumns must come before CreateRelation, because the relation
            ''' looks up PKEY through Columns.Column. CreateChildTables must also come first,
            ''' because Column("TXTID", "REFPKEY") needs the child table, whose constructor receives
            ''' this table as its parent. InitClass runs last.
            ''' </summary>
            Public Sub New(ByVal parentTable As AKTEView.AKTETable)
                MyBase.New("AKTEST12", parentTable)
                AddColumns()
                CreateChildTables()
                CreateRelation("AKTEST12_TXTID", Columns.Column("PKEY"), Column("TXTID", "REFPKEY"), True)
                InitClass()
            End Sub
            ''' <summary>
            ''' Parameterless constructor used by Clone; it adds the columns but builds neither the
            ''' TXTID child table nor the relation itself.
            ''' </summary>
            Protected Sub New()
                MyBase.New("AKTEST12")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The ReadOnly column fields below are initialised after MyBase.New returns and before
            ''' the constructor body runs, so they already exist when AddColumns adds them.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(USERDATZUIDBERColumn)
                Columns.Add(USERDATAENIDBERColumn)

                Columns.Add(REFPKEYColumn)
                Columns.Add(REFPKEYMAINColumn)
                Columns.Add(IDXColumn)
                Columns.Add(TXTVALUEColumn)
            End Sub

            ''' <summary>
            ''' IsPKey marks PKEY as the key column; the TXTID relation in the constructor starts
            ''' from this column.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly USERDATZUIDBERColumn As New ModelColumn(Of String)("USERDATZUIDBER", Nothing)
            Public ReadOnly USERDATAENIDBERColumn As New ModelColumn(Of String)("USERDATAENIDBER", Nothing)

            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly REFPKEYMAINColumn As New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
            Public ReadOnly IDXColumn As New ModelColumn(Of Int32)("IDX", 0)
            Public ReadOnly TXTVALUEColumn As New ModelColumn(Of String)("TXTVALUE", Nothing)

            ''' <summary>
            ''' Picks a view constructor by the runtime type of parentRow. For example, a Nothing
            ''' parent yields a root view over this table, and an AKTERowView parent yields a child
            ''' view bound to parentRelation. Any other type falls back to the base implementation.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
                If parentRow Is Nothing Then
                    Return New AKTEST12View(Me)
                ElseIf TypeOf parentRow Is AKTEView.AKTERowView Then
                    Return New AKTEST12View(CType(parentRow, AKTEView.AKTERowView), parentRelation)
                ElseIf TypeOf parentRow Is AKTEView.AKTETable.AKTERow Then
                    Return New AKTEST12View(CType(parentRow, AKTEView.AKTETable.AKTERow), parentRelation)
                ElseIf TypeOf parentRow Is AKTEST12View.AKTEST12RowView Then
                    Return New AKTEST12View(CType(parentRow, AKTEST12View.AKTEST12RowView), parentRelation)
                ElseIf TypeOf parentRow Is AKTEST12View.AKTEST12Table.AKTEST12Row Then
                    Return New AKTEST12View(CType(parentRow, AKTEST12View.AKTEST12Table.AKTEST12Row), parentRelation)
                Else
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ''' <summary>
            ''' New rows are passed through InitRow before being returned, so they carry a key value
            ''' before anyone sets PKEY.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New AKTEST12Row(Me))
            End Function

            ''' <summary>
            ''' Seeds the primary key column with the row's RowIdentifier. TXTID_Row later
            ''' overwrites this value with a GUID for text rows it creates.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(AKTEST12Row)
                End Get
            End Property

            ''' <summary>
            ''' The main table reports kind PO, while its TXTID child reports TXTPO.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return enumTableKind.PO
                End Get
            End Property

            ''' <summary>
            ''' The new table is not kept in a field. Later code reaches it by the name "TXTID"
            ''' through the relation lookup in the constructor and through
            ''' GetSafeChildTableProperties in TXTID_Row. An override must still provide a table
            ''' under that name, or the constructor's relation lookup cannot find it.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                Dim txtidTable As New AKTEST12View.TXTIDTable(Me)
            End Sub

            ''' <summary>
            ''' Builds the copy through the parameterless constructor and then hands it to
            ''' InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New AKTEST12Table)
            End Function

#Region "Row"

            ''' <summary>
            ''' Typed row for the main table; each accessor casts _container to AKTEST12Table to get
            ''' its column, so using a row from any other container throws InvalidCastException.
            ''' </summary>
            Public Class AKTEST12Row
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As AKTEST12View.AKTEST12Table)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, AKTEST12View.AKTEST12Table).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, AKTEST12View.AKTEST12Table).PKEYColumn, value)
                    End Set
                End Property

                Public Property USERDATZUIDBER() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, AKTEST12View.AKTEST12Table).USERDATZUIDBERColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, AKTEST12View.AKTEST12Table).USERDATZUIDBERColumn, value)
                    End Set
                End Property

                Public Property USERDATAENIDBER() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, AKTEST12View.AKTEST12Table).USERDATAENIDBERColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, AKTEST12View.AKTEST12Table).USERDATAENIDBERColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, AKTEST12View.AKTEST12Table).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, AKTEST12View.AKTEST12Table).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEYMAIN() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, AKTEST12View.AKTEST12Table).REFPKEYMAINColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, AKTEST12View.AKTEST12Table).REFPKEYMAINColumn, value)
                    End Set
                End Property

                Public Property IDX() As Int32
                    Get
                        Return Me.Get(Of Int32)(DirectCast(_container, AKTEST12View.AKTEST12Table).IDXColumn)
                    End Get
                    Set(ByVal value As Int32)
                        Me.Set(Of Int32)(DirectCast(_container, AKTEST12View.AKTEST12Table).IDXColumn, value)
                    End Set
                End Property

                Public Property TXTVALUE() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, AKTEST12View.AKTEST12Table).TXTVALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, AKTEST12View.AKTEST12Table).TXTVALUEColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Finds the text row through the index on the child's REFPKEY column, keyed by
                ''' this row's PKEY, and returns the first match. When there is no match, it creates
                ''' a text row, links it by REFPKEY and adds it to the table. For example, a row
                ''' with PKEY "A1" and no text row gets a new TXTID row whose REFPKEY is "A1", so a
                ''' read of this property can change the data.
                ''' </summary>
                Public ReadOnly Property TXTID_Row As AKTEST12View.TXTIDTable.TXTIDRow
                    Get
                        ' The child table is fetched by its name "TXTID", so this depends on
                        ' CreateChildTables having built that table.
                        Dim t As AKTEST12View.TXTIDTable = GetSafeChildTableProperties("TXTID")
                        Dim rows As ModelRowCollection = t.IndexContainer.GetIndex(New ModelColumn() {t.REFPKEYColumn}).Rows(PKEY)
                        If rows.Count > 0 Then
                            Return DirectCast(rows(0), AKTEST12View.TXTIDTable.TXTIDRow)
                        Else
                            Dim row As AKTEST12View.TXTIDTable.TXTIDRow = DirectCast(t.NewRow, AKTEST12View.TXTIDTable.TXTIDRow)
                            ' Replaces the RowIdentifier that InitRow placed in PKEY with a new
                            ' GUID in "N" format, which is 32 hex digits with no hyphens.
                            row.PKEY = Guid.NewGuid().ToString("N")
                            ' Linking REFPKEY to this row's PKEY lets the index lookup above find
                            ' this text row on later reads.
                            row.REFPKEY = PKEY
                            t.AddRow(row)
                            Return row
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' Gets VALUEDB from the linked text row, creating that row first if needed.
                ''' </summary>
                Public Property TXTID() As String
                    Get
                        Return TXTID_Row.VALUEDB
                    End Get
                    Set(v As String)
                        ' The With block evaluates TXTID_Row once, so the comparison and both
                        ' writes hit the same text row. Writes happen only when Compare.String
                        ' reports a difference. For example, if VALUEDB is "X", setting "Y" makes
                        ' both VALUEDB and VALUE equal "Y", and setting "Y" again writes nothing.
                        With TXTID_Row
                            If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, v) Then
                                .VALUEDB = v
                                .VALUE = v
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Returns the text row's VALUE. The TXTID setter overwrites VALUE with the new ID
                ''' whenever the ID changes.
                ''' </summary>
                Public ReadOnly Property TXTID_DESC() As String
                    Get
                        Return TXTID_Row.VALUE
                    End Get
                End Property
            End Class
#End Region
        End Class
#End Region

#Region " Inner Table TXTIDTable"

        ''' <summary>
        ''' Text table for AKTEST12; it adds no child tables and no relation of its own and is
        ''' linked to its parent only through REFPKEY.
        ''' </summary>
        Public Class TXTIDTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' The parent table passed in is how AKTEST12Table.CreateChildTables attaches this
            ''' table; the parameterless constructor below serves Clone.
            ''' </summary>
            Public Sub New(ByVal parentTable As AKTEST12View.AKTEST12Table)
                MyBase.New("TXTID", parentTable)
                AddColumns()
                InitClass()
            End Sub
            Protected Sub New()
                MyBase.New("TXTID")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Column order here mirrors the field order below; like the main table, the fields are
            ''' already initialised when this runs.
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

            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}

            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)

            Public ReadOnly IDXColumn As New ModelColumn(Of Int32)("IDX", 0)

            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)

            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

            ''' <summary>
            ''' New text rows pass through InitRow, but TXTID_Row replaces the seeded PKEY with a
            ''' GUID right afterwards.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New TXTIDRow(Me))
            End Function

            ''' <summary>
            ''' Same key seeding as the main table: RowIdentifier goes into the primary key column.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(TXTIDRow)
                End Get
            End Property

            ''' <summary>
            ''' Reports TXTPO, which sets this text table apart from the PO kind of the main table.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return enumTableKind.TXTPO
                End Get
            End Property

            ''' <summary>
            ''' The clone is built through the parameterless constructor, which has no parent table.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New TXTIDTable)
            End Function

#Region "Row"

            ''' <summary>
            ''' Typed text row; each accessor casts _container to TXTIDTable, so the row must belong
            ''' to a TXTIDTable.
            ''' </summary>
            Public Class TXTIDRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As AKTEST12View.TXTIDTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, AKTEST12View.TXTIDTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, AKTEST12View.TXTIDTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, AKTEST12View.TXTIDTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, AKTEST12View.TXTIDTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX() As Int32
                    Get
                        Return Me.Get(Of Int32)(DirectCast(_container, AKTEST12View.TXTIDTable).IDXColumn)
                    End Get
                    Set(ByVal value As Int32)
                        Me.Set(Of Int32)(DirectCast(_container, AKTEST12View.TXTIDTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, AKTEST12View.TXTIDTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, AKTEST12View.TXTIDTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, AKTEST12View.TXTIDTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, AKTEST12View.TXTIDTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, AKTEST12View.TXTIDTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, AKTEST12View.TXTIDTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, AKTEST12View.TXTIDTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, AKTEST12View.TXTIDTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB holds the ID that AKTEST12Row.TXTID reads and writes, while VALUE holds
                ''' the description read by TXTID_DESC.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, AKTEST12View.TXTIDTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, AKTEST12View.TXTIDTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class
#End Region
        End Class
#End Region

#Region " Row"

        Partial Public Class AKTEST12RowView
            Inherits ModelRowView

            ''' <summary>
            ''' Row view properties read and write through the view's columns, casting _container to
            ''' AKTEST12View, and DisplayName sets the name shown for each property.
            ''' </summary>
            <DisplayName("TXTVALUE")>
            Public Property TXTVALUE() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, AKTEST12View).TXTVALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, AKTEST12View).TXTVALUEColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Shown as "TXTID_DESC" although the property is named TXTID_VALUE; it works on the
            ''' text table's VALUE column.
            ''' </summary>
            <DisplayName("TXTID_DESC")>
            Public Property TXTID_VALUE() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, AKTEST12View).TXTID_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, AKTEST12View).TXTID_VALUEColumn, value)
                End Set
            End Property
            <DisplayName("TXTID_VALUEFIC")>
            Public Property TXTID_VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, AKTEST12View).TXTID_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, AKTEST12View).TXTID_VALUEFICColumn, value)
                End Set
            End Property
            <DisplayName("TXTID_VALUEQMODE")>
            Public Property TXTID_VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, AKTEST12View).TXTID_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, AKTEST12View).TXTID_VALUEQMODEColumn, value)
                End Set
            End Property

            <DisplayName("TXTID_VALUEINFOCONDPARAM")>
            Public Property TXTID_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, AKTEST12View).TXTID_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, AKTEST12View).TXTID_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Shown as "TXTID". This setter writes only through the TXTID_VALUEDB view column and
            ''' does not run AKTEST12Row.TXTID, the setter that also copies the value into VALUE.
            ''' </summary>
            <DisplayName("TXTID")>
            Public Property TXTID_VALUEDB() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, AKTEST12View).TXTID_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, AKTEST12View).TXTID_VALUEDBColumn, value)
                End Set
            End Property

        End Class
#End Region
    End Class

End Namespace
