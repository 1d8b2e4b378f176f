' Models S021ST02 records as a table whose rows each own one VGARTEN child row, and presents both
' through a single flat view. S021ST02Table builds its columns, creates a VGARTENTable under
' itself, and links its PKEY to that child's REFPKEY. S021ST02Row reaches the child through an
' index on REFPKEY, creating the child row the first time it is read. The outer view's
' CreateColumns adds five view columns that map onto the child's value columns, and
' S021ST02RowView reads and writes them, so one view row shows the parent fields together with the
' child's values.
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.ColumnTypes

Namespace BaseTypes.PO.S021
    ''' <summary>
    ''' View named "S021_S021ST02" over S021ST02Table; its own columns come from CreateColumns, and
    ''' its rows are S021ST02RowView objects built by NewRow.
    ''' </summary>
    Public Class S021ST02View
        Inherits Specialized.ModelView

        ''' <summary>
        ''' Builds a top-level view straight over a table with no parent row; CreateView uses this
        ''' overload when it gets no parent row.
        ''' </summary>
        Public Sub New(ByVal mt As S021ST02Table)
            MyBase.New("S021_S021ST02", mt)
        End Sub

        ''' <summary>
        ''' Builds a view of the rows under an S021 row view, following the given relation;
        ''' CreateView picks this overload for an S021View.S021RowView parent.
        ''' </summary>
        Public Sub New(ByVal parentRow As S021View.S021RowView, ByVal relation As ModelRelation)
            MyBase.New("S021_S021ST02", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Same as the overload above, but for a raw S021Row parent rather than its row view.
        ''' </summary>
        Public Sub New(ByVal parentRow As S021View.S021Table.S021Row, ByVal relation As ModelRelation)
            MyBase.New("S021_S021ST02", parentRow, relation)

        End Sub

        ''' <summary>
        ''' Builds a view under an S021ST02 row view; CreateView picks this overload when the parent
        ''' row is of this view's own row-view type.
        ''' </summary>
        Public Sub New(ByVal parentRow As S021ST02RowView, ByVal relation As ModelRelation)
            MyBase.New("S021_S021ST02", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Builds a view under a raw S021ST02Row; this is the last typed branch in CreateView
        ''' before it falls back to the base class.
        ''' </summary>
        Public Sub New(ByVal parentRow As S021ST02Table.S021ST02Row, ByVal relation As ModelRelation)
            MyBase.New("S021_S021ST02", parentRow, relation)
        End Sub


        Public Class S021ST02Table
            Inherits Specialized.ModelTable

            ''' <summary>
            ''' Primary key of each row; InitRow fills it from the row's RowIdentifier, and
            ''' VGARTEN_Row looks up the child row by this value.
            ''' </summary>
            Public ReadOnly PKEYColumn As New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly USERDATZUIDBERColumn As New Generic.ModelColumn(Of String)("USERDATZUIDBER", Nothing)
            Public ReadOnly USERDATAENIDBERColumn As New Generic.ModelColumn(Of String)("USERDATAENIDBER", Nothing)
            ''' <summary>
            ''' Reference to a parent row's key, kept as a plain string column; no relation in this
            ''' class is built on it.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly REFPKEYMAINColumn As New Generic.ModelColumn(Of String)("REFPKEYMAIN", Nothing)
            ''' <summary>
            ''' Integer column whose default is 0 rather than Nothing.
            ''' </summary>
            Public ReadOnly IDXColumn As New Generic.ModelColumn(Of Integer)("IDX", 0)

            ''' <summary>
            ''' Parameterless constructor used by Clone; unlike the public constructor it creates no
            ''' VGARTEN child table and no relation.
            ''' </summary>
            Protected Sub New()
                MyBase.New("S021ST02")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Order matters here: AddColumns must run first so Columns("PKEY") exists, and
            ''' CreateChildTables must run before CreateRelation so the VGARTEN table and its
            ''' REFPKEY column can be found by name.
            ''' </summary>
            Public Sub New(ByVal parentTable As S021View.S021Table)
                MyBase.New("S021ST02", parentTable)
                AddColumns()
                CreateChildTables()

                ' Links this table's PKEY to the child table's REFPKEY under the name
                ' "S021ST02_VGARTEN"; this is the same key pair that VGARTEN_Row uses when it
                ' looks up or creates the child row.
                CreateRelation("S021ST02_VGARTEN", Columns("PKEY"), Column("VGARTEN", "REFPKEY"), True)

                InitClass()
            End Sub

            ''' <summary>
            ''' The copy starts from the protected constructor, so it begins with columns only;
            ''' InitClone fills in the rest.
            ''' </summary>
            Public Overrides Function Clone() As Data.ModelTable
                Return InitClone(New S021ST02Table())
            End Function


            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(USERDATZUIDBERColumn)
                Columns.Add(USERDATAENIDBERColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(REFPKEYMAINColumn)
                Columns.Add(IDXColumn)
            End Sub

            ''' <summary>
            ''' The new VGARTENTable is not kept in a field; later code reaches it only by its table
            ''' name "VGARTEN". Subclasses can override this to add other child tables.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                Dim x = New VGARTENTable(Me)
            End Sub

            ''' <summary>
            ''' Picks the view constructor that matches the runtime type of parentRow. For example,
            ''' a parentRow of type S021View.S021RowView goes to the second branch and gets a view
            ''' tied to that row and relation. When parentRow is Nothing, parentRelation is ignored.
            ''' Any other row type falls through to the base class.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView
                If parentRow Is Nothing Then
                    Return New S021ST02View(Me)
                ElseIf TypeOf (parentRow) Is S021View.S021RowView Then
                    Return New S021ST02View(DirectCast(parentRow, S021View.S021RowView), parentRelation)
                ElseIf TypeOf (parentRow) Is S021View.S021Table.S021Row Then
                    Return New S021ST02View(DirectCast(parentRow, S021View.S021Table.S021Row), parentRelation)
                ElseIf TypeOf (parentRow) Is S021ST02RowView Then
                    Return New S021ST02View(DirectCast(parentRow, S021ST02RowView), parentRelation)
                ElseIf TypeOf (parentRow) Is S021ST02Table.S021ST02Row Then
                    Return New S021ST02View(DirectCast(parentRow, S021ST02Table.S021ST02Row), parentRelation)
                Else
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If

            End Function

            ''' <summary>
            ''' Sets the primary key before the base initialization runs, so every row made by
            ''' NewRow already has a PKEY that child rows can point to through REFPKEY.
            ''' </summary>
            Protected Overrides Function InitRow(result As Data.ModelRow) As Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return MyBase.InitRow(result)
            End Function

            ''' <summary>
            ''' Returns a row that is initialised but not yet in the table; the caller must still
            ''' add it, as VGARTEN_Row does for its child rows.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New S021ST02Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(S021ST02Row)
                End Get
            End Property

            ''' <summary>
            ''' Marks this as the parent-level table kind; the child VGARTENTable reports
            ''' VectorChild instead.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.VektorMolecule
                End Get
            End Property


            ''' <summary>
            ''' Typed row. Every property casts _container to S021ST02Table to reach its column, so
            ''' the cast fails with InvalidCastException if the row belongs to any other table type.
            ''' </summary>
            Public Class S021ST02Row
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As S021ST02Table)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Read and write go through the table's shared column objects, so the row itself
                ''' holds no fields of its own.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return Me.Get(DirectCast(_container, S021ST02Table).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, S021ST02Table).PKEYColumn, value)
                    End Set
                End Property

                Public Property USERDATZUIDBER As String
                    Get
                        Return Me.Get(DirectCast(_container, S021ST02Table).USERDATZUIDBERColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, S021ST02Table).USERDATZUIDBERColumn, value)
                    End Set
                End Property

                Public Property USERDATAENIDBER As String
                    Get
                        Return Me.Get(DirectCast(_container, S021ST02Table).USERDATAENIDBERColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, S021ST02Table).USERDATAENIDBERColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return Me.Get(DirectCast(_container, S021ST02Table).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, S021ST02Table).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEYMAIN As String
                    Get
                        Return Me.Get(DirectCast(_container, S021ST02Table).REFPKEYMAINColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, S021ST02Table).REFPKEYMAINColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Integer-typed, backed by IDXColumn with its default of 0.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return Me.Get(DirectCast(_container, S021ST02Table).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(DirectCast(_container, S021ST02Table).IDXColumn, value)
                    End Set
                End Property


                ''' <summary>
                ''' Looks up the child rows whose REFPKEY equals this row's PKEY, using the child
                ''' table's REFPKEY index. If any match, the first one is returned and any others
                ''' are ignored. If none match, a new child row is created and added to the table,
                ''' so simply reading this property can change the data.
                ''' </summary>
                Public ReadOnly Property VGARTEN_Row As VGARTENTable.VGARTENRow
                    Get
                        ' Gets the child table by its name "VGARTEN"; the DirectCast fails if that
                        ' name maps to any other table type.
                        Dim TX = DirectCast(GetSafeChildTableProperties("VGARTEN"), VGARTENTable)
                        Dim VGARTENRows = DirectCast(TX, VGARTENTable).IndexContainer.GetIndex(DirectCast(TX, VGARTENTable).REFPKEYColumn).Rows(PKEY)

                        ' Count is an Integer used as a condition, so any nonzero count is treated
                        ' as True.
                        If VGARTENRows.Count Then
                            Return DirectCast(VGARTENRows(0), VGARTENTable.VGARTENRow)
                        Else
                            Dim R = DirectCast(DirectCast(TX, VGARTENTable).NewRow(), VGARTENTable.VGARTENRow)
                            ' Replaces the key that InitRow set with a new GUID in "N" format,
                            ' which is 32 hex digits with no hyphens.
                            R.PKEY = System.Guid.NewGuid.ToString("N")
                            ' Links the new child to this row, so the next read finds it through
                            ' the REFPKEY index instead of creating another row.
                            R.REFPKEY = PKEY
                            DirectCast(TX, VGARTENTable).AddRow(R)
                            Return R
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' Gets and sets the child's VALUEDB. Like every read of VGARTEN_Row, this creates
                ''' the child row if it is missing.
                ''' </summary>
                Public Property VGARTEN As String
                    Get
                        Return VGARTEN_Row.VALUEDB
                    End Get
                    Set(Value As String)
                        With VGARTEN_Row
                            ' Writes only when the value actually changes. For example, if VALUEDB
                            ' is "A", setting "A" does nothing, while setting "B" sets both
                            ' VALUEDB and VALUE to "B".
                            If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, Value) Then
                                .VALUEDB = Value
                                ' VALUE gets the same raw value here, so VGARTEN_DESC returns the
                                ' stored value until something else changes VALUE.
                                .VALUE = Value
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Returns the child's VALUE column, which the setter above keeps equal to VALUEDB
                ''' whenever it writes.
                ''' </summary>
                Public ReadOnly Property VGARTEN_DESC As String
                    Get
                        Return VGARTEN_Row.VALUE
                    End Get
                End Property

            End Class
        End Class

        ''' <summary>
        ''' Child table of S021ST02Table. VGARTEN_Row relies on there being at most one useful row
        ''' per parent key, and it reads only the first match. The five VALUE columns are the ones
        ''' that the outer view exposes.
        ''' </summary>
        Public Class VGARTENTable
            Inherits Specialized.ModelTable
            ''' <summary>
            ''' Primary key; InitRow sets it first, and VGARTEN_Row then overwrites it with a GUID
            ''' for rows it creates itself.
            ''' </summary>
            Public ReadOnly PKEYColumn As New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            ''' <summary>
            ''' Holds the owning S021ST02 row's PKEY; it is the target of the "S021ST02_VGARTEN"
            ''' relation and the key of the index that VGARTEN_Row searches.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As New Generic.ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As New Generic.ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New Generic.ModelColumn(Of String)("VALUEDB", Nothing)
            ''' <summary>
            ''' Used only by Clone; it builds the columns without a parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("VGARTEN")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Unlike the parent table, this creates no child tables or relations of its own, so
            ''' VGARTEN is a leaf.
            ''' </summary>
            Public Sub New(ByVal parentTable As S021ST02Table)
                MyBase.New("VGARTEN", parentTable)
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As Data.ModelTable
                Return InitClone(New VGARTENTable())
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
            ''' Same rule as in the parent table: the key is set before base initialization, and the
            ''' row is not yet added.
            ''' </summary>
            Protected Overrides Function InitRow(result As Data.ModelRow) As Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return MyBase.InitRow(result)
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New VGARTENRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(VGARTENRow)
                End Get
            End Property

            ''' <summary>
            ''' Child-level kind, as opposed to VektorMolecule on the parent table.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.VectorChild
                End Get
            End Property

            ''' <summary>
            ''' Typed row. Each property casts _container to VGARTENTable, so it works only for rows
            ''' that belong to that table type.
            ''' </summary>
            Public Class VGARTENRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As VGARTENTable)
                    MyBase.New(table)
                End Sub
                Public Property PKEY As String
                    Get
                        Return Me.Get(DirectCast(_container, VGARTENTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, VGARTENTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY As String
                    Get
                        Return Me.Get(DirectCast(_container, VGARTENTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, VGARTENTable).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX As Integer
                    Get
                        Return Me.Get(DirectCast(_container, VGARTENTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(DirectCast(_container, VGARTENTable).IDXColumn, value)
                    End Set
                End Property
                Public Property VALUE As String
                    Get
                        Return Me.Get(DirectCast(_container, VGARTENTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, VGARTENTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(DirectCast(_container, VGARTENTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, VGARTENTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(DirectCast(_container, VGARTENTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, VGARTENTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(DirectCast(_container, VGARTENTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, VGARTENTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' This column is the one that S021ST02Row.VGARTEN reads, and that its setter
                ''' compares against before writing.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return Me.Get(DirectCast(_container, VGARTENTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, VGARTENTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class
        End Class

        ''' <summary>
        ''' Row type of the outer view. Every property goes through a view column created in
        ''' CreateColumns, so it depends on CreateColumns having run and on the row's container
        ''' being an S021ST02View.
        ''' </summary>
        Public Class S021ST02RowView
            Inherits ModelRowView
            ''' <summary>
            ''' The display name matches the S021ST02Row property that returns the child's VALUE,
            ''' even though this property's own name is VGARTEN_VALUE.
            ''' </summary>
            <System.ComponentModel.DisplayName("VGARTEN_DESC")>
            Public Property VGARTEN_VALUE As String
                Get
                    Return Me.Get(DirectCast(_container, S021ST02View).VGARTEN_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, S021ST02View).VGARTEN_VALUEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VGARTEN_VALUEFIC")>
            Public Property VGARTEN_VALUEFIC As String
                Get
                    Return Me.Get(DirectCast(_container, S021ST02View).VGARTEN_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, S021ST02View).VGARTEN_VALUEFICColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VGARTEN_VALUEQMODE")>
            Public Property VGARTEN_VALUEQMODE As String
                Get
                    Return Me.Get(DirectCast(_container, S021ST02View).VGARTEN_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, S021ST02View).VGARTEN_VALUEQMODEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VGARTEN_VALUEINFOCONDPARAM")>
            Public Property VGARTEN_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(DirectCast(_container, S021ST02View).VGARTEN_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, S021ST02View).VGARTEN_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' The display name matches the S021ST02Row property VGARTEN, which also gets and sets
            ''' the child's VALUEDB.
            ''' </summary>
            <System.ComponentModel.DisplayName("VGARTEN")>
            Public Property VGARTEN_VALUEDB As String
                Get
                    Return Me.Get(DirectCast(_container, S021ST02View).VGARTEN_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, S021ST02View).VGARTEN_VALUEDBColumn, value)
                End Set
            End Property
        End Class

        ''' <summary>
        ''' The backing fields for the five view columns stay Nothing until CreateColumns assigns
        ''' them.
        ''' </summary>
        Protected _VGARTEN_VALUEColumn As Data.Generic.ModelColumn(Of String, String)
        Protected _VGARTEN_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String)
        Protected _VGARTEN_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String)
        Protected _VGARTEN_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
        Protected _VGARTEN_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String)
        ''' <summary>
        ''' Requires a table stored in _tables under "VGARTEN" that is a VGARTENTable, or the
        ''' DirectCast fails. Each view column is built over one child column, and the name gets a
        ''' "VGARTEN_" prefix. For example, "VGARTEN_VALUEDB" wraps VALUEDBColumn.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            With DirectCast(_tables("VGARTEN"), VGARTENTable)
                _VGARTEN_VALUEColumn = New Data.Generic.ModelColumn(Of String, String)("VGARTEN_VALUE", .VALUEColumn, Nothing, Nothing)
                Columns.Add(_VGARTEN_VALUEColumn)
                _VGARTEN_VALUEFICColumn = New Data.Generic.ModelColumn(Of String, String)("VGARTEN_VALUEFIC", .VALUEFICColumn, Nothing, Nothing)
                Columns.Add(_VGARTEN_VALUEFICColumn)
                _VGARTEN_VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String, String)("VGARTEN_VALUEQMODE", .VALUEQMODEColumn, Nothing, Nothing)
                Columns.Add(_VGARTEN_VALUEQMODEColumn)
                _VGARTEN_VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String, String)("VGARTEN_VALUEINFOCONDPARAM", .VALUEINFOCONDPARAMColumn, Nothing, Nothing)
                Columns.Add(_VGARTEN_VALUEINFOCONDPARAMColumn)
                _VGARTEN_VALUEDBColumn = New Data.Generic.ModelColumn(Of String, String)("VGARTEN_VALUEDB", .VALUEDBColumn, Nothing, Nothing)
                Columns.Add(_VGARTEN_VALUEDBColumn)
            End With
        End Sub

        ''' <summary>
        ''' The five column properties return the fields as they are, so each one is Nothing if it
        ''' is read before CreateColumns has run.
        ''' </summary>
        Public ReadOnly Property VGARTEN_VALUEColumn As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _VGARTEN_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property VGARTEN_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _VGARTEN_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property VGARTEN_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _VGARTEN_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property VGARTEN_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _VGARTEN_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property VGARTEN_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _VGARTEN_VALUEDBColumn
            End Get
        End Property
		''' <summary>
		''' Wraps an inner table row in this view's row type; innerRow must be an S021ST02Row, or
		''' the DirectCast fails.
		''' </summary>
		protected Overrides Function NewRow(byval innerRow as Data.ModelRowBase) as Data.ModelRowBase
			Return New S021ST02RowView (Me, DirectCast(innerRow, S021ST02Table.S021ST02Row))
		End Function
        ''' <summary>
        ''' Matches the type that NewRow creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(S021ST02RowView)
            End Get
        End Property
    End Class
End Namespace
