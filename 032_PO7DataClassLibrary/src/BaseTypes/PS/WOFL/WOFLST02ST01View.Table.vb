' Defines the in-memory schema for WOFLST02ST01 records and a flattened view over them.
' WOFLST02ST01Table holds six columns and owns two detail tables, LACTIVITYCONTEXTTable and
' LACTIVITYLISTTable, which are linked from its PKEY to their REFPKEY. Its row class reads the
' first detail row per record and creates one on first access when none exists. WOFLST02ST01View
' wraps the value columns of both detail tables as prefixed view columns, and WOFLST02ST01RowView
' exposes them as typed properties with display names. Detail tables and relations exist only when
' the table is built through the constructor that takes a WOFLST02Table parent; the parameterless
' constructor, which Clone uses, creates neither.
Imports PatConstants
Imports ObroFen
Namespace BaseTypes.PS.WOFL
''' <summary>
''' A ModelView whose columns mirror the detail-table value columns, so a consumer can read a record
''' and its two detail values through one row shape. The CreateColumns override builds those columns
''' from the tables held by the base class, and NewRow wraps each row as a WOFLST02ST01RowView.
''' </summary>
Public Class WOFLST02ST01View
Inherits Data.Specialized.ModelView


    ''' <summary>
    ''' Backing fields for the seventeen view columns: seven over LACTIVITYCONTEXTTable and ten over
    ''' LACTIVITYLISTTable. They stay Nothing until CreateColumns assigns them, so the read-only
    ''' properties below return Nothing if they are read before that.
    ''' </summary>
    Protected _LACTIVITYCONTEXT_VALUEColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _LACTIVITYCONTEXT_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _LACTIVITYCONTEXT_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _LACTIVITYCONTEXT_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' Wraps the context VALUEDB column; the row view shows its property under the display name
    ''' LACTIVITYCONTEXT rather than under its own name.
    ''' </summary>
    Protected _LACTIVITYCONTEXT_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _LACTIVITYCONTEXT_VALUE1Column As Data.Generic.ModelColumn(Of String, String)
    Protected _LACTIVITYCONTEXT_VALUE2Column As Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' The list-side fields follow the context-side ones and add VALUE3 to VALUE5, matching the
    ''' three extra columns that only LACTIVITYLISTTable defines.
    ''' </summary>
    Protected _LACTIVITYLIST_VALUEColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _LACTIVITYLIST_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _LACTIVITYLIST_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _LACTIVITYLIST_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _LACTIVITYLIST_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _LACTIVITYLIST_VALUE1Column As Data.Generic.ModelColumn(Of String, String)
    Protected _LACTIVITYLIST_VALUE2Column As Data.Generic.ModelColumn(Of String, String)
    Protected _LACTIVITYLIST_VALUE3Column As Data.Generic.ModelColumn(Of String, String)
    Protected _LACTIVITYLIST_VALUE4Column As Data.Generic.ModelColumn(Of String, String)
    Protected _LACTIVITYLIST_VALUE5Column As Data.Generic.ModelColumn(Of String, String)


    ''' <summary>
    ''' Builds a view directly over a WOFLST02ST01Table with no parent row. Every constructor passes
    ''' the same view name, WOFLST02_WOFLST02ST01, so a view built from the table and one built from
    ''' any kind of parent row carry one name.
    ''' </summary>
    Public Sub New(ByVal mt As WOFLST02ST01Table)
        MyBase.New("WOFLST02_WOFLST02ST01", mt)
    End Sub

    ''' <summary>
    ''' The parent-row overloads differ only in the static type of the parent: a view row or a table
    ''' row of WOFLST02, or of WOFLST02ST01 itself. Each forwards the row and the relation
    ''' unchanged, and WOFLST02ST01Table.CreateView chooses among them by the runtime type of the
    ''' parent.
    ''' </summary>
    Public Sub New(ByVal parentRow As WOFLST02View.WOFLST02RowView, ByVal relation As Data.ModelRelation)
        MyBase.New("WOFLST02_WOFLST02ST01", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Overload for a plain WOFLST02 table row rather than its row-view wrapper.
    ''' </summary>
    Public Sub New(ByVal parentRow As WOFLST02View.WOFLST02Table.WOFLST02Row, ByVal relation As Data.ModelRelation)
        MyBase.New("WOFLST02_WOFLST02ST01", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Takes a WOFLST02ST01RowView as parent, so a view of this type can be nested under a row of
    ''' the same type.
    ''' </summary>
    Public Sub New(ByVal parentRow As WOFLST02ST01RowView, ByVal relation As Data.ModelRelation)
        MyBase.New("WOFLST02_WOFLST02ST01", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Same as the previous overload, but for the unwrapped WOFLST02ST01Row.
    ''' </summary>
    Public Sub New(ByVal parentRow As WOFLST02ST01Table.WOFLST02ST01Row, ByVal relation As Data.ModelRelation)
        MyBase.New("WOFLST02_WOFLST02ST01", parentRow, relation)
    End Sub


    ''' <summary>
    ''' Resolves the two detail tables by name from the base class's _tables lookup and wraps each
    ''' needed child column in a view column. DirectCast throws InvalidCastException when the table
    ''' stored under either name is not of the expected class. No column of WOFLST02ST01Table itself
    ''' is added by this override.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        ' These keys must equal the names the child tables pass to their base constructors,
        ' LACTIVITYCONTEXT and LACTIVITYLIST. Renaming a child table without updating these
        ' lookups breaks column creation for the view.
        Dim t1 As LACTIVITYCONTEXTTable = DirectCast(_tables.Value("LACTIVITYCONTEXT"), LACTIVITYCONTEXTTable)
        Dim t2 As LACTIVITYLISTTable = DirectCast(_tables.Value("LACTIVITYLIST"), LACTIVITYLISTTable)

        ' A view column's name is the child table name, an underscore and the child column name,
        ' so LACTIVITYCONTEXT plus VALUE gives LACTIVITYCONTEXT_VALUE. Each field is assigned
        ' before it is added, so the matching property returns the same instance that Columns
        ' holds.
        _LACTIVITYCONTEXT_VALUEColumn = New Data.Generic.ModelColumn(Of String, String)("LACTIVITYCONTEXT_VALUE", t1.VALUEColumn)
        Columns.Add(_LACTIVITYCONTEXT_VALUEColumn)
        _LACTIVITYCONTEXT_VALUEFICColumn = New Data.Generic.ModelColumn(Of String, String)("LACTIVITYCONTEXT_VALUEFIC", t1.VALUEFICColumn)
        Columns.Add(_LACTIVITYCONTEXT_VALUEFICColumn)
        _LACTIVITYCONTEXT_VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String, String)("LACTIVITYCONTEXT_VALUEQMODE", t1.VALUEQMODEColumn)
        Columns.Add(_LACTIVITYCONTEXT_VALUEQMODEColumn)
        _LACTIVITYCONTEXT_VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String, String)("LACTIVITYCONTEXT_VALUEINFOCONDPARAM", t1.VALUEINFOCONDPARAMColumn)
        Columns.Add(_LACTIVITYCONTEXT_VALUEINFOCONDPARAMColumn)
        _LACTIVITYCONTEXT_VALUEDBColumn = New Data.Generic.ModelColumn(Of String, String)("LACTIVITYCONTEXT_VALUEDB", t1.VALUEDBColumn)
        Columns.Add(_LACTIVITYCONTEXT_VALUEDBColumn)
        _LACTIVITYCONTEXT_VALUE1Column = New Data.Generic.ModelColumn(Of String, String)("LACTIVITYCONTEXT_VALUE1", t1.VALUE1Column)
        Columns.Add(_LACTIVITYCONTEXT_VALUE1Column)
        _LACTIVITYCONTEXT_VALUE2Column = New Data.Generic.ModelColumn(Of String, String)("LACTIVITYCONTEXT_VALUE2", t1.VALUE2Column)
        Columns.Add(_LACTIVITYCONTEXT_VALUE2Column)
        ' The list table's columns follow in the same order as the context ones, then VALUE3 to
        ' VALUE5. The order of these Add calls sets the column order of the view: seven context
        ' columns first, then ten list columns.
        _LACTIVITYLIST_VALUEColumn = New Data.Generic.ModelColumn(Of String, String)("LACTIVITYLIST_VALUE", t2.VALUEColumn)
        Columns.Add(_LACTIVITYLIST_VALUEColumn)
        _LACTIVITYLIST_VALUEFICColumn = New Data.Generic.ModelColumn(Of String, String)("LACTIVITYLIST_VALUEFIC", t2.VALUEFICColumn)
        Columns.Add(_LACTIVITYLIST_VALUEFICColumn)
        _LACTIVITYLIST_VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String, String)("LACTIVITYLIST_VALUEQMODE", t2.VALUEQMODEColumn)
        Columns.Add(_LACTIVITYLIST_VALUEQMODEColumn)
        _LACTIVITYLIST_VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String, String)("LACTIVITYLIST_VALUEINFOCONDPARAM", t2.VALUEINFOCONDPARAMColumn)
        Columns.Add(_LACTIVITYLIST_VALUEINFOCONDPARAMColumn)
        _LACTIVITYLIST_VALUEDBColumn = New Data.Generic.ModelColumn(Of String, String)("LACTIVITYLIST_VALUEDB", t2.VALUEDBColumn)
        Columns.Add(_LACTIVITYLIST_VALUEDBColumn)
        _LACTIVITYLIST_VALUE1Column = New Data.Generic.ModelColumn(Of String, String)("LACTIVITYLIST_VALUE1", t2.VALUE1Column)
        Columns.Add(_LACTIVITYLIST_VALUE1Column)
        _LACTIVITYLIST_VALUE2Column = New Data.Generic.ModelColumn(Of String, String)("LACTIVITYLIST_VALUE2", t2.VALUE2Column)
        Columns.Add(_LACTIVITYLIST_VALUE2Column)
        _LACTIVITYLIST_VALUE3Column = New Data.Generic.ModelColumn(Of String, String)("LACTIVITYLIST_VALUE3", t2.VALUE3Column)
        Columns.Add(_LACTIVITYLIST_VALUE3Column)
        _LACTIVITYLIST_VALUE4Column = New Data.Generic.ModelColumn(Of String, String)("LACTIVITYLIST_VALUE4", t2.VALUE4Column)
        Columns.Add(_LACTIVITYLIST_VALUE4Column)
        _LACTIVITYLIST_VALUE5Column = New Data.Generic.ModelColumn(Of String, String)("LACTIVITYLIST_VALUE5", t2.VALUE5Column)
        Columns.Add(_LACTIVITYLIST_VALUE5Column)
    End Sub

    ''' <summary>
    ''' Read-only accessors over the fields. WOFLST02ST01RowView casts its _container to this view
    ''' and reads these properties to get and set values, so renaming one here requires the matching
    ''' change in the row view.
    ''' </summary>
    Public ReadOnly Property LACTIVITYCONTEXT_VALUEColumn As Data.Generic.ModelColumn(Of String, String)
        Get
            Return _LACTIVITYCONTEXT_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property LACTIVITYCONTEXT_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String)
        Get
            Return _LACTIVITYCONTEXT_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property LACTIVITYCONTEXT_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String)
        Get
            Return _LACTIVITYCONTEXT_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property LACTIVITYCONTEXT_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
        Get
            Return _LACTIVITYCONTEXT_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property LACTIVITYCONTEXT_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String)
        Get
            Return _LACTIVITYCONTEXT_VALUEDBColumn
        End Get
    End Property
    Public ReadOnly Property LACTIVITYCONTEXT_VALUE1Column As Data.Generic.ModelColumn(Of String, String)
        Get
            Return _LACTIVITYCONTEXT_VALUE1Column
        End Get
    End Property
    Public ReadOnly Property LACTIVITYCONTEXT_VALUE2Column As Data.Generic.ModelColumn(Of String, String)
        Get
            Return _LACTIVITYCONTEXT_VALUE2Column
        End Get
    End Property
    ''' <summary>
    ''' List-side accessors. They return Nothing until CreateColumns has run, like the context-side
    ''' ones above.
    ''' </summary>
    Public ReadOnly Property LACTIVITYLIST_VALUEColumn As Data.Generic.ModelColumn(Of String, String)
        Get
            Return _LACTIVITYLIST_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property LACTIVITYLIST_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String)
        Get
            Return _LACTIVITYLIST_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property LACTIVITYLIST_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String)
        Get
            Return _LACTIVITYLIST_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property LACTIVITYLIST_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
        Get
            Return _LACTIVITYLIST_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property LACTIVITYLIST_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String)
        Get
            Return _LACTIVITYLIST_VALUEDBColumn
        End Get
    End Property
    Public ReadOnly Property LACTIVITYLIST_VALUE1Column As Data.Generic.ModelColumn(Of String, String)
        Get
            Return _LACTIVITYLIST_VALUE1Column
        End Get
    End Property
    Public ReadOnly Property LACTIVITYLIST_VALUE2Column As Data.Generic.ModelColumn(Of String, String)
        Get
            Return _LACTIVITYLIST_VALUE2Column
        End Get
    End Property
    Public ReadOnly Property LACTIVITYLIST_VALUE3Column As Data.Generic.ModelColumn(Of String, String)
        Get
            Return _LACTIVITYLIST_VALUE3Column
        End Get
    End Property
    Public ReadOnly Property LACTIVITYLIST_VALUE4Column As Data.Generic.ModelColumn(Of String, String)
        Get
            Return _LACTIVITYLIST_VALUE4Column
        End Get
    End Property
    Public ReadOnly Property LACTIVITYLIST_VALUE5Column As Data.Generic.ModelColumn(Of String, String)
        Get
            Return _LACTIVITYLIST_VALUE5Column
        End Get
    End Property

    ''' <summary>
    ''' Wraps each inner row the base class hands over in a WOFLST02ST01RowView bound to this view.
    ''' The DirectCast throws InvalidCastException when innerRow is not a WOFLST02ST01Row, for
    ''' example a row from one of the detail tables.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As Data.ModelRowBase) As Data.ModelRowBase
        Return New WOFLST02ST01RowView(Me, DirectCast(innerRow, WOFLST02ST01Table.WOFLST02ST01Row))
    End Function

    ''' <summary>
    ''' Reports the row-view class; it must agree with the type NewRow returns.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(WOFLST02ST01RowView)
        End Get
    End Property

#Region "TABLE  class'TABLE'"

    ''' <summary>
    ''' Schema of the WOFLST02ST01 record: a key, two USERDAT columns, two reference keys and an
    ''' integer index. It reports itself as a child table under WOFLST02Table and is the parent of
    ''' the two detail tables declared further down.
    ''' </summary>
    Public Class WOFLST02ST01Table
        Inherits Data.Specialized.ModelTable

        ''' <summary>
        ''' PKEY is the only column flagged IsPKey; InitRow fills it from the row identifier when a
        ''' row is created, and the detail tables point back to it through their REFPKEY.
        ''' </summary>
        Public ReadOnly PKEYColumn As Data.Generic.ModelColumn(Of String)
        Public ReadOnly USERDATZUIDBERColumn As Data.Generic.ModelColumn(Of String)
        Public ReadOnly USERDATAENIDBERColumn As Data.Generic.ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As Data.Generic.ModelColumn(Of String)
        Public ReadOnly REFPKEYMAINColumn As Data.Generic.ModelColumn(Of String)
        Public ReadOnly IDXColumn As Data.Generic.ModelColumn(Of Integer)

        ''' <summary>
        ''' Used by Clone in this file. It builds the same six columns, but it creates no detail
        ''' tables and no relations, so a clone lacks the detail-table set-up that the public
        ''' constructor performs.
        ''' </summary>
        Protected Sub New()
            MyBase.New("WOFLST02ST01")
            PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            USERDATZUIDBERColumn = New Data.Generic.ModelColumn(Of String)("USERDATZUIDBER", Nothing)
            USERDATAENIDBERColumn = New Data.Generic.ModelColumn(Of String)("USERDATAENIDBER", Nothing)
            REFPKEYColumn = New Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            REFPKEYMAINColumn = New Data.Generic.ModelColumn(Of String)("REFPKEYMAIN", Nothing)
            IDXColumn = New Data.Generic.ModelColumn(Of Integer)("IDX", 0)
            ' AddColumns adds the column fields themselves, so it must run after every field is
            ' assigned; calling it earlier would hand Nothing to Columns. InitClass runs last,
            ' once the columns are in place.
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Builds the table under a WOFLST02Table parent. The order is fixed: columns first, then
        ''' the detail tables, then the relations, because each relation looks up PKEY in this table
        ''' and REFPKEY in a detail table by name.
        ''' </summary>
        Public Sub New(ByVal parentTable As WOFLST02View.WOFLST02Table)
            MyBase.New("WOFLST02ST01", parentTable)
            PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            USERDATZUIDBERColumn = New Data.Generic.ModelColumn(Of String)("USERDATZUIDBER", Nothing)
            USERDATAENIDBERColumn = New Data.Generic.ModelColumn(Of String)("USERDATAENIDBER", Nothing)
            REFPKEYColumn = New Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            REFPKEYMAINColumn = New Data.Generic.ModelColumn(Of String)("REFPKEYMAIN", Nothing)
            IDXColumn = New Data.Generic.ModelColumn(Of Integer)("IDX", 0)
            AddColumns()
            CreateChildTables()
            ' Links this table's PKEY to REFPKEY in each detail table. The detail-row properties
            ' on WOFLST02ST01Row look up by that same pair of columns, so changing either column
            ' here must be matched there.
            CreateRelation("WOFLST02ST01_LACTIVITYCONTEXT", Columns.Column("PKEY"), Column("LACTIVITYCONTEXT", "REFPKEY"), True)
            CreateRelation("WOFLST02ST01_LACTIVITYLIST", Columns.Column("PKEY"), Column("LACTIVITYLIST", "REFPKEY"), True)
            InitClass()
        End Sub

        ''' <summary>
        ''' Clones through the protected constructor, so the new table gets the columns but no
        ''' detail tables or relations; InitClone in the base class completes the copy.
        ''' </summary>
        Public Overrides Function Clone() As Data.ModelTable
            Return InitClone(New WOFLST02ST01Table())
        End Function

        ''' <summary>
        ''' Columns receives them in this order: PKEY, USERDATZUIDBER, USERDATAENIDBER, REFPKEY,
        ''' REFPKEYMAIN, IDX.
        ''' </summary>
        Protected Sub AddColumns()
            Columns.Add(PKEYColumn)
            Columns.Add(USERDATZUIDBERColumn)
            Columns.Add(USERDATAENIDBERColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(REFPKEYMAINColumn)
            Columns.Add(IDXColumn)
        End Sub

        ''' <summary>
        ''' Each detail table receives this table as its parent through its constructor, and the
        ''' relation calls that follow reach both children by name through Column. The method is
        ''' Overridable, but any replacement must still yield tables named LACTIVITYCONTEXT and
        ''' LACTIVITYLIST with a REFPKEY column, because the relations, the view and the row
        ''' properties all look them up by those names.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()
            Dim newChildTable As LACTIVITYCONTEXTTable
            newChildTable = New LACTIVITYCONTEXTTable(Me)
            Dim newChildTable0 As LACTIVITYLISTTable
            newChildTable0 = New LACTIVITYLISTTable(Me)
        End Sub

        ''' <summary>
        ''' Chooses the view constructor that matches the runtime type of parentRow, passing the
        ''' relation through unchanged. A Nothing parent gives an unparented view over this table,
        ''' and a parent of any other type falls through to the base implementation.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As Data.ModelRelation, ByVal parentRow As Data.ModelRowBase) As Data.ModelView
            If parentRow Is Nothing Then
                Return New WOFLST02ST01View(Me)
            ElseIf TypeOf parentRow Is WOFLST02View.WOFLST02RowView Then
                Return New WOFLST02ST01View(DirectCast(parentRow, WOFLST02View.WOFLST02RowView), parentRelation)
            ElseIf TypeOf parentRow Is WOFLST02View.WOFLST02Table.WOFLST02Row Then
                Return New WOFLST02ST01View(DirectCast(parentRow, WOFLST02View.WOFLST02Table.WOFLST02Row), parentRelation)
            ElseIf TypeOf parentRow Is WOFLST02ST01RowView Then
                Return New WOFLST02ST01View(DirectCast(parentRow, WOFLST02ST01RowView), parentRelation)
            ElseIf TypeOf parentRow Is WOFLST02ST01Table.WOFLST02ST01Row Then
                Return New WOFLST02ST01View(DirectCast(parentRow, WOFLST02ST01Table.WOFLST02ST01Row), parentRelation)
            End If
            ' Reached only when parentRow matches none of the four row types tested above.
            Return (MyBase.CreateView(parentRelation, parentRow))
        End Function

        ''' <summary>
        ''' Seeds the primary key from the base row's RowIdentifier, so a new row has a key before
        ''' any caller sets one.
        ''' </summary>
        Protected Overrides Function InitRow(result As Data.ModelRow) As Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Every new row passes through InitRow, so PKEY is filled even though the row has not yet
        ''' been added to the table.
        ''' </summary>
        Public Overrides Function NewRow() As Data.ModelRowBase
            Return InitRow(New WOFLST02ST01Row(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(WOFLST02ST01Row)
            End Get
        End Property

        ''' <summary>
        ''' Marks this as a child table; the two detail tables report tk_DetailTable instead.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                Return enumTableKind.tk_ChildTable
            End Get
        End Property


#Region "ROW CLASS"
        ''' <summary>
        ''' Typed row for WOFLST02ST01Table. Column values go through the base Get and Set using the
        ''' container's column fields, and the detail properties reach into the two detail tables,
        ''' creating a detail row on demand.
        ''' </summary>
        Public Class WOFLST02ST01Row
            Inherits Data.ModelRow

            Public Sub New(ByVal table As WOFLST02ST01Table)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' Each accessor casts _container to WOFLST02ST01Table; a row whose container is of
            ''' another type fails here with InvalidCastException.
            ''' </summary>
            Public Property PKEY As String
                Get
                    Return Me.Get(CType(_container, WOFLST02ST01Table).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, WOFLST02ST01Table).PKEYColumn, value)
                End Set
            End Property

            Public Property USERDATZUIDBER As String
                Get
                    Return Me.Get(CType(_container, WOFLST02ST01Table).USERDATZUIDBERColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, WOFLST02ST01Table).USERDATZUIDBERColumn, value)
                End Set
            End Property

            Public Property USERDATAENIDBER As String
                Get
                    Return Me.Get(CType(_container, WOFLST02ST01Table).USERDATAENIDBERColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, WOFLST02ST01Table).USERDATAENIDBERColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return Me.Get(CType(_container, WOFLST02ST01Table).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, WOFLST02ST01Table).REFPKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEYMAIN As String
                Get
                    Return Me.Get(CType(_container, WOFLST02ST01Table).REFPKEYMAINColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, WOFLST02ST01Table).REFPKEYMAINColumn, value)
                End Set
            End Property

            Public Property IDX As Integer
                Get
                    Return Me.Get(CType(_container, WOFLST02ST01Table).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(CType(_container, WOFLST02ST01Table).IDXColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Returns the LACTIVITYCONTEXT detail row for this record, creating it when missing.
            ''' The REFPKEY index of the child table is searched with this row's PKEY; with no
            ''' match, a new row gets a fresh key and REFPKEY equal to PKEY, and it is added to the
            ''' child table. Reading this property can therefore add a row.
            ''' </summary>
            Public ReadOnly Property LACTIVITYCONTEXT_Row As LACTIVITYCONTEXTTable.LACTIVITYCONTEXTRow
                Get
                    Dim child As LACTIVITYCONTEXTTable = CType(GetSafeChildTableProperties("LACTIVITYCONTEXT"), LACTIVITYCONTEXTTable)
                    ' The index is keyed on REFPKEY alone. If several detail rows carry this PKEY,
                    ' only the first in the returned collection is used and the others are
                    ' ignored.
                    Dim selRows As Data.Collections.ModelRowCollection = child.IndexContainer.GetIndex(New Data.ModelColumn() {child.REFPKEYColumn}).Rows(Me.PKEY)
                    Dim result As LACTIVITYCONTEXTTable.LACTIVITYCONTEXTRow
                    If selRows.Count = 0 Then
                        result = CType(child.NewRow(), LACTIVITYCONTEXTTable.LACTIVITYCONTEXTRow)
                        ' A Guid formatted with N is 32 hexadecimal digits without hyphens; it
                        ' replaces the RowIdentifier that InitRow stored in PKEY.
                        result.PKEY = System.Guid.NewGuid.ToString("N")
                        ' REFPKEY is set before AddRow, so the row already points at this record
                        ' when it enters the child table.
                        result.REFPKEY = Me.PKEY
                        child.AddRow(result)
                    Else
                        result = CType(selRows(0), LACTIVITYCONTEXTTable.LACTIVITYCONTEXTRow)
                    End If
                    Return result
                End Get
            End Property
            ''' <summary>
            ''' Exposes the detail row's VALUEDB as the record's LACTIVITYCONTEXT value; both the
            ''' getter and the setter go through LACTIVITYCONTEXT_Row, so either can create the
            ''' detail row.
            ''' </summary>
            Public Property LACTIVITYCONTEXT As String
                Get
                    Return Me.LACTIVITYCONTEXT_Row.VALUEDB
                End Get
                Set(value As String)
                    With Me.LACTIVITYCONTEXT_Row
                        ' Only a value that Compare.String reports as different rewrites the row.
                        ' Example: VALUEDB holds A and VALUE1 holds X; setting B stores B in
                        ' VALUEDB and VALUE and clears VALUE1 and VALUE2, while setting A instead
                        ' changes nothing and X stays in VALUE1.
                        If Common.CommonFunctions.Compare.String(.VALUEDB, value) = False Then
                            .VALUEDB = value
                            ' VALUE receives the same new value, so LACTIVITYCONTEXT_DESC returns
                            ' it until something writes VALUE directly. VALUEFIC, VALUEQMODE and
                            ' VALUEINFOCONDPARAM are left as they were.
                            .VALUE = value
                            ' VALUE1 and VALUE2 never survive a change of VALUEDB through this
                            ' setter, so callers that need them must write them after setting
                            ' LACTIVITYCONTEXT, not before.
                            .VALUE1 = Nothing
                            .VALUE2 = Nothing
                        End If
                    End With
                End Set
            End Property
            ''' <summary>
            ''' Returns VALUE, not VALUEDB. After the setter runs both hold the same string, but a
            ''' direct write to VALUE on the detail row makes them differ.
            ''' </summary>
            Public ReadOnly Property LACTIVITYCONTEXT_DESC As String
                Get
                    Return Me.LACTIVITYCONTEXT_Row.VALUE
                End Get
            End Property
            ''' <summary>
            ''' Same get-or-create logic as LACTIVITYCONTEXT_Row, against LACTIVITYLISTTable: the
            ''' first detail row whose REFPKEY equals PKEY, otherwise a new row with a Guid key that
            ''' is added to the child table. A read alone can add a row.
            ''' </summary>
            Public ReadOnly Property LACTIVITYLIST_Row As LACTIVITYLISTTable.LACTIVITYLISTRow
                Get
                    Dim child As LACTIVITYLISTTable = CType(GetSafeChildTableProperties("LACTIVITYLIST"), LACTIVITYLISTTable)
                    Dim selRows As Data.Collections.ModelRowCollection = child.IndexContainer.GetIndex(New Data.ModelColumn() {child.REFPKEYColumn}).Rows(Me.PKEY)
                    Dim result As LACTIVITYLISTTable.LACTIVITYLISTRow
                    If selRows.Count = 0 Then
                        result = CType(child.NewRow(), LACTIVITYLISTTable.LACTIVITYLISTRow)
                        result.PKEY = System.Guid.NewGuid.ToString("N")
                        result.REFPKEY = Me.PKEY
                        child.AddRow(result)
                    Else
                        result = CType(selRows(0), LACTIVITYLISTTable.LACTIVITYLISTRow)
                    End If
                    Return result
                End Get
            End Property
            ''' <summary>
            ''' Backed by the VALUEDB of the list detail row and guarded by the same Compare.String
            ''' test as LACTIVITYCONTEXT.
            ''' </summary>
            Public Property LACTIVITYLIST As String
                Get
                    Return Me.LACTIVITYLIST_Row.VALUEDB
                End Get
                Set(value As String)
                    With Me.LACTIVITYLIST_Row
                        ' On a change, VALUEDB and VALUE take the new value and VALUE1 through
                        ' VALUE5 are cleared; an equal value leaves all seven columns as they
                        ' were. VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM are not written in
                        ' either case.
                        If Common.CommonFunctions.Compare.String(.VALUEDB, value) = False Then
                            .VALUEDB = value
                            .VALUE = value
                            ' Whatever was written to VALUE1 to VALUE5 before a changing
                            ' assignment to LACTIVITYLIST is lost here, so those columns must be
                            ' filled afterwards.
                            .VALUE1 = Nothing
                            .VALUE2 = Nothing
                            .VALUE3 = Nothing
                            .VALUE4 = Nothing
                            .VALUE5 = Nothing
                        End If
                    End With
                End Set
            End Property
            ''' <summary>
            ''' Returns the list row's VALUE; like the other detail properties, reading it may
            ''' create the list detail row.
            ''' </summary>
            Public ReadOnly Property LACTIVITYLIST_DESC As String
                Get
                    Return Me.LACTIVITYLIST_Row.VALUE
                End Get
            End Property

        End Class
#End Region

    End Class

#End Region


#Region "CHILD TABLE  class'LACTIVITYCONTEXT'"

    ''' <summary>
    ''' Detail table under WOFLST02ST01Table holding the LACTIVITYCONTEXT values. Its rows point to
    ''' the parent through REFPKEY, and the parent's row class reads only the first such row per
    ''' record.
    ''' </summary>
    Public Class LACTIVITYCONTEXTTable
        Inherits Data.Specialized.ModelTable

        ''' <summary>
        ''' Ten columns: key, parent reference, index and seven string value columns; only VALUE1
        ''' and VALUE2 get a ColFunction extended property.
        ''' </summary>
        Public ReadOnly PKEYColumn As Data.Generic.ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As Data.Generic.ModelColumn(Of String)
        Public ReadOnly IDXColumn As Data.Generic.ModelColumn(Of Integer)
        Public ReadOnly VALUEColumn As Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUE1Column As Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUE2Column As Data.Generic.ModelColumn(Of String)

        ''' <summary>
        ''' Parameterless form reached through Clone; it builds the same columns as the parented
        ''' constructor but has no parent table.
        ''' </summary>
        Protected Sub New()
            MyBase.New("LACTIVITYCONTEXT")
            PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            REFPKEYColumn = New Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New Data.Generic.ModelColumn(Of Integer)("IDX", 0)
            VALUEColumn = New Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
            VALUE1Column = New Data.Generic.ModelColumn(Of String)("VALUE1", Nothing)
            VALUE2Column = New Data.Generic.ModelColumn(Of String)("VALUE2", Nothing)
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Builds the table under a WOFLST02ST01Table. Unlike the parent's constructor, it creates
        ''' no child tables and no relations.
        ''' </summary>
        Public Sub New(ByVal parentTable As WOFLST02ST01Table)
            MyBase.New("LACTIVITYCONTEXT", parentTable)
            PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            REFPKEYColumn = New Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New Data.Generic.ModelColumn(Of Integer)("IDX", 0)
            VALUEColumn = New Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
            VALUE1Column = New Data.Generic.ModelColumn(Of String)("VALUE1", Nothing)
            VALUE2Column = New Data.Generic.ModelColumn(Of String)("VALUE2", Nothing)
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Clone goes through the protected constructor, and InitClone in the base class finishes
        ''' the copy.
        ''' </summary>
        Public Overrides Function Clone() As Data.ModelTable
            Return InitClone(New LACTIVITYCONTEXTTable())
        End Function

        ''' <summary>
        ''' The shared columns are added in the same order as in LACTIVITYLISTTable: PKEY, REFPKEY,
        ''' IDX, then VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB.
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
            ' ColFunction is set after the column is added. The context table tags VALUE1 and
            ' VALUE2 as GALBETO and QMODE. In the list table, each tag equals the column's own name.
            VALUE1Column.ExtendedProperties("ColFunction") = "GALBETO"
            Columns.Add(VALUE2Column)
            VALUE2Column.ExtendedProperties("ColFunction") = "QMODE"
        End Sub

        ''' <summary>
        ''' Same key seeding as the parent table; LACTIVITYCONTEXT_Row on the parent row replaces
        ''' the key with a Guid when it creates a row.
        ''' </summary>
        Protected Overrides Function InitRow(result As Data.ModelRow) As Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Returns an initialized row that is not yet in the table; callers such as
        ''' LACTIVITYCONTEXT_Row must call AddRow themselves.
        ''' </summary>
        Public Overrides Function NewRow() As Data.ModelRowBase
            Return InitRow(New LACTIVITYCONTEXTRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(LACTIVITYCONTEXTRow)
            End Get
        End Property

        ''' <summary>
        ''' Detail kind, unlike the child kind that WOFLST02ST01Table reports.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                Return enumTableKind.tk_DetailTable
            End Get
        End Property


#Region "ROW CLASS"
        ''' <summary>
        ''' Typed row for LACTIVITYCONTEXTTable; each accessor casts _container to that table and
        ''' reads or writes through the base Get and Set.
        ''' </summary>
        Public Class LACTIVITYCONTEXTRow
            Inherits Data.ModelRow

            Public Sub New(ByVal table As LACTIVITYCONTEXTTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    Return Me.Get(CType(_container, LACTIVITYCONTEXTTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, LACTIVITYCONTEXTTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return Me.Get(CType(_container, LACTIVITYCONTEXTTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, LACTIVITYCONTEXTTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX As Integer
                Get
                    Return Me.Get(CType(_container, LACTIVITYCONTEXTTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(CType(_container, LACTIVITYCONTEXTTable).IDXColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The parent's LACTIVITYCONTEXT setter writes VALUE together with VALUEDB. VALUE is
            ''' what LACTIVITYCONTEXT_DESC returns and what the row view shows under the display
            ''' name LACTIVITYCONTEXT_DESC.
            ''' </summary>
            Public Property VALUE As String
                Get
                    Return Me.Get(CType(_container, LACTIVITYCONTEXTTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, LACTIVITYCONTEXTTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return Me.Get(CType(_container, LACTIVITYCONTEXTTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, LACTIVITYCONTEXTTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return Me.Get(CType(_container, LACTIVITYCONTEXTTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, LACTIVITYCONTEXTTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(CType(_container, LACTIVITYCONTEXTTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, LACTIVITYCONTEXTTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The parent's LACTIVITYCONTEXT property compares the incoming value against VALUEDB
            ''' and returns it on read.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return Me.Get(CType(_container, LACTIVITYCONTEXTTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, LACTIVITYCONTEXTTable).VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The parent's LACTIVITYCONTEXT setter clears this column whenever VALUEDB changes;
            ''' its ColFunction tag is GALBETO.
            ''' </summary>
            Public Property VALUE1 As String
                Get
                    Return Me.Get(CType(_container, LACTIVITYCONTEXTTable).VALUE1Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, LACTIVITYCONTEXTTable).VALUE1Column, value)
                End Set
            End Property

            ''' <summary>
            ''' Cleared together with VALUE1. Its ColFunction tag is QMODE, which belongs to this
            ''' column and not to the separate VALUEQMODE column.
            ''' </summary>
            Public Property VALUE2 As String
                Get
                    Return Me.Get(CType(_container, LACTIVITYCONTEXTTable).VALUE2Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, LACTIVITYCONTEXTTable).VALUE2Column, value)
                End Set
            End Property

        End Class
#End Region

    End Class

#End Region

#Region "CHILD TABLE  class'LACTIVITYLIST'"

    ''' <summary>
    ''' Detail table under WOFLST02ST01Table for the LACTIVITYLIST values. It has the same first ten
    ''' columns as LACTIVITYCONTEXTTable, followed by VALUE3 to VALUE5.
    ''' </summary>
    Public Class LACTIVITYLISTTable
        Inherits Data.Specialized.ModelTable

        ''' <summary>
        ''' Thirteen columns, of which VALUE1 to VALUE5 each carry a ColFunction extended property.
        ''' </summary>
        Public ReadOnly PKEYColumn As Data.Generic.ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As Data.Generic.ModelColumn(Of String)
        Public ReadOnly IDXColumn As Data.Generic.ModelColumn(Of Integer)
        Public ReadOnly VALUEColumn As Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUE1Column As Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUE2Column As Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUE3Column As Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUE4Column As Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUE5Column As Data.Generic.ModelColumn(Of String)

        ''' <summary>
        ''' Protected form used by Clone; it builds the thirteen columns without a parent table.
        ''' </summary>
        Protected Sub New()
            MyBase.New("LACTIVITYLIST")
            PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            REFPKEYColumn = New Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New Data.Generic.ModelColumn(Of Integer)("IDX", 0)
            VALUEColumn = New Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
            VALUE1Column = New Data.Generic.ModelColumn(Of String)("VALUE1", Nothing)
            VALUE2Column = New Data.Generic.ModelColumn(Of String)("VALUE2", Nothing)
            VALUE3Column = New Data.Generic.ModelColumn(Of String)("VALUE3", Nothing)
            VALUE4Column = New Data.Generic.ModelColumn(Of String)("VALUE4", Nothing)
            VALUE5Column = New Data.Generic.ModelColumn(Of String)("VALUE5", Nothing)
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Parented form, created by WOFLST02ST01Table.CreateChildTables; this constructor sets up
        ''' no relations of its own.
        ''' </summary>
        Public Sub New(ByVal parentTable As WOFLST02ST01Table)
            MyBase.New("LACTIVITYLIST", parentTable)
            PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            REFPKEYColumn = New Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New Data.Generic.ModelColumn(Of Integer)("IDX", 0)
            VALUEColumn = New Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
            VALUE1Column = New Data.Generic.ModelColumn(Of String)("VALUE1", Nothing)
            VALUE2Column = New Data.Generic.ModelColumn(Of String)("VALUE2", Nothing)
            VALUE3Column = New Data.Generic.ModelColumn(Of String)("VALUE3", Nothing)
            VALUE4Column = New Data.Generic.ModelColumn(Of String)("VALUE4", Nothing)
            VALUE5Column = New Data.Generic.ModelColumn(Of String)("VALUE5", Nothing)
            AddColumns()
            InitClass()
        End Sub

        Public Overrides Function Clone() As Data.ModelTable
            Return InitClone(New LACTIVITYLISTTable())
        End Function

        ''' <summary>
        ''' The shared columns come in the same order as in LACTIVITYCONTEXTTable, so each shared
        ''' column has the same position in both tables; VALUE3 to VALUE5 come last.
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
            VALUE1Column.ExtendedProperties("ColFunction") = "VALUE1"
            Columns.Add(VALUE2Column)
            VALUE2Column.ExtendedProperties("ColFunction") = "VALUE2"
            Columns.Add(VALUE3Column)
            VALUE3Column.ExtendedProperties("ColFunction") = "VALUE3"
            Columns.Add(VALUE4Column)
            VALUE4Column.ExtendedProperties("ColFunction") = "VALUE4"
            Columns.Add(VALUE5Column)
            VALUE5Column.ExtendedProperties("ColFunction") = "VALUE5"
        End Sub

        ''' <summary>
        ''' Seeds PKEY from RowIdentifier; LACTIVITYLIST_Row overwrites it with a Guid when it
        ''' creates the row.
        ''' </summary>
        Protected Overrides Function InitRow(result As Data.ModelRow) As Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Creates the row without adding it; LACTIVITYLIST_Row adds it only after setting PKEY and
        ''' REFPKEY.
        ''' </summary>
        Public Overrides Function NewRow() As Data.ModelRowBase
            Return InitRow(New LACTIVITYLISTRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(LACTIVITYLISTRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                Return enumTableKind.tk_DetailTable
            End Get
        End Property


#Region "ROW CLASS"
        ''' <summary>
        ''' Typed row for LACTIVITYLISTTable; each accessor casts _container to that table, so using
        ''' it with another container throws InvalidCastException.
        ''' </summary>
        Public Class LACTIVITYLISTRow
            Inherits Data.ModelRow

            Public Sub New(ByVal table As LACTIVITYLISTTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    Return Me.Get(CType(_container, LACTIVITYLISTTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, LACTIVITYLISTTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return Me.Get(CType(_container, LACTIVITYLISTTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, LACTIVITYLISTTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX As Integer
                Get
                    Return Me.Get(CType(_container, LACTIVITYLISTTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(CType(_container, LACTIVITYLISTTable).IDXColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The parent's LACTIVITYLIST setter writes VALUE together with VALUEDB, and
            ''' LACTIVITYLIST_DESC returns it.
            ''' </summary>
            Public Property VALUE As String
                Get
                    Return Me.Get(CType(_container, LACTIVITYLISTTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, LACTIVITYLISTTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return Me.Get(CType(_container, LACTIVITYLISTTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, LACTIVITYLISTTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return Me.Get(CType(_container, LACTIVITYLISTTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, LACTIVITYLISTTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(CType(_container, LACTIVITYLISTTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, LACTIVITYLISTTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The parent's LACTIVITYLIST property compares the incoming value against VALUEDB and
            ''' returns it on read.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return Me.Get(CType(_container, LACTIVITYLISTTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, LACTIVITYLISTTable).VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUE1 through VALUE5 are all reset to Nothing whenever the parent's LACTIVITYLIST
            ''' value changes.
            ''' </summary>
            Public Property VALUE1 As String
                Get
                    Return Me.Get(CType(_container, LACTIVITYLISTTable).VALUE1Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, LACTIVITYLISTTable).VALUE1Column, value)
                End Set
            End Property

            Public Property VALUE2 As String
                Get
                    Return Me.Get(CType(_container, LACTIVITYLISTTable).VALUE2Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, LACTIVITYLISTTable).VALUE2Column, value)
                End Set
            End Property

            Public Property VALUE3 As String
                Get
                    Return Me.Get(CType(_container, LACTIVITYLISTTable).VALUE3Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, LACTIVITYLISTTable).VALUE3Column, value)
                End Set
            End Property

            Public Property VALUE4 As String
                Get
                    Return Me.Get(CType(_container, LACTIVITYLISTTable).VALUE4Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, LACTIVITYLISTTable).VALUE4Column, value)
                End Set
            End Property

            ''' <summary>
            ''' Last column of the table and the last one the parent's setter clears.
            ''' </summary>
            Public Property VALUE5 As String
                Get
                    Return Me.Get(CType(_container, LACTIVITYLISTTable).VALUE5Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, LACTIVITYLISTTable).VALUE5Column, value)
                End Set
            End Property

        End Class
#End Region

    End Class

#End Region


#Region "ROW CLASS MODELVIEW"

    Partial Public Class WOFLST02ST01RowView
        Inherits Data.ModelRowView


        ''' <summary>
        ''' Row-view properties read and write through the view's column objects, cast from
        ''' _container; a row view held by a view of another type fails with InvalidCastException.
        ''' The display names follow the row class: VALUE is shown as LACTIVITYCONTEXT_DESC and
        ''' VALUEDB as LACTIVITYCONTEXT.
        ''' </summary>
        <System.ComponentModel.DisplayName("LACTIVITYCONTEXT_DESC")>
        Public Property LACTIVITYCONTEXT_VALUE As String
            Get
                Return Me.Get(CType(_container, WOFLST02ST01View).LACTIVITYCONTEXT_VALUEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(CType(_container, WOFLST02ST01View).LACTIVITYCONTEXT_VALUEColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("LACTIVITYCONTEXT_VALUEFIC")>
        Public Property LACTIVITYCONTEXT_VALUEFIC As String
            Get
                Return Me.Get(CType(_container, WOFLST02ST01View).LACTIVITYCONTEXT_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(CType(_container, WOFLST02ST01View).LACTIVITYCONTEXT_VALUEFICColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("LACTIVITYCONTEXT_VALUEQMODE")>
        Public Property LACTIVITYCONTEXT_VALUEQMODE As String
            Get
                Return Me.Get(CType(_container, WOFLST02ST01View).LACTIVITYCONTEXT_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(CType(_container, WOFLST02ST01View).LACTIVITYCONTEXT_VALUEQMODEColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("LACTIVITYCONTEXT_VALUEINFOCONDPARAM")>
        Public Property LACTIVITYCONTEXT_VALUEINFOCONDPARAM As String
            Get
                Return Me.Get(CType(_container, WOFLST02ST01View).LACTIVITYCONTEXT_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(CType(_container, WOFLST02ST01View).LACTIVITYCONTEXT_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Shown as LACTIVITYCONTEXT, like the row property over VALUEDB. This setter has none of
        ''' that property's change test or clearing of VALUE1 and VALUE2.
        ''' </summary>
        <System.ComponentModel.DisplayName("LACTIVITYCONTEXT")>
        Public Property LACTIVITYCONTEXT_VALUEDB As String
            Get
                Return Me.Get(CType(_container, WOFLST02ST01View).LACTIVITYCONTEXT_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(CType(_container, WOFLST02ST01View).LACTIVITYCONTEXT_VALUEDBColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Exposes the context detail row's VALUE1, the column tagged GALBETO, under its own name.
        ''' </summary>
        <System.ComponentModel.DisplayName("LACTIVITYCONTEXT_VALUE1")>
        Public Property LACTIVITYCONTEXT_VALUE1 As String
            Get
                Return Me.Get(CType(_container, WOFLST02ST01View).LACTIVITYCONTEXT_VALUE1Column)
            End Get
            Set(ByVal value As String)
                Me.Set(CType(_container, WOFLST02ST01View).LACTIVITYCONTEXT_VALUE1Column, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("LACTIVITYCONTEXT_VALUE2")>
        Public Property LACTIVITYCONTEXT_VALUE2 As String
            Get
                Return Me.Get(CType(_container, WOFLST02ST01View).LACTIVITYCONTEXT_VALUE2Column)
            End Get
            Set(ByVal value As String)
                Me.Set(CType(_container, WOFLST02ST01View).LACTIVITYCONTEXT_VALUE2Column, value)
            End Set
        End Property

        ''' <summary>
        ''' Shown as LACTIVITYLIST_DESC, matching the row property that returns the list row's
        ''' VALUE.
        ''' </summary>
        <System.ComponentModel.DisplayName("LACTIVITYLIST_DESC")>
        Public Property LACTIVITYLIST_VALUE As String
            Get
                Return Me.Get(CType(_container, WOFLST02ST01View).LACTIVITYLIST_VALUEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(CType(_container, WOFLST02ST01View).LACTIVITYLIST_VALUEColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("LACTIVITYLIST_VALUEFIC")>
        Public Property LACTIVITYLIST_VALUEFIC As String
            Get
                Return Me.Get(CType(_container, WOFLST02ST01View).LACTIVITYLIST_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(CType(_container, WOFLST02ST01View).LACTIVITYLIST_VALUEFICColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("LACTIVITYLIST_VALUEQMODE")>
        Public Property LACTIVITYLIST_VALUEQMODE As String
            Get
                Return Me.Get(CType(_container, WOFLST02ST01View).LACTIVITYLIST_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(CType(_container, WOFLST02ST01View).LACTIVITYLIST_VALUEQMODEColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("LACTIVITYLIST_VALUEINFOCONDPARAM")>
        Public Property LACTIVITYLIST_VALUEINFOCONDPARAM As String
            Get
                Return Me.Get(CType(_container, WOFLST02ST01View).LACTIVITYLIST_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(CType(_container, WOFLST02ST01View).LACTIVITYLIST_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Shown as LACTIVITYLIST, like the row property over VALUEDB. This setter has none of that
        ''' property's change test or clearing of VALUE1 to VALUE5.
        ''' </summary>
        <System.ComponentModel.DisplayName("LACTIVITYLIST")>
        Public Property LACTIVITYLIST_VALUEDB As String
            Get
                Return Me.Get(CType(_container, WOFLST02ST01View).LACTIVITYLIST_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(CType(_container, WOFLST02ST01View).LACTIVITYLIST_VALUEDBColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("LACTIVITYLIST_VALUE1")>
        Public Property LACTIVITYLIST_VALUE1 As String
            Get
                Return Me.Get(CType(_container, WOFLST02ST01View).LACTIVITYLIST_VALUE1Column)
            End Get
            Set(ByVal value As String)
                Me.Set(CType(_container, WOFLST02ST01View).LACTIVITYLIST_VALUE1Column, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("LACTIVITYLIST_VALUE2")>
        Public Property LACTIVITYLIST_VALUE2 As String
            Get
                Return Me.Get(CType(_container, WOFLST02ST01View).LACTIVITYLIST_VALUE2Column)
            End Get
            Set(ByVal value As String)
                Me.Set(CType(_container, WOFLST02ST01View).LACTIVITYLIST_VALUE2Column, value)
            End Set
        End Property

        ''' <summary>
        ''' VALUE3 to VALUE5 exist only on the list side; the context properties stop at VALUE2.
        ''' </summary>
        <System.ComponentModel.DisplayName("LACTIVITYLIST_VALUE3")>
        Public Property LACTIVITYLIST_VALUE3 As String
            Get
                Return Me.Get(CType(_container, WOFLST02ST01View).LACTIVITYLIST_VALUE3Column)
            End Get
            Set(ByVal value As String)
                Me.Set(CType(_container, WOFLST02ST01View).LACTIVITYLIST_VALUE3Column, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("LACTIVITYLIST_VALUE4")>
        Public Property LACTIVITYLIST_VALUE4 As String
            Get
                Return Me.Get(CType(_container, WOFLST02ST01View).LACTIVITYLIST_VALUE4Column)
            End Get
            Set(ByVal value As String)
                Me.Set(CType(_container, WOFLST02ST01View).LACTIVITYLIST_VALUE4Column, value)
            End Set
        End Property

        ''' <summary>
        ''' Last of the seventeen view-backed properties; each one has a matching column field and
        ''' accessor in WOFLST02ST01View.
        ''' </summary>
        <System.ComponentModel.DisplayName("LACTIVITYLIST_VALUE5")>
        Public Property LACTIVITYLIST_VALUE5 As String
            Get
                Return Me.Get(CType(_container, WOFLST02ST01View).LACTIVITYLIST_VALUE5Column)
            End Get
            Set(ByVal value As String)
                Me.Set(CType(_container, WOFLST02ST01View).LACTIVITYLIST_VALUE5Column, value)
            End Set
        End Property

    End Class

#End Region

End Class
End Namespace
