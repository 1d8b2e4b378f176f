Imports PatConstants
Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.LKOS
    Partial Public Class LKOSST01View
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' These column fields are assigned in CreateColumns and exposed read-only by the
        ''' properties below.
        ''' </summary>
        Protected _LKOSST01_IS_ABRECHENBARColumn As ModelColumn(Of Int32, Int32)

        ''' <summary>
        ''' Wraps the STUNDENSATZ column of the LKOSST01 table. Like every column field here, it
        ''' holds Nothing until CreateColumns assigns it, so the matching property returns Nothing
        ''' before then.
        ''' </summary>
        Protected _LKOSST01_STUNDENSATZColumn As ModelColumn(Of Decimal, Decimal)

        ''' <summary>
        ''' Wraps ABR_ZEIT of the LKOSST01 table. Of that table's nine columns, only IS_ABRECHENBAR,
        ''' STUNDENSATZ and ABR_ZEIT get a view column. PKEY, REFPKEY, IDX and the rest are not
        ''' exposed through this view.
        ''' </summary>
        Protected _LKOSST01_ABR_ZEITColumn As ModelColumn(Of Decimal, Decimal)

        ''' <summary>
        ''' Wraps VALUE of the BEARBEITER child table. The row view shows it under the display name
        ''' BEARBEITER_DESC, which is the same text LKOSST01Row.BEARBEITER_DESC returns.
        ''' </summary>
        Protected _BEARBEITER_VALUEColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' The BEARBEITER table contributes twelve view columns, VALUE through VALUE7. They follow
        ''' that table's own AddColumns order, leaving out its PKEY, REFPKEY and IDX.
        ''' </summary>
        Protected _BEARBEITER_VALUEFICColumn As ModelColumn(Of String, String)

        Protected _BEARBEITER_VALUEQMODEColumn As ModelColumn(Of String, String)

        Protected _BEARBEITER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' Wraps VALUEDB, which LKOSST01Row.BEARBEITER reads and writes as the stored key. The row
        ''' view shows it under the display name BEARBEITER.
        ''' </summary>
        Protected _BEARBEITER_VALUEDBColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' This field and the six after it map one to one onto VALUE1 to VALUE7 of the BEARBEITER
        ''' table.
        ''' </summary>
        Protected _BEARBEITER_VALUE1Column As ModelColumn(Of String, String)

        Protected _BEARBEITER_VALUE2Column As ModelColumn(Of String, String)

        Protected _BEARBEITER_VALUE3Column As ModelColumn(Of String, String)

        Protected _BEARBEITER_VALUE4Column As ModelColumn(Of String, String)

        Protected _BEARBEITER_VALUE5Column As ModelColumn(Of String, String)

        Protected _BEARBEITER_VALUE6Column As ModelColumn(Of String, String)

        Protected _BEARBEITER_VALUE7Column As ModelColumn(Of String, String)

        ''' <summary>
        ''' Wraps VALUE of the BEARBEITERGRUPPE child table. That table contributes six view
        ''' columns, VALUE through VALUE1, because it has only VALUE1 after VALUEDB.
        ''' </summary>
        Protected _BEARBEITERGRUPPE_VALUEColumn As ModelColumn(Of String, String)

        Protected _BEARBEITERGRUPPE_VALUEFICColumn As ModelColumn(Of String, String)

        Protected _BEARBEITERGRUPPE_VALUEQMODEColumn As ModelColumn(Of String, String)

        Protected _BEARBEITERGRUPPE_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' Wraps the group table's VALUEDB, the stored key that LKOSST01Row.BEARBEITERGRUPPE reads
        ''' and writes.
        ''' </summary>
        Protected _BEARBEITERGRUPPE_VALUEDBColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' Last of the 21 view column fields: 3 come from LKOSST01, 12 from BEARBEITER and 6 from
        ''' BEARBEITERGRUPPE.
        ''' </summary>
        Protected _BEARBEITERGRUPPE_VALUE1Column As ModelColumn(Of String, String)

        ''' <summary>
        ''' LKOSST01Table.CreateView uses this form when parentRow is Nothing, and passes that table
        ''' itself as mt.
        ''' </summary>
        Public Sub New(ByVal mt As LKOSST01Table)

            ' Every constructor uses the view name LKOS_LKOSST01. This one covers the table
            ' without a parent row.
            MyBase.New("LKOS_LKOSST01", mt)

        End Sub

        ''' <summary>
        ''' The parent-row overloads accept LKOS and LKOSST01 rows, both as table rows and as row
        ''' views. CreateView chooses among them by the runtime type.
        ''' </summary>
        Public Sub New(ByVal parentRow As LKOSView.LKOSRowView, ByVal relation As ModelRelation)

            ' Ties the view to an LKOS row view through relation. Like the other parent-row
            ' overloads, it passes parentRow and relation to the base constructor unchanged.
            MyBase.New("LKOS_LKOSST01", parentRow, relation)

        End Sub

        Public Sub New(ByVal parentRow As LKOSView.LKOSTable.LKOSRow, ByVal relation As ModelRelation)

            ' Same as the overload above, but for an LKOS table row rather than a row view.
            MyBase.New("LKOS_LKOSST01", parentRow, relation)

        End Sub

        Public Sub New(ByVal parentRow As LKOSST01RowView, ByVal relation As ModelRelation)

            ' Accepts a row view of this same LKOSST01View type as parent, so an LKOSST01 row view
            ' can act as the parent of a new LKOSST01View.
            MyBase.New("LKOS_LKOSST01", parentRow, relation)

        End Sub

        Public Sub New(ByVal parentRow As LKOSST01Table.LKOSST01Row, ByVal relation As ModelRelation)

            ' Counterpart of the overload above for a plain LKOSST01Row taken from LKOSST01Table.
            MyBase.New("LKOS_LKOSST01", parentRow, relation)

        End Sub

        ''' <summary>
        ''' Looks up the three tables under the keys LKOSST01, BEARBEITER and BEARBEITERGRUPPE. If a
        ''' table of another type sits under one of these keys, DirectCast throws
        ''' InvalidCastException.
        ''' </summary>
        Protected Overrides Sub CreateColumns()

            ' The keys match the names the table constructors pass to MyBase.New. LKOSST01Table
            ' also builds an LKOSST01ST01 table, but it is not looked up here, so it adds no
            ' column to this view.
            Dim mainTable As LKOSST01Table = DirectCast(Me._tables.Value("LKOSST01"), LKOSST01Table)

            ' workerTable stands for BEARBEITER and groupTable for BEARBEITERGRUPPE. Each view
            ' column below takes its source column from one of these three locals.
            Dim workerTable As BEARBEITERTable = DirectCast(Me._tables.Value("BEARBEITER"), BEARBEITERTable)

            Dim groupTable As BEARBEITERGRUPPETable = DirectCast(Me._tables.Value("BEARBEITERGRUPPE"), BEARBEITERGRUPPETable)

            ' Each view column name joins the source table and column. Both child tables have
            ' VALUE, VALUEFIC, VALUEDB and so on, so the bare names would clash. The order of the
            ' Add calls sets the column order of the view.
            Me._LKOSST01_IS_ABRECHENBARColumn = New ModelColumn(Of Int32, Int32)("LKOSST01_IS_ABRECHENBAR", mainTable.IS_ABRECHENBARColumn)

            ' The field is assigned before the Add, so the field and the entry in Columns are the
            ' same ModelColumn object. The row view accessors reach that object through the
            ' read-only properties.
            MyBase.Columns.Add(Me._LKOSST01_IS_ABRECHENBARColumn)

            ' STUNDENSATZ and ABR_ZEIT use Decimal for both type arguments, to match the Decimal
            ' source columns in LKOSST01Table.
            Me._LKOSST01_STUNDENSATZColumn = New ModelColumn(Of Decimal, Decimal)("LKOSST01_STUNDENSATZ", mainTable.STUNDENSATZColumn)

            MyBase.Columns.Add(Me._LKOSST01_STUNDENSATZColumn)

            Me._LKOSST01_ABR_ZEITColumn = New ModelColumn(Of Decimal, Decimal)("LKOSST01_ABR_ZEIT", mainTable.ABR_ZEITColumn)

            MyBase.Columns.Add(Me._LKOSST01_ABR_ZEITColumn)

            ' The BEARBEITER block runs from here to VALUE7: twelve Add calls in that table's own
            ' order after its PKEY, REFPKEY and IDX.
            Me._BEARBEITER_VALUEColumn = New ModelColumn(Of String, String)("BEARBEITER_VALUE", workerTable.VALUEColumn)

            MyBase.Columns.Add(Me._BEARBEITER_VALUEColumn)

            Me._BEARBEITER_VALUEFICColumn = New ModelColumn(Of String, String)("BEARBEITER_VALUEFIC", workerTable.VALUEFICColumn)

            MyBase.Columns.Add(Me._BEARBEITER_VALUEFICColumn)

            Me._BEARBEITER_VALUEQMODEColumn = New ModelColumn(Of String, String)("BEARBEITER_VALUEQMODE", workerTable.VALUEQMODEColumn)

            MyBase.Columns.Add(Me._BEARBEITER_VALUEQMODEColumn)

            Me._BEARBEITER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BEARBEITER_VALUEINFOCONDPARAM", workerTable.VALUEINFOCONDPARAMColumn)

            MyBase.Columns.Add(Me._BEARBEITER_VALUEINFOCONDPARAMColumn)

            Me._BEARBEITER_VALUEDBColumn = New ModelColumn(Of String, String)("BEARBEITER_VALUEDB", workerTable.VALUEDBColumn)

            MyBase.Columns.Add(Me._BEARBEITER_VALUEDBColumn)

            Me._BEARBEITER_VALUE1Column = New ModelColumn(Of String, String)("BEARBEITER_VALUE1", workerTable.VALUE1Column)

            MyBase.Columns.Add(Me._BEARBEITER_VALUE1Column)

            Me._BEARBEITER_VALUE2Column = New ModelColumn(Of String, String)("BEARBEITER_VALUE2", workerTable.VALUE2Column)

            MyBase.Columns.Add(Me._BEARBEITER_VALUE2Column)

            Me._BEARBEITER_VALUE3Column = New ModelColumn(Of String, String)("BEARBEITER_VALUE3", workerTable.VALUE3Column)

            MyBase.Columns.Add(Me._BEARBEITER_VALUE3Column)

            Me._BEARBEITER_VALUE4Column = New ModelColumn(Of String, String)("BEARBEITER_VALUE4", workerTable.VALUE4Column)

            MyBase.Columns.Add(Me._BEARBEITER_VALUE4Column)

            Me._BEARBEITER_VALUE5Column = New ModelColumn(Of String, String)("BEARBEITER_VALUE5", workerTable.VALUE5Column)

            MyBase.Columns.Add(Me._BEARBEITER_VALUE5Column)

            Me._BEARBEITER_VALUE6Column = New ModelColumn(Of String, String)("BEARBEITER_VALUE6", workerTable.VALUE6Column)

            MyBase.Columns.Add(Me._BEARBEITER_VALUE6Column)

            Me._BEARBEITER_VALUE7Column = New ModelColumn(Of String, String)("BEARBEITER_VALUE7", workerTable.VALUE7Column)

            MyBase.Columns.Add(Me._BEARBEITER_VALUE7Column)

            ' The BEARBEITERGRUPPE block has six columns and stops at VALUE1, since that table
            ' defines no VALUE2 to VALUE7.
            Me._BEARBEITERGRUPPE_VALUEColumn = New ModelColumn(Of String, String)("BEARBEITERGRUPPE_VALUE", groupTable.VALUEColumn)

            MyBase.Columns.Add(Me._BEARBEITERGRUPPE_VALUEColumn)

            Me._BEARBEITERGRUPPE_VALUEFICColumn = New ModelColumn(Of String, String)("BEARBEITERGRUPPE_VALUEFIC", groupTable.VALUEFICColumn)

            MyBase.Columns.Add(Me._BEARBEITERGRUPPE_VALUEFICColumn)

            Me._BEARBEITERGRUPPE_VALUEQMODEColumn = New ModelColumn(Of String, String)("BEARBEITERGRUPPE_VALUEQMODE", groupTable.VALUEQMODEColumn)

            MyBase.Columns.Add(Me._BEARBEITERGRUPPE_VALUEQMODEColumn)

            Me._BEARBEITERGRUPPE_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BEARBEITERGRUPPE_VALUEINFOCONDPARAM", groupTable.VALUEINFOCONDPARAMColumn)

            MyBase.Columns.Add(Me._BEARBEITERGRUPPE_VALUEINFOCONDPARAMColumn)

            Me._BEARBEITERGRUPPE_VALUEDBColumn = New ModelColumn(Of String, String)("BEARBEITERGRUPPE_VALUEDB", groupTable.VALUEDBColumn)

            MyBase.Columns.Add(Me._BEARBEITERGRUPPE_VALUEDBColumn)

            Me._BEARBEITERGRUPPE_VALUE1Column = New ModelColumn(Of String, String)("BEARBEITERGRUPPE_VALUE1", groupTable.VALUE1Column)

            ' This Add completes the 21 columns this method builds.
            MyBase.Columns.Add(Me._BEARBEITERGRUPPE_VALUE1Column)

        End Sub

        ''' <summary>
        ''' Builds the row view for one LKOSST01 table row. It passes this view as the container,
        ''' which LKOSST01RowView's accessors cast to LKOSST01View.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase

            ' innerRow must be an LKOSST01Row; any other row type makes DirectCast throw
            ' InvalidCastException. The row view type must match RowType below.
            Return New LKOSST01RowView(Me, DirectCast(innerRow, LKOSST01Table.LKOSST01Row))

        End Function

        ''' <summary>
        ''' Reports LKOSST01RowView, the type NewRow creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get

                Return GetType(LKOSST01RowView)

            End Get
        End Property

        ''' <summary>
        ''' Returns the field that CreateColumns sets, or Nothing before that call. The row view
        ''' accessors read this property on every Get and Set.
        ''' </summary>
        Public ReadOnly Property LKOSST01_IS_ABRECHENBARColumn As ModelColumn(Of Int32, Int32)
            Get

                Return Me._LKOSST01_IS_ABRECHENBARColumn

            End Get
        End Property

        Public ReadOnly Property LKOSST01_STUNDENSATZColumn As ModelColumn(Of Decimal, Decimal)
            Get

                Return Me._LKOSST01_STUNDENSATZColumn

            End Get
        End Property

        Public ReadOnly Property LKOSST01_ABR_ZEITColumn As ModelColumn(Of Decimal, Decimal)
            Get

                Return Me._LKOSST01_ABR_ZEITColumn

            End Get
        End Property

        ''' <summary>
        ''' LKOSST01RowView.BEARBEITER_VALUE reads this column; that property is shown under the
        ''' display name BEARBEITER_DESC.
        ''' </summary>
        Public ReadOnly Property BEARBEITER_VALUEColumn As ModelColumn(Of String, String)
            Get

                Return Me._BEARBEITER_VALUEColumn

            End Get
        End Property

        Public ReadOnly Property BEARBEITER_VALUEFICColumn As ModelColumn(Of String, String)
            Get

                Return Me._BEARBEITER_VALUEFICColumn

            End Get
        End Property

        Public ReadOnly Property BEARBEITER_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get

                Return Me._BEARBEITER_VALUEQMODEColumn

            End Get
        End Property

        Public ReadOnly Property BEARBEITER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get

                Return Me._BEARBEITER_VALUEINFOCONDPARAMColumn

            End Get
        End Property

        ''' <summary>
        ''' LKOSST01RowView.BEARBEITER_VALUEDB reads this column; that property is shown under the
        ''' display name BEARBEITER.
        ''' </summary>
        Public ReadOnly Property BEARBEITER_VALUEDBColumn As ModelColumn(Of String, String)
            Get

                Return Me._BEARBEITER_VALUEDBColumn

            End Get
        End Property

        Public ReadOnly Property BEARBEITER_VALUE1Column As ModelColumn(Of String, String)
            Get

                Return Me._BEARBEITER_VALUE1Column

            End Get
        End Property

        Public ReadOnly Property BEARBEITER_VALUE2Column As ModelColumn(Of String, String)
            Get

                Return Me._BEARBEITER_VALUE2Column

            End Get
        End Property

        Public ReadOnly Property BEARBEITER_VALUE3Column As ModelColumn(Of String, String)
            Get

                Return Me._BEARBEITER_VALUE3Column

            End Get
        End Property

        Public ReadOnly Property BEARBEITER_VALUE4Column As ModelColumn(Of String, String)
            Get

                Return Me._BEARBEITER_VALUE4Column

            End Get
        End Property

        Public ReadOnly Property BEARBEITER_VALUE5Column As ModelColumn(Of String, String)
            Get

                Return Me._BEARBEITER_VALUE5Column

            End Get
        End Property

        Public ReadOnly Property BEARBEITER_VALUE6Column As ModelColumn(Of String, String)
            Get

                Return Me._BEARBEITER_VALUE6Column

            End Get
        End Property

        Public ReadOnly Property BEARBEITER_VALUE7Column As ModelColumn(Of String, String)
            Get

                Return Me._BEARBEITER_VALUE7Column

            End Get
        End Property

        ''' <summary>
        ''' LKOSST01RowView.BEARBEITERGRUPPE_VALUE reads this column; that property is shown as
        ''' BEARBEITERGRUPPE_DESC.
        ''' </summary>
        Public ReadOnly Property BEARBEITERGRUPPE_VALUEColumn As ModelColumn(Of String, String)
            Get

                Return Me._BEARBEITERGRUPPE_VALUEColumn

            End Get
        End Property

        Public ReadOnly Property BEARBEITERGRUPPE_VALUEFICColumn As ModelColumn(Of String, String)
            Get

                Return Me._BEARBEITERGRUPPE_VALUEFICColumn

            End Get
        End Property

        Public ReadOnly Property BEARBEITERGRUPPE_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get

                Return Me._BEARBEITERGRUPPE_VALUEQMODEColumn

            End Get
        End Property

        Public ReadOnly Property BEARBEITERGRUPPE_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get

                Return Me._BEARBEITERGRUPPE_VALUEINFOCONDPARAMColumn

            End Get
        End Property

        ''' <summary>
        ''' LKOSST01RowView.BEARBEITERGRUPPE_VALUEDB reads this column; that property is shown as
        ''' BEARBEITERGRUPPE.
        ''' </summary>
        Public ReadOnly Property BEARBEITERGRUPPE_VALUEDBColumn As ModelColumn(Of String, String)
            Get

                Return Me._BEARBEITERGRUPPE_VALUEDBColumn

            End Get
        End Property

        Public ReadOnly Property BEARBEITERGRUPPE_VALUE1Column As ModelColumn(Of String, String)
            Get

                Return Me._BEARBEITERGRUPPE_VALUE1Column

            End Get
        End Property

        ''' <summary>
        ''' Typed table for LKOSST01 rows. Its parent constructor builds three child tables and
        ''' links each one from PKEY to the child's REFPKEY. The nested LKOSST01Row reaches those
        ''' children by name.
        ''' </summary>
        Public Class LKOSST01Table
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Primary key, and the only column in this table with IsPKey set. InitRow fills it
            ''' with RowIdentifier. The three relations and every child accessor match the
            ''' children's REFPKEY values against it.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)

            Public ReadOnly USERDATZUIDBERColumn As ModelColumn(Of String)

            Public ReadOnly USERDATAENIDBERColumn As ModelColumn(Of String)

            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)

            Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String)

            ''' <summary>
            ''' Created with 0 as its second argument. In this file, only the LKOSST01ST01 children
            ''' get IDX written, by the indexed accessor in LKOSST01Row.
            ''' </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Int32)

            ''' <summary>
            ''' Int32 column. The view wraps it as LKOSST01_IS_ABRECHENBAR and shows it under the
            ''' display name IS_ABRECHENBAR.
            ''' </summary>
            Public ReadOnly IS_ABRECHENBARColumn As ModelColumn(Of Int32)

            ''' <summary>
            ''' Decimal column. Its type and the 0 passed to its constructor are written out in both
            ''' constructors and must stay the same in each.
            ''' </summary>
            Public ReadOnly STUNDENSATZColumn As ModelColumn(Of Decimal)

            Public ReadOnly ABR_ZEITColumn As ModelColumn(Of Decimal)

            ''' <summary>
            ''' Parameterless form used by Clone. It builds the same columns as the parent
            ''' constructor but no child tables and no relations. Keep the column lists of both
            ''' constructors in step.
            ''' </summary>
            Protected Sub New()

                ' Uses the name LKOSST01, the same key CreateColumns looks up in the view, and
                ' passes no parent table.
                MyBase.New("LKOSST01")

                ' The With block sets IsPKey right after the column is built, before AddColumns
                ' puts it into Columns.
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY") With {
                .IsPKey = True
            }

                Me.USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER")

                Me.USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER")

                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")

                Me.REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN")

                ' The second argument is the column default. IDX and the three value columns start
                ' at 0, while the string columns get no default here.
                Me.IDXColumn = New ModelColumn(Of Int32)("IDX", CType(0, Int32))

                Me.IS_ABRECHENBARColumn = New ModelColumn(Of Int32)("IS_ABRECHENBAR", CType(0, Int32))

                Me.STUNDENSATZColumn = New ModelColumn(Of Decimal)("STUNDENSATZ", CType(0, Decimal))

                Me.ABR_ZEITColumn = New ModelColumn(Of Decimal)("ABR_ZEIT", CType(0, Decimal))

                ' Must run after every column field above is assigned, because AddColumns adds the
                ' fields themselves. A field still unassigned at this point would hand Nothing to
                ' Columns.Add.
                Me.AddColumns()

                ' InitClass runs last in this form. It skips CreateChildTables and all relations.
                Me.InitClass()

            End Sub

            ''' <summary>
            ''' Builds the columns, then the three child tables, then the relations. Only this
            ''' constructor produces the full table tree.
            ''' </summary>
            Public Sub New(ByVal parentTable As LKOSView.LKOSTable)

                ' Passes the LKOS table as parent. The column setup that follows is the same as in
                ' the protected constructor; only this call and the steps after AddColumns differ.
                MyBase.New("LKOSST01", parentTable)

                Me.PKEYColumn = New ModelColumn(Of String)("PKEY") With {
                .IsPKey = True
            }

                Me.USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER")

                Me.USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER")

                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")

                Me.REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN")

                Me.IDXColumn = New ModelColumn(Of Int32)("IDX", CType(0, Int32))

                Me.IS_ABRECHENBARColumn = New ModelColumn(Of Int32)("IS_ABRECHENBAR", CType(0, Int32))

                Me.STUNDENSATZColumn = New ModelColumn(Of Decimal)("STUNDENSATZ", CType(0, Decimal))

                Me.ABR_ZEITColumn = New ModelColumn(Of Decimal)("ABR_ZEIT", CType(0, Decimal))

                Me.AddColumns()

                ' This must come after AddColumns, because the relations below use this table's
                ' PKEY column. It must also come before the CreateRelation calls, which find the
                ' child tables by name.
                Me.CreateChildTables()

                ' Each relation links this table's PKEY to a child table's REFPKEY. The row
                ' accessors in LKOSST01Row rely on the same pairing when they look children up
                ' through the REFPKEY index.
                MyBase.CreateRelation("LKOSST01_LKOSST01ST01", MyBase.Columns.Column("PKEY"), MyBase.Column("LKOSST01ST01", "REFPKEY"), True)

                ' Links PKEY to BEARBEITER.REFPKEY. BEARBEITER_Row relies on this pairing when it
                ' takes the first matching child.
                MyBase.CreateRelation("LKOSST01_BEARBEITER", MyBase.Columns.Column("PKEY"), MyBase.Column("BEARBEITER", "REFPKEY"), True)

                ' Last of the three relations. InitClass below runs only after all three exist.
                MyBase.CreateRelation("LKOSST01_BEARBEITERGRUPPE", MyBase.Columns.Column("PKEY"), MyBase.Column("BEARBEITERGRUPPE", "REFPKEY"), True)

                Me.InitClass()

            End Sub

            ''' <summary>
            ''' Callers get an ObroFen.Data.ModelTable back and must cast it to LKOSST01Table to
            ''' reach the typed column fields.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable

                ' Starts from the protected constructor, so the new table begins with columns
                ' only. Anything further comes from InitClone.
                Return MyBase.InitClone(New LKOSST01Table)

            End Function

            ''' <summary>
            ''' Adds the nine column fields in declaration order, PKEY first. Both constructors call
            ''' it once, after assigning every field.
            ''' </summary>
            Protected Sub AddColumns()

                MyBase.Columns.Add(Me.PKEYColumn)

                MyBase.Columns.Add(Me.USERDATZUIDBERColumn)

                MyBase.Columns.Add(Me.USERDATAENIDBERColumn)

                MyBase.Columns.Add(Me.REFPKEYColumn)

                MyBase.Columns.Add(Me.REFPKEYMAINColumn)

                MyBase.Columns.Add(Me.IDXColumn)

                MyBase.Columns.Add(Me.IS_ABRECHENBARColumn)

                MyBase.Columns.Add(Me.STUNDENSATZColumn)

                MyBase.Columns.Add(Me.ABR_ZEITColumn)

            End Sub

            ''' <summary>
            ''' Each child table is built with this table as its parent table. The relations created
            ''' afterwards refer to them by the names LKOSST01ST01, BEARBEITER and BEARBEITERGRUPPE.
            ''' An override must keep tables under those names for the CreateRelation calls.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()

                ' The three local variables are not read again. Later code reaches these tables by
                ' name, through MyBase.Column in the constructor and GetSafeChildTableProperties
                ' in LKOSST01Row.
                Dim subTable As LKOSST01ST01View.LKOSST01ST01Table = New LKOSST01ST01View.LKOSST01ST01Table(Me)

                Dim workerTable As BEARBEITERTable = New BEARBEITERTable(Me)

                Dim groupTable As BEARBEITERGRUPPETable = New BEARBEITERGRUPPETable(Me)

            End Sub

            ''' <summary>
            ''' Picks the view constructor by the type of parentRow. Nothing gives a view over this
            ''' whole table. The four known row and row view types give a view tied to that parent
            ''' through parentRelation. Any other type falls through to the base implementation.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView

                ' Checked first, so a Nothing parentRow never reaches the TypeOf tests.
                ' parentRelation is not used on this path.
                If parentRow Is Nothing Then

                    Return New LKOSST01View(Me)

                ElseIf TypeOf parentRow Is LKOSView.LKOSRowView Then

                    ' Each branch casts parentRow to the type it has just tested, so the
                    ' DirectCast in that branch cannot fail.
                    Return New LKOSST01View(DirectCast(parentRow, LKOSView.LKOSRowView), parentRelation)

                ElseIf TypeOf parentRow Is LKOSView.LKOSTable.LKOSRow Then

                    Return New LKOSST01View(DirectCast(parentRow, LKOSView.LKOSTable.LKOSRow), parentRelation)

                ElseIf TypeOf parentRow Is LKOSST01RowView Then

                    ' With an LKOSST01RowView parent, the result is an LKOSST01 view under an
                    ' LKOSST01 row view, built by the constructor that takes that type.
                    Return New LKOSST01View(DirectCast(parentRow, LKOSST01RowView), parentRelation)

                ElseIf TypeOf parentRow Is LKOSST01Table.LKOSST01Row Then

                    Return New LKOSST01View(DirectCast(parentRow, LKOSST01Table.LKOSST01Row), parentRelation)

                End If

                ' Reached for any parentRow whose type is none of the four tested above.
                Return MyBase.CreateView(parentRelation, parentRow)

            End Function

            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

                ' Every new row gets RowIdentifier as its primary key, so it has a key before it
                ' is added. The child accessors in LKOSST01Row overwrite it with a GUID string.
                result(MyBase.PrimaryKeyColumn) = result.RowIdentifier

                Return result

            End Function

            Public Overrides Function NewRow() As ModelRowBase

                ' Creates the row and keys it through InitRow, but does not add it to the table.
                ' Callers must call AddRow themselves, as the child accessors in LKOSST01Row do
                ' for their child tables.
                Return Me.InitRow(New LKOSST01Row(Me))

            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get

                    ' Must stay the type that NewRow creates.
                    Return GetType(LKOSST01Row)

                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get

                    ' This table reports P6_Main, while BEARBEITER and BEARBEITERGRUPPE report
                    ' P6_Child.
                    Return enumTableKind.P6_Main

                End Get
            End Property

            ''' <summary>
            ''' Typed row for LKOSST01. Every accessor casts _container to LKOSST01Table, so the row
            ''' must belong to such a table, or DirectCast throws InvalidCastException.
            ''' </summary>
            Public Class LKOSST01Row
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As LKOSST01Table)

                    MyBase.New(table)

                End Sub

                ''' <summary>
                ''' InitRow sets this to RowIdentifier when the row is created. Children in all
                ''' three child tables are matched to this value through their REFPKEY.
                ''' </summary>
                Public Property PKEY As String
                    Get

                        Return MyBase.Get(Of String)(DirectCast(Me._container, LKOSST01Table).PKEYColumn)

                    End Get
                    Set(ByVal value As String)

                        MyBase.Set(Of String)(DirectCast(Me._container, LKOSST01Table).PKEYColumn, value)

                    End Set
                End Property

                Public Property USERDATZUIDBER As String
                    Get

                        Return MyBase.Get(Of String)(DirectCast(Me._container, LKOSST01Table).USERDATZUIDBERColumn)

                    End Get
                    Set(ByVal value As String)

                        MyBase.Set(Of String)(DirectCast(Me._container, LKOSST01Table).USERDATZUIDBERColumn, value)

                    End Set
                End Property

                Public Property USERDATAENIDBER As String
                    Get

                        Return MyBase.Get(Of String)(DirectCast(Me._container, LKOSST01Table).USERDATAENIDBERColumn)

                    End Get
                    Set(ByVal value As String)

                        MyBase.Set(Of String)(DirectCast(Me._container, LKOSST01Table).USERDATAENIDBERColumn, value)

                    End Set
                End Property

                ''' <summary>
                ''' Separate from PKEY. The child accessors below match on PKEY, not on this column.
                ''' </summary>
                Public Property REFPKEY As String
                    Get

                        Return MyBase.Get(Of String)(DirectCast(Me._container, LKOSST01Table).REFPKEYColumn)

                    End Get
                    Set(ByVal value As String)

                        MyBase.Set(Of String)(DirectCast(Me._container, LKOSST01Table).REFPKEYColumn, value)

                    End Set
                End Property

                Public Property REFPKEYMAIN As String
                    Get

                        Return MyBase.Get(Of String)(DirectCast(Me._container, LKOSST01Table).REFPKEYMAINColumn)

                    End Get
                    Set(ByVal value As String)

                        MyBase.Set(Of String)(DirectCast(Me._container, LKOSST01Table).REFPKEYMAINColumn, value)

                    End Set
                End Property

                ''' <summary>
                ''' IDX of this LKOSST01 row itself. The indexed child accessor writes IDX only on
                ''' the LKOSST01ST01 children it creates.
                ''' </summary>
                Public Property IDX As Int32
                    Get

                        Return MyBase.Get(Of Int32)(DirectCast(Me._container, LKOSST01Table).IDXColumn)

                    End Get
                    Set(ByVal value As Int32)

                        MyBase.Set(Of Int32)(DirectCast(Me._container, LKOSST01Table).IDXColumn, value)

                    End Set
                End Property

                ''' <summary>
                ''' Reads and writes the column that the view wraps as LKOSST01_IS_ABRECHENBAR.
                ''' </summary>
                Public Property IS_ABRECHENBAR As Int32
                    Get

                        Return MyBase.Get(Of Int32)(DirectCast(Me._container, LKOSST01Table).IS_ABRECHENBARColumn)

                    End Get
                    Set(ByVal value As Int32)

                        MyBase.Set(Of Int32)(DirectCast(Me._container, LKOSST01Table).IS_ABRECHENBARColumn, value)

                    End Set
                End Property

                Public Property STUNDENSATZ As Decimal
                    Get

                        Return MyBase.Get(Of Decimal)(DirectCast(Me._container, LKOSST01Table).STUNDENSATZColumn)

                    End Get
                    Set(ByVal value As Decimal)

                        MyBase.Set(Of Decimal)(DirectCast(Me._container, LKOSST01Table).STUNDENSATZColumn, value)

                    End Set
                End Property

                Public Property ABR_ZEIT As Decimal
                    Get

                        Return MyBase.Get(Of Decimal)(DirectCast(Me._container, LKOSST01Table).ABR_ZEITColumn)

                    End Get
                    Set(ByVal value As Decimal)

                        MyBase.Set(Of Decimal)(DirectCast(Me._container, LKOSST01Table).ABR_ZEITColumn, value)

                    End Set
                End Property

                ''' <summary>
                ''' Returns the child row at rowIndex among this row's LKOSST01ST01 children. If
                ''' that position is missing, ensureRow False gives Nothing and ensureRow True fills
                ''' the gap. A negative rowIndex always passes the first test, since rows.Count is
                ''' never below it, and goes straight to rows(rowIndex).
                ''' </summary>
                Default Public ReadOnly Property LKOSST01ST01_Row(ByVal rowIndex As Int32, Optional ByVal ensureRow As Boolean = False) As LKOSST01ST01View.LKOSST01ST01Table.LKOSST01ST01Row
                    Get

                        ' Every branch below assigns it: to an existing child, to the last row the
                        ' loop added, or to Nothing.
                        Dim row As LKOSST01ST01View.LKOSST01ST01Table.LKOSST01ST01Row

                        ' Looks up the child table by the name CreateChildTables gave it. If the
                        ' object under that name is not an LKOSST01ST01Table, DirectCast throws
                        ' InvalidCastException.
                        Dim childTable As LKOSST01ST01View.LKOSST01ST01Table = DirectCast(MyBase.GetSafeChildTableProperties("LKOSST01ST01"), LKOSST01ST01View.LKOSST01ST01Table)

                        ' Children are found by a REFPKEY equal to this row's PKEY. Nothing here
                        ' updates REFPKEY, so changing PKEY later leaves existing children out of
                        ' reach of these accessors.
                        Dim rows As ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY)

                        ' Example: with two existing children, rowIndex 0 or 1 returns one of them
                        ' directly, while rowIndex 2 falls through to the ensureRow test.
                        If rows.Count > rowIndex Then

                            row = DirectCast(rows(rowIndex), LKOSST01ST01View.LKOSST01ST01Table.LKOSST01ST01Row)

                        ElseIf ensureRow Then

                            ' Appends rows until position rowIndex exists, so the last one added
                            ' sits at rowIndex and is returned. Example: with 1 existing child and
                            ' rowIndex 3, three rows are added with IDX 1, 2 and 3, and the one
                            ' with IDX 3 is returned. The loop ends only because rows counts each
                            ' added row; if it did not, the condition would never turn false.
                            Do

                                ' Each pass creates exactly one new child row.
                                row = DirectCast(childTable.NewRow(), LKOSST01ST01View.LKOSST01ST01Table.LKOSST01ST01Row)

                                ' This replaces the key InitRow set from RowIdentifier. Format "N"
                                ' gives 32 hex digits without hyphens.
                                row.PKEY = Guid.NewGuid.ToString("N")

                                ' Ties the child to this row. The value must match the PKEY used
                                ' in the rows lookup above, or the child will not count toward
                                ' rows.
                                row.REFPKEY = Me.PKEY

                                ' IDX is read before AddRow, so it equals the new row's position:
                                ' 0 for the first child, 1 for the second.
                                row.IDX = rows.Count

                                ' AddRow comes last, after PKEY, REFPKEY and IDX are set.
                                childTable.AddRow(row)

                            Loop While rows.Count <= rowIndex

                        Else

                            ' Reached when the position is missing and ensureRow is False. No row
                            ' is created.
                            row = Nothing

                        End If

                        Return row

                    End Get
                End Property

                ''' <summary>
                ''' The order is that of the same REFPKEY index collection the indexed accessor uses
                ''' for rowIndex, so the n-th item here is LKOSST01ST01_Row(n) for each existing n.
                ''' </summary>
                Public ReadOnly Property LKOSST01ST01_Rows As IEnumerable(Of LKOSST01ST01View.LKOSST01ST01Table.LKOSST01ST01Row)
                    Get

                        Dim childTable As LKOSST01ST01View.LKOSST01ST01Table = DirectCast(MyBase.GetSafeChildTableProperties("LKOSST01ST01"), LKOSST01ST01View.LKOSST01ST01Table)

                        ' Lists the existing children only. Unlike the indexed accessor, it never
                        ' adds rows.
                        Return childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of LKOSST01ST01View.LKOSST01ST01Table.LKOSST01ST01Row)()

                    End Get
                End Property

                ''' <summary>
                ''' Reading this property can write. When no BEARBEITER child exists yet, one is
                ''' created, keyed to this row and added. So the getters of BEARBEITER and
                ''' BEARBEITER_DESC also add a row. If several children share this REFPKEY, only the
                ''' first is used here.
                ''' </summary>
                Public ReadOnly Property BEARBEITER_Row As BEARBEITERTable.BEARBEITERRow
                    Get

                        ' Looks up BEARBEITER by the name CreateChildTables gave it. A table of
                        ' another type under that name makes DirectCast throw.
                        Dim workerTable As BEARBEITERTable = DirectCast(MyBase.GetSafeChildTableProperties("BEARBEITER"), BEARBEITERTable)

                        Dim rows As ModelRowCollection = workerTable.IndexContainer.GetIndex(workerTable.REFPKEYColumn).Rows(Me.PKEY)

                        ' An existing child is always returned first, so one call adds at most one
                        ' BEARBEITER row.
                        If rows.Count <> 0 Then

                            Return DirectCast(rows(0), BEARBEITERTable.BEARBEITERRow)

                        End If

                        ' The new row keeps IDX at its column default of 0.
                        Dim row = DirectCast(workerTable.NewRow(), BEARBEITERTable.BEARBEITERRow)

                        ' The child's primary key becomes a fresh GUID string, which replaces the
                        ' RowIdentifier that InitRow gave it.
                        row.PKEY = Guid.NewGuid.ToString("N")

                        ' REFPKEY is set to this row's PKEY. Once the row is added, the next read
                        ' of BEARBEITER_Row finds it at rows(0) instead of adding another.
                        row.REFPKEY = Me.PKEY

                        workerTable.AddRow(row)

                        Return row

                    End Get
                End Property

                ''' <summary>
                ''' The stored key lives in VALUEDB. The setter writes only when the new value
                ''' differs from it by CommonFunctions.Compare.String, so assigning the current
                ''' value keeps VALUE and VALUE1 to VALUE7 as they are.
                ''' </summary>
                Public Property BEARBEITER As String
                    Get

                        ' On a freshly created child, this returns VALUEDB as the new row holds
                        ' it, because nothing in the getter assigns VALUEDB.
                        Return Me.BEARBEITER_Row.VALUEDB

                    End Get
                    Set(ByVal value As String)

                        ' BEARBEITER_Row is read before the comparison, so every set leaves a
                        ' BEARBEITER child behind, even when the value is unchanged.
                        Dim row = Me.BEARBEITER_Row

                        ' Compare.String decides whether the values are equal. When it reports
                        ' them equal, nothing below runs.
                        If Not CommonFunctions.Compare.String(row.VALUEDB, value) Then

                            row.VALUEDB = value

                            ' VALUE gets the raw key as its text, and VALUE1 to VALUE7 are
                            ' cleared, so text held for the previous key does not stay with the
                            ' new one. VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM are left as
                            ' they were.
                            row.VALUE = value

                            ' Example: setting a new key K on a row whose VALUEDB held J gives
                            ' VALUEDB = K, VALUE = K, and VALUE1 to VALUE7 = Nothing.
                            row.VALUE1 = Nothing

                            row.VALUE2 = Nothing

                            row.VALUE3 = Nothing

                            row.VALUE4 = Nothing

                            row.VALUE5 = Nothing

                            row.VALUE6 = Nothing

                            row.VALUE7 = Nothing

                        End If

                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE, which the BEARBEITER setter sets to the key itself. It differs
                ''' from the key only once something else writes VALUE. Like BEARBEITER, reading it
                ''' creates the child row when it is missing.
                ''' </summary>
                Public ReadOnly Property BEARBEITER_DESC As String
                    Get

                        Return Me.BEARBEITER_Row.VALUE

                    End Get
                End Property

                ''' <summary>
                ''' Same rule as BEARBEITER_Row: the getter adds a BEARBEITERGRUPPE child when none
                ''' exists, and uses only the first one when there are several.
                ''' </summary>
                Public ReadOnly Property BEARBEITERGRUPPE_Row As BEARBEITERGRUPPETable.BEARBEITERGRUPPERow
                    Get

                        ' Same lookup as in BEARBEITER_Row, but against the BEARBEITERGRUPPE table
                        ' and its REFPKEY index.
                        Dim groupTable As BEARBEITERGRUPPETable = DirectCast(MyBase.GetSafeChildTableProperties("BEARBEITERGRUPPE"), BEARBEITERGRUPPETable)

                        Dim rows As ModelRowCollection = groupTable.IndexContainer.GetIndex(groupTable.REFPKEYColumn).Rows(Me.PKEY)

                        If rows.Count <> 0 Then

                            Return DirectCast(rows(0), BEARBEITERGRUPPETable.BEARBEITERGRUPPERow)

                        End If

                        Dim row = DirectCast(groupTable.NewRow(), BEARBEITERGRUPPETable.BEARBEITERGRUPPERow)

                        ' A fresh GUID string replaces InitRow's RowIdentifier key, as in
                        ' BEARBEITER_Row. IDX is not written.
                        row.PKEY = Guid.NewGuid.ToString("N")

                        row.REFPKEY = Me.PKEY

                        groupTable.AddRow(row)

                        Return row

                    End Get
                End Property

                ''' <summary>
                ''' The group key lives in VALUEDB of the first BEARBEITERGRUPPE child. Reading it
                ''' goes through BEARBEITERGRUPPE_Row, which creates that child when it is missing.
                ''' </summary>
                Public Property BEARBEITERGRUPPE As String
                    Get

                        Return Me.BEARBEITERGRUPPE_Row.VALUEDB

                    End Get
                    Set(ByVal value As String)

                        ' Reading BEARBEITERGRUPPE_Row first means a set always leaves a group
                        ' child behind, even when the value is unchanged.
                        Dim row = Me.BEARBEITERGRUPPE_Row

                        ' Compare.String again decides whether the value changed. When it reports
                        ' them equal, VALUEDB, VALUE and VALUE1 stay as they are.
                        If Not CommonFunctions.Compare.String(row.VALUEDB, value) Then

                            row.VALUEDB = value

                            ' As for BEARBEITER, VALUE takes the raw key, but this table has only
                            ' VALUE1 to clear. VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM are
                            ' kept.
                            row.VALUE = value

                            ' Example: setting key K on a group row whose VALUEDB held J gives
                            ' VALUEDB = K, VALUE = K and VALUE1 = Nothing.
                            row.VALUE1 = Nothing

                        End If

                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE. After the setter runs, this equals the group key until VALUE is
                ''' written elsewhere.
                ''' </summary>
                Public ReadOnly Property BEARBEITERGRUPPE_DESC As String
                    Get

                        Return Me.BEARBEITERGRUPPE_Row.VALUE

                    End Get
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Child table behind LKOSST01Row.BEARBEITER. Each row is linked through REFPKEY to its
        ''' parent's PKEY, with the key held in VALUEDB and its text in VALUE.
        ''' </summary>
        Public Class BEARBEITERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Primary key of a BEARBEITER row. BEARBEITER_Row sets it to a GUID string before
            ''' adding the row.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)

            ''' <summary>
            ''' Holds the PKEY of the owning LKOSST01 row. The relation LKOSST01_BEARBEITER and the
            ''' REFPKEY index used by BEARBEITER_Row both match on it.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)

            Public ReadOnly IDXColumn As ModelColumn(Of Int32)

            Public ReadOnly VALUEColumn As ModelColumn(Of String)

            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)

            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)

            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)

            ''' <summary>
            ''' Stored key written by LKOSST01Row.BEARBEITER. When that setter changes it, VALUE and
            ''' VALUE1 to VALUE7 are reset as well.
            ''' </summary>
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

            Public ReadOnly VALUE1Column As ModelColumn(Of String)

            Public ReadOnly VALUE2Column As ModelColumn(Of String)

            Public ReadOnly VALUE3Column As ModelColumn(Of String)

            Public ReadOnly VALUE4Column As ModelColumn(Of String)

            Public ReadOnly VALUE5Column As ModelColumn(Of String)

            Public ReadOnly VALUE6Column As ModelColumn(Of String)

            ''' <summary>
            ''' Last of the fifteen column fields. The view wraps every one of them except PKEY,
            ''' REFPKEY and IDX.
            ''' </summary>
            Public ReadOnly VALUE7Column As ModelColumn(Of String)

            ''' <summary>
            ''' Parameterless form used by Clone. It builds the same fifteen columns with no parent
            ''' table, so keep its column list in step with the parent constructor.
            ''' </summary>
            Protected Sub New()

                ' BEARBEITER is the key that CreateColumns, CreateRelation and
                ' GetSafeChildTableProperties all use to find this table.
                MyBase.New("BEARBEITER")

                Me.PKEYColumn = New ModelColumn(Of String)("PKEY") With {
                .IsPKey = True
            }

                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")

                ' Created with 0 as its second argument. BEARBEITER_Row never writes IDX.
                Me.IDXColumn = New ModelColumn(Of Int32)("IDX", CType(0, Int32))

                Me.VALUEColumn = New ModelColumn(Of String)("VALUE")

                Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")

                Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")

                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")

                Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

                Me.VALUE1Column = New ModelColumn(Of String)("VALUE1")

                Me.VALUE2Column = New ModelColumn(Of String)("VALUE2")

                Me.VALUE3Column = New ModelColumn(Of String)("VALUE3")

                Me.VALUE4Column = New ModelColumn(Of String)("VALUE4")

                Me.VALUE5Column = New ModelColumn(Of String)("VALUE5")

                Me.VALUE6Column = New ModelColumn(Of String)("VALUE6")

                Me.VALUE7Column = New ModelColumn(Of String)("VALUE7")

                ' Runs only after all fifteen fields are assigned, because it adds the fields
                ' themselves.
                Me.AddColumns()

                Me.InitClass()

            End Sub

            ''' <summary>
            ''' The relation to the parent is created by LKOSST01Table, not here. This table creates
            ''' no child tables of its own.
            ''' </summary>
            Public Sub New(ByVal parentTable As LKOSST01Table)

                ' LKOSST01Table.CreateChildTables calls this with that table as parentTable. It
                ' creates no child tables or relations of its own.
                MyBase.New("BEARBEITER", parentTable)

                Me.PKEYColumn = New ModelColumn(Of String)("PKEY") With {
                .IsPKey = True
            }

                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")

                Me.IDXColumn = New ModelColumn(Of Int32)("IDX", CType(0, Int32))

                Me.VALUEColumn = New ModelColumn(Of String)("VALUE")

                Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")

                Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")

                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")

                Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

                Me.VALUE1Column = New ModelColumn(Of String)("VALUE1")

                Me.VALUE2Column = New ModelColumn(Of String)("VALUE2")

                Me.VALUE3Column = New ModelColumn(Of String)("VALUE3")

                Me.VALUE4Column = New ModelColumn(Of String)("VALUE4")

                Me.VALUE5Column = New ModelColumn(Of String)("VALUE5")

                Me.VALUE6Column = New ModelColumn(Of String)("VALUE6")

                Me.VALUE7Column = New ModelColumn(Of String)("VALUE7")

                Me.AddColumns()

                Me.InitClass()

            End Sub

            ''' <summary>
            ''' Starts from the protected constructor, so the new table has columns but no parent
            ''' table.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable

                Return MyBase.InitClone(New BEARBEITERTable)

            End Function

            ''' <summary>
            ''' From VALUE onward, this is the order CreateColumns uses for the twelve BEARBEITER
            ''' view columns.
            ''' </summary>
            Protected Sub AddColumns()

                MyBase.Columns.Add(Me.PKEYColumn)

                MyBase.Columns.Add(Me.REFPKEYColumn)

                MyBase.Columns.Add(Me.IDXColumn)

                MyBase.Columns.Add(Me.VALUEColumn)

                MyBase.Columns.Add(Me.VALUEFICColumn)

                MyBase.Columns.Add(Me.VALUEQMODEColumn)

                MyBase.Columns.Add(Me.VALUEINFOCONDPARAMColumn)

                MyBase.Columns.Add(Me.VALUEDBColumn)

                MyBase.Columns.Add(Me.VALUE1Column)

                MyBase.Columns.Add(Me.VALUE2Column)

                MyBase.Columns.Add(Me.VALUE3Column)

                MyBase.Columns.Add(Me.VALUE4Column)

                MyBase.Columns.Add(Me.VALUE5Column)

                MyBase.Columns.Add(Me.VALUE6Column)

                MyBase.Columns.Add(Me.VALUE7Column)

            End Sub

            ''' <summary>
            ''' Same keying as LKOSST01Table.InitRow: the primary key starts as RowIdentifier.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

                result(MyBase.PrimaryKeyColumn) = result.RowIdentifier

                Return result

            End Function

            Public Overrides Function NewRow() As ModelRowBase

                ' Keys the new row through InitRow but leaves adding it to the caller;
                ' BEARBEITER_Row calls AddRow itself.
                Return Me.InitRow(New BEARBEITERRow(Me))

            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get

                    Return GetType(BEARBEITERRow)

                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get

                    Return enumTableKind.P6_Child

                End Get
            End Property

            ''' <summary>
            ''' Accessors cast _container to BEARBEITERTable, so the row must belong to such a
            ''' table.
            ''' </summary>
            Public Class BEARBEITERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As BEARBEITERTable)

                    MyBase.New(table)

                End Sub

                ''' <summary>
                ''' Starts as RowIdentifier from InitRow. BEARBEITER_Row replaces it with a GUID
                ''' string.
                ''' </summary>
                Public Property PKEY As String
                    Get

                        Return MyBase.Get(Of String)(DirectCast(Me._container, BEARBEITERTable).PKEYColumn)

                    End Get
                    Set(ByVal value As String)

                        MyBase.Set(Of String)(DirectCast(Me._container, BEARBEITERTable).PKEYColumn, value)

                    End Set
                End Property

                ''' <summary>
                ''' Must equal the parent LKOSST01 row's PKEY, or BEARBEITER_Row will not find this
                ''' row.
                ''' </summary>
                Public Property REFPKEY As String
                    Get

                        Return MyBase.Get(Of String)(DirectCast(Me._container, BEARBEITERTable).REFPKEYColumn)

                    End Get
                    Set(ByVal value As String)

                        MyBase.Set(Of String)(DirectCast(Me._container, BEARBEITERTable).REFPKEYColumn, value)

                    End Set
                End Property

                Public Property IDX As Int32
                    Get

                        Return MyBase.Get(Of Int32)(DirectCast(Me._container, BEARBEITERTable).IDXColumn)

                    End Get
                    Set(ByVal value As Int32)

                        MyBase.Set(Of Int32)(DirectCast(Me._container, BEARBEITERTable).IDXColumn, value)

                    End Set
                End Property

                ''' <summary>
                ''' LKOSST01Row.BEARBEITER sets this to the raw key when the key changes.
                ''' BEARBEITER_DESC reads it back.
                ''' </summary>
                Public Property VALUE As String
                    Get

                        Return MyBase.Get(Of String)(DirectCast(Me._container, BEARBEITERTable).VALUEColumn)

                    End Get
                    Set(ByVal newValue As String)

                        MyBase.Set(Of String)(DirectCast(Me._container, BEARBEITERTable).VALUEColumn, newValue)

                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get

                        Return MyBase.Get(Of String)(DirectCast(Me._container, BEARBEITERTable).VALUEFICColumn)

                    End Get
                    Set(ByVal value As String)

                        MyBase.Set(Of String)(DirectCast(Me._container, BEARBEITERTable).VALUEFICColumn, value)

                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get

                        Return MyBase.Get(Of String)(DirectCast(Me._container, BEARBEITERTable).VALUEQMODEColumn)

                    End Get
                    Set(ByVal value As String)

                        MyBase.Set(Of String)(DirectCast(Me._container, BEARBEITERTable).VALUEQMODEColumn, value)

                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get

                        Return MyBase.Get(Of String)(DirectCast(Me._container, BEARBEITERTable).VALUEINFOCONDPARAMColumn)

                    End Get
                    Set(ByVal value As String)

                        MyBase.Set(Of String)(DirectCast(Me._container, BEARBEITERTable).VALUEINFOCONDPARAMColumn, value)

                    End Set
                End Property

                ''' <summary>
                ''' The key that LKOSST01Row.BEARBEITER reads and writes. That setter compares
                ''' against this value before writing anything.
                ''' </summary>
                Public Property VALUEDB As String
                    Get

                        Return MyBase.Get(Of String)(DirectCast(Me._container, BEARBEITERTable).VALUEDBColumn)

                    End Get
                    Set(ByVal value As String)

                        MyBase.Set(Of String)(DirectCast(Me._container, BEARBEITERTable).VALUEDBColumn, value)

                    End Set
                End Property

                ''' <summary>
                ''' LKOSST01Row.BEARBEITER sets VALUE1 to VALUE7 to Nothing whenever it changes the
                ''' key. A value stored here lasts only until the next key change through that
                ''' setter.
                ''' </summary>
                Public Property VALUE1 As String
                    Get

                        Return MyBase.Get(Of String)(DirectCast(Me._container, BEARBEITERTable).VALUE1Column)

                    End Get
                    Set(ByVal value As String)

                        MyBase.Set(Of String)(DirectCast(Me._container, BEARBEITERTable).VALUE1Column, value)

                    End Set
                End Property

                Public Property VALUE2 As String
                    Get

                        Return MyBase.Get(Of String)(DirectCast(Me._container, BEARBEITERTable).VALUE2Column)

                    End Get
                    Set(ByVal value As String)

                        MyBase.Set(Of String)(DirectCast(Me._container, BEARBEITERTable).VALUE2Column, value)

                    End Set
                End Property

                Public Property VALUE3 As String
                    Get

                        Return MyBase.Get(Of String)(DirectCast(Me._container, BEARBEITERTable).VALUE3Column)

                    End Get
                    Set(ByVal value As String)

                        MyBase.Set(Of String)(DirectCast(Me._container, BEARBEITERTable).VALUE3Column, value)

                    End Set
                End Property

                Public Property VALUE4 As String
                    Get

                        Return MyBase.Get(Of String)(DirectCast(Me._container, BEARBEITERTable).VALUE4Column)

                    End Get
                    Set(ByVal value As String)

                        MyBase.Set(Of String)(DirectCast(Me._container, BEARBEITERTable).VALUE4Column, value)

                    End Set
                End Property

                Public Property VALUE5 As String
                    Get

                        Return MyBase.Get(Of String)(DirectCast(Me._container, BEARBEITERTable).VALUE5Column)

                    End Get
                    Set(ByVal value As String)

                        MyBase.Set(Of String)(DirectCast(Me._container, BEARBEITERTable).VALUE5Column, value)

                    End Set
                End Property

                Public Property VALUE6 As String
                    Get

                        Return MyBase.Get(Of String)(DirectCast(Me._container, BEARBEITERTable).VALUE6Column)

                    End Get
                    Set(ByVal value As String)

                        MyBase.Set(Of String)(DirectCast(Me._container, BEARBEITERTable).VALUE6Column, value)

                    End Set
                End Property

                Public Property VALUE7 As String
                    Get

                        Return MyBase.Get(Of String)(DirectCast(Me._container, BEARBEITERTable).VALUE7Column)

                    End Get
                    Set(ByVal value As String)

                        MyBase.Set(Of String)(DirectCast(Me._container, BEARBEITERTable).VALUE7Column, value)

                    End Set
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Child table behind LKOSST01Row.BEARBEITERGRUPPE. It has the same layout as
        ''' BEARBEITERTable, except that only VALUE1 follows VALUEDB.
        ''' </summary>
        Public Class BEARBEITERGRUPPETable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Primary key. BEARBEITERGRUPPE_Row sets it to a GUID string before adding the row.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)

            ''' <summary>
            ''' Holds the owning LKOSST01 row's PKEY. The relation LKOSST01_BEARBEITERGRUPPE and
            ''' BEARBEITERGRUPPE_Row both match on it.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)

            Public ReadOnly IDXColumn As ModelColumn(Of Int32)

            Public ReadOnly VALUEColumn As ModelColumn(Of String)

            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)

            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)

            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)

            ''' <summary>
            ''' Stored group key, which LKOSST01Row.BEARBEITERGRUPPE reads and writes.
            ''' </summary>
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

            ''' <summary>
            ''' The only numbered value column in this table. The group setter sets it to Nothing
            ''' when the key changes.
            ''' </summary>
            Public ReadOnly VALUE1Column As ModelColumn(Of String)

            ''' <summary>
            ''' Parameterless form used by Clone. Keep its nine columns in step with the parent
            ''' constructor.
            ''' </summary>
            Protected Sub New()

                ' BEARBEITERGRUPPE is the key that CreateColumns, CreateRelation and
                ' GetSafeChildTableProperties use to find this table.
                MyBase.New("BEARBEITERGRUPPE")

                Me.PKEYColumn = New ModelColumn(Of String)("PKEY") With {
                .IsPKey = True
            }

                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")

                Me.IDXColumn = New ModelColumn(Of Int32)("IDX", CType(0, Int32))

                Me.VALUEColumn = New ModelColumn(Of String)("VALUE")

                Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")

                Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")

                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")

                Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

                Me.VALUE1Column = New ModelColumn(Of String)("VALUE1")

                Me.AddColumns()

                Me.InitClass()

            End Sub

            ''' <summary>
            ''' LKOSST01Table.CreateChildTables builds this table under the name BEARBEITERGRUPPE.
            ''' It creates no child tables or relations of its own.
            ''' </summary>
            Public Sub New(ByVal parentTable As LKOSST01Table)

                MyBase.New("BEARBEITERGRUPPE", parentTable)

                Me.PKEYColumn = New ModelColumn(Of String)("PKEY") With {
                .IsPKey = True
            }

                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")

                Me.IDXColumn = New ModelColumn(Of Int32)("IDX", CType(0, Int32))

                Me.VALUEColumn = New ModelColumn(Of String)("VALUE")

                Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")

                Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")

                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")

                Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

                Me.VALUE1Column = New ModelColumn(Of String)("VALUE1")

                Me.AddColumns()

                Me.InitClass()

            End Sub

            ''' <summary>
            ''' Clones start from the protected constructor, so they have no parent table.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable

                Return MyBase.InitClone(New BEARBEITERGRUPPETable)

            End Function

            ''' <summary>
            ''' From VALUE onward, this is the order CreateColumns follows for the six group view
            ''' columns.
            ''' </summary>
            Protected Sub AddColumns()

                MyBase.Columns.Add(Me.PKEYColumn)

                MyBase.Columns.Add(Me.REFPKEYColumn)

                MyBase.Columns.Add(Me.IDXColumn)

                MyBase.Columns.Add(Me.VALUEColumn)

                MyBase.Columns.Add(Me.VALUEFICColumn)

                MyBase.Columns.Add(Me.VALUEQMODEColumn)

                MyBase.Columns.Add(Me.VALUEINFOCONDPARAMColumn)

                MyBase.Columns.Add(Me.VALUEDBColumn)

                MyBase.Columns.Add(Me.VALUE1Column)

            End Sub

            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

                ' Gives the new row RowIdentifier as its primary key, as the other two tables do.
                ' BEARBEITERGRUPPE_Row overwrites it.
                result(MyBase.PrimaryKeyColumn) = result.RowIdentifier

                Return result

            End Function

            Public Overrides Function NewRow() As ModelRowBase

                ' Returns a row that is not yet in the table. BEARBEITERGRUPPE_Row calls AddRow
                ' after setting PKEY and REFPKEY.
                Return Me.InitRow(New BEARBEITERGRUPPERow(Me))

            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get

                    Return GetType(BEARBEITERGRUPPERow)

                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get

                    Return enumTableKind.P6_Child

                End Get
            End Property

            ''' <summary>
            ''' Accessors cast _container to BEARBEITERGRUPPETable, so the row must belong to such a
            ''' table.
            ''' </summary>
            Public Class BEARBEITERGRUPPERow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As BEARBEITERGRUPPETable)

                    MyBase.New(table)

                End Sub

                Public Property PKEY As String
                    Get

                        Return MyBase.Get(Of String)(DirectCast(Me._container, BEARBEITERGRUPPETable).PKEYColumn)

                    End Get
                    Set(ByVal value As String)

                        MyBase.Set(Of String)(DirectCast(Me._container, BEARBEITERGRUPPETable).PKEYColumn, value)

                    End Set
                End Property

                ''' <summary>
                ''' Must equal the parent LKOSST01 row's PKEY, or BEARBEITERGRUPPE_Row will not find
                ''' this row.
                ''' </summary>
                Public Property REFPKEY As String
                    Get

                        Return MyBase.Get(Of String)(DirectCast(Me._container, BEARBEITERGRUPPETable).REFPKEYColumn)

                    End Get
                    Set(ByVal value As String)

                        MyBase.Set(Of String)(DirectCast(Me._container, BEARBEITERGRUPPETable).REFPKEYColumn, value)

                    End Set
                End Property

                Public Property IDX As Int32
                    Get

                        Return MyBase.Get(Of Int32)(DirectCast(Me._container, BEARBEITERGRUPPETable).IDXColumn)

                    End Get
                    Set(ByVal value As Int32)

                        MyBase.Set(Of Int32)(DirectCast(Me._container, BEARBEITERGRUPPETable).IDXColumn, value)

                    End Set
                End Property

                ''' <summary>
                ''' LKOSST01Row.BEARBEITERGRUPPE sets this to the raw group key when the key
                ''' changes. BEARBEITERGRUPPE_DESC reads it back.
                ''' </summary>
                Public Property VALUE As String
                    Get

                        Return MyBase.Get(Of String)(DirectCast(Me._container, BEARBEITERGRUPPETable).VALUEColumn)

                    End Get
                    Set(ByVal newValue As String)

                        MyBase.Set(Of String)(DirectCast(Me._container, BEARBEITERGRUPPETable).VALUEColumn, newValue)

                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get

                        Return MyBase.Get(Of String)(DirectCast(Me._container, BEARBEITERGRUPPETable).VALUEFICColumn)

                    End Get
                    Set(ByVal value As String)

                        MyBase.Set(Of String)(DirectCast(Me._container, BEARBEITERGRUPPETable).VALUEFICColumn, value)

                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get

                        Return MyBase.Get(Of String)(DirectCast(Me._container, BEARBEITERGRUPPETable).VALUEQMODEColumn)

                    End Get
                    Set(ByVal value As String)

                        MyBase.Set(Of String)(DirectCast(Me._container, BEARBEITERGRUPPETable).VALUEQMODEColumn, value)

                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get

                        Return MyBase.Get(Of String)(DirectCast(Me._container, BEARBEITERGRUPPETable).VALUEINFOCONDPARAMColumn)

                    End Get
                    Set(ByVal value As String)

                        MyBase.Set(Of String)(DirectCast(Me._container, BEARBEITERGRUPPETable).VALUEINFOCONDPARAMColumn, value)

                    End Set
                End Property

                ''' <summary>
                ''' LKOSST01Row.BEARBEITERGRUPPE's setter compares against this value before any
                ''' write.
                ''' </summary>
                Public Property VALUEDB As String
                    Get

                        Return MyBase.Get(Of String)(DirectCast(Me._container, BEARBEITERGRUPPETable).VALUEDBColumn)

                    End Get
                    Set(ByVal value As String)

                        MyBase.Set(Of String)(DirectCast(Me._container, BEARBEITERGRUPPETable).VALUEDBColumn, value)

                    End Set
                End Property

                Public Property VALUE1 As String
                    Get

                        Return MyBase.Get(Of String)(DirectCast(Me._container, BEARBEITERGRUPPETable).VALUE1Column)

                    End Get
                    Set(ByVal value As String)

                        MyBase.Set(Of String)(DirectCast(Me._container, BEARBEITERGRUPPETable).VALUE1Column, value)

                    End Set
                End Property

            End Class

        End Class

        Partial Public Class LKOSST01RowView
            Inherits ObroFen.Data.ModelRowView

            ''' <summary>
            ''' Display names drop the LKOSST01_ prefix and show the source column name.
            ''' </summary>
            <System.ComponentModel.DisplayName("IS_ABRECHENBAR")>
            Public Property LKOSST01_IS_ABRECHENBAR As Int32
                Get

                    ' Every accessor of this row view casts _container to LKOSST01View. It works
                    ' only for a row view built with such a view, as LKOSST01View.NewRow builds
                    ' it; any other container makes DirectCast throw InvalidCastException.
                    Return MyBase.Get(Of Int32)(DirectCast(Me._container, LKOSST01View).LKOSST01_IS_ABRECHENBARColumn)

                End Get
                Set(ByVal value As Int32)

                    ' Writes through the view column, which wraps
                    ' LKOSST01Table.IS_ABRECHENBARColumn.
                    MyBase.Set(Of Int32)(DirectCast(Me._container, LKOSST01View).LKOSST01_IS_ABRECHENBARColumn, value)

                End Set
            End Property

            ''' <summary>
            ''' The display names of the three LKOSST01 properties match the property names of
            ''' LKOSST01Row.
            ''' </summary>
            <System.ComponentModel.DisplayName("STUNDENSATZ")>
            Public Property LKOSST01_STUNDENSATZ As Decimal
                Get

                    Return MyBase.Get(Of Decimal)(DirectCast(Me._container, LKOSST01View).LKOSST01_STUNDENSATZColumn)

                End Get
                Set(ByVal value As Decimal)

                    MyBase.Set(Of Decimal)(DirectCast(Me._container, LKOSST01View).LKOSST01_STUNDENSATZColumn, value)

                End Set
            End Property

            <System.ComponentModel.DisplayName("ABR_ZEIT")>
            Public Property LKOSST01_ABR_ZEIT As Decimal
                Get

                    Return MyBase.Get(Of Decimal)(DirectCast(Me._container, LKOSST01View).LKOSST01_ABR_ZEITColumn)

                End Get
                Set(ByVal value As Decimal)

                    MyBase.Set(Of Decimal)(DirectCast(Me._container, LKOSST01View).LKOSST01_ABR_ZEITColumn, value)

                End Set
            End Property

            ''' <summary>
            ''' Display name BEARBEITER_DESC matches LKOSST01Row.BEARBEITER_DESC, which also reads
            ''' VALUE.
            ''' </summary>
            <System.ComponentModel.DisplayName("BEARBEITER_DESC")>
            Public Property BEARBEITER_VALUE As String
                Get

                    ' Reads the view column that wraps BEARBEITER.VALUE.
                    Return MyBase.Get(Of String)(DirectCast(Me._container, LKOSST01View).BEARBEITER_VALUEColumn)

                End Get
                Set(ByVal value As String)

                    ' Writes VALUE directly. Unlike LKOSST01Row.BEARBEITER, this setter makes no
                    ' comparison and clears nothing.
                    MyBase.Set(Of String)(DirectCast(Me._container, LKOSST01View).BEARBEITER_VALUEColumn, value)

                End Set
            End Property

            ''' <summary>
            ''' From here on, each display name equals its property name. Only the VALUE and VALUEDB
            ''' properties are shown under other names.
            ''' </summary>
            <System.ComponentModel.DisplayName("BEARBEITER_VALUEFIC")>
            Public Property BEARBEITER_VALUEFIC As String
                Get

                    Return MyBase.Get(Of String)(DirectCast(Me._container, LKOSST01View).BEARBEITER_VALUEFICColumn)

                End Get
                Set(ByVal value As String)

                    MyBase.Set(Of String)(DirectCast(Me._container, LKOSST01View).BEARBEITER_VALUEFICColumn, value)

                End Set
            End Property

            <System.ComponentModel.DisplayName("BEARBEITER_VALUEQMODE")>
            Public Property BEARBEITER_VALUEQMODE As String
                Get

                    Return MyBase.Get(Of String)(DirectCast(Me._container, LKOSST01View).BEARBEITER_VALUEQMODEColumn)

                End Get
                Set(ByVal value As String)

                    MyBase.Set(Of String)(DirectCast(Me._container, LKOSST01View).BEARBEITER_VALUEQMODEColumn, value)

                End Set
            End Property

            <System.ComponentModel.DisplayName("BEARBEITER_VALUEINFOCONDPARAM")>
            Public Property BEARBEITER_VALUEINFOCONDPARAM As String
                Get

                    Return MyBase.Get(Of String)(DirectCast(Me._container, LKOSST01View).BEARBEITER_VALUEINFOCONDPARAMColumn)

                End Get
                Set(ByVal value As String)

                    MyBase.Set(Of String)(DirectCast(Me._container, LKOSST01View).BEARBEITER_VALUEINFOCONDPARAMColumn, value)

                End Set
            End Property

            ''' <summary>
            ''' Display name BEARBEITER matches LKOSST01Row.BEARBEITER, which reads and writes
            ''' VALUEDB.
            ''' </summary>
            <System.ComponentModel.DisplayName("BEARBEITER")>
            Public Property BEARBEITER_VALUEDB As String
                Get

                    Return MyBase.Get(Of String)(DirectCast(Me._container, LKOSST01View).BEARBEITER_VALUEDBColumn)

                End Get
                Set(ByVal value As String)

                    ' Writes VALUEDB through the view column. This setter leaves VALUE and VALUE1
                    ' to VALUE7 alone, unlike LKOSST01Row.BEARBEITER, which resets them when the
                    ' key changes.
                    MyBase.Set(Of String)(DirectCast(Me._container, LKOSST01View).BEARBEITER_VALUEDBColumn, value)

                End Set
            End Property

            ''' <summary>
            ''' Writes only VALUE1. Nothing in this setter ties it to VALUEDB.
            ''' </summary>
            <System.ComponentModel.DisplayName("BEARBEITER_VALUE1")>
            Public Property BEARBEITER_VALUE1 As String
                Get

                    Return MyBase.Get(Of String)(DirectCast(Me._container, LKOSST01View).BEARBEITER_VALUE1Column)

                End Get
                Set(ByVal value As String)

                    MyBase.Set(Of String)(DirectCast(Me._container, LKOSST01View).BEARBEITER_VALUE1Column, value)

                End Set
            End Property

            <System.ComponentModel.DisplayName("BEARBEITER_VALUE2")>
            Public Property BEARBEITER_VALUE2 As String
                Get

                    Return MyBase.Get(Of String)(DirectCast(Me._container, LKOSST01View).BEARBEITER_VALUE2Column)

                End Get
                Set(ByVal value As String)

                    MyBase.Set(Of String)(DirectCast(Me._container, LKOSST01View).BEARBEITER_VALUE2Column, value)

                End Set
            End Property

            <System.ComponentModel.DisplayName("BEARBEITER_VALUE3")>
            Public Property BEARBEITER_VALUE3 As String
                Get

                    Return MyBase.Get(Of String)(DirectCast(Me._container, LKOSST01View).BEARBEITER_VALUE3Column)

                End Get
                Set(ByVal value As String)

                    MyBase.Set(Of String)(DirectCast(Me._container, LKOSST01View).BEARBEITER_VALUE3Column, value)

                End Set
            End Property

            <System.ComponentModel.DisplayName("BEARBEITER_VALUE4")>
            Public Property BEARBEITER_VALUE4 As String
                Get

                    Return MyBase.Get(Of String)(DirectCast(Me._container, LKOSST01View).BEARBEITER_VALUE4Column)

                End Get
                Set(ByVal value As String)

                    MyBase.Set(Of String)(DirectCast(Me._container, LKOSST01View).BEARBEITER_VALUE4Column, value)

                End Set
            End Property

            <System.ComponentModel.DisplayName("BEARBEITER_VALUE5")>
            Public Property BEARBEITER_VALUE5 As String
                Get

                    Return MyBase.Get(Of String)(DirectCast(Me._container, LKOSST01View).BEARBEITER_VALUE5Column)

                End Get
                Set(ByVal value As String)

                    MyBase.Set(Of String)(DirectCast(Me._container, LKOSST01View).BEARBEITER_VALUE5Column, value)

                End Set
            End Property

            <System.ComponentModel.DisplayName("BEARBEITER_VALUE6")>
            Public Property BEARBEITER_VALUE6 As String
                Get

                    Return MyBase.Get(Of String)(DirectCast(Me._container, LKOSST01View).BEARBEITER_VALUE6Column)

                End Get
                Set(ByVal value As String)

                    MyBase.Set(Of String)(DirectCast(Me._container, LKOSST01View).BEARBEITER_VALUE6Column, value)

                End Set
            End Property

            ''' <summary>
            ''' Last of the twelve BEARBEITER properties. The group section below has no VALUE2 to
            ''' VALUE7.
            ''' </summary>
            <System.ComponentModel.DisplayName("BEARBEITER_VALUE7")>
            Public Property BEARBEITER_VALUE7 As String
                Get

                    Return MyBase.Get(Of String)(DirectCast(Me._container, LKOSST01View).BEARBEITER_VALUE7Column)

                End Get
                Set(ByVal value As String)

                    MyBase.Set(Of String)(DirectCast(Me._container, LKOSST01View).BEARBEITER_VALUE7Column, value)

                End Set
            End Property

            ''' <summary>
            ''' Display name BEARBEITERGRUPPE_DESC matches LKOSST01Row.BEARBEITERGRUPPE_DESC, which
            ''' reads VALUE.
            ''' </summary>
            <System.ComponentModel.DisplayName("BEARBEITERGRUPPE_DESC")>
            Public Property BEARBEITERGRUPPE_VALUE As String
                Get

                    Return MyBase.Get(Of String)(DirectCast(Me._container, LKOSST01View).BEARBEITERGRUPPE_VALUEColumn)

                End Get
                Set(ByVal value As String)

                    ' Writes the group's VALUE directly, without the comparison that
                    ' LKOSST01Row.BEARBEITERGRUPPE makes.
                    MyBase.Set(Of String)(DirectCast(Me._container, LKOSST01View).BEARBEITERGRUPPE_VALUEColumn, value)

                End Set
            End Property

            <System.ComponentModel.DisplayName("BEARBEITERGRUPPE_VALUEFIC")>
            Public Property BEARBEITERGRUPPE_VALUEFIC As String
                Get

                    Return MyBase.Get(Of String)(DirectCast(Me._container, LKOSST01View).BEARBEITERGRUPPE_VALUEFICColumn)

                End Get
                Set(ByVal value As String)

                    MyBase.Set(Of String)(DirectCast(Me._container, LKOSST01View).BEARBEITERGRUPPE_VALUEFICColumn, value)

                End Set
            End Property

            <System.ComponentModel.DisplayName("BEARBEITERGRUPPE_VALUEQMODE")>
            Public Property BEARBEITERGRUPPE_VALUEQMODE As String
                Get

                    Return MyBase.Get(Of String)(DirectCast(Me._container, LKOSST01View).BEARBEITERGRUPPE_VALUEQMODEColumn)

                End Get
                Set(ByVal value As String)

                    MyBase.Set(Of String)(DirectCast(Me._container, LKOSST01View).BEARBEITERGRUPPE_VALUEQMODEColumn, value)

                End Set
            End Property

            <System.ComponentModel.DisplayName("BEARBEITERGRUPPE_VALUEINFOCONDPARAM")>
            Public Property BEARBEITERGRUPPE_VALUEINFOCONDPARAM As String
                Get

                    Return MyBase.Get(Of String)(DirectCast(Me._container, LKOSST01View).BEARBEITERGRUPPE_VALUEINFOCONDPARAMColumn)

                End Get
                Set(ByVal value As String)

                    MyBase.Set(Of String)(DirectCast(Me._container, LKOSST01View).BEARBEITERGRUPPE_VALUEINFOCONDPARAMColumn, value)

                End Set
            End Property

            ''' <summary>
            ''' Display name BEARBEITERGRUPPE matches LKOSST01Row.BEARBEITERGRUPPE, which reads and
            ''' writes VALUEDB.
            ''' </summary>
            <System.ComponentModel.DisplayName("BEARBEITERGRUPPE")>
            Public Property BEARBEITERGRUPPE_VALUEDB As String
                Get

                    Return MyBase.Get(Of String)(DirectCast(Me._container, LKOSST01View).BEARBEITERGRUPPE_VALUEDBColumn)

                End Get
                Set(ByVal value As String)

                    ' Writes VALUEDB through the view column. This setter does not clear VALUE or
                    ' VALUE1, as LKOSST01Row.BEARBEITERGRUPPE does when the key changes.
                    MyBase.Set(Of String)(DirectCast(Me._container, LKOSST01View).BEARBEITERGRUPPE_VALUEDBColumn, value)

                End Set
            End Property

            <System.ComponentModel.DisplayName("BEARBEITERGRUPPE_VALUE1")>
            Public Property BEARBEITERGRUPPE_VALUE1 As String
                Get

                    Return MyBase.Get(Of String)(DirectCast(Me._container, LKOSST01View).BEARBEITERGRUPPE_VALUE1Column)

                End Get
                Set(ByVal value As String)

                    ' Last accessor. The row view exposes the 21 view columns and nothing from
                    ' LKOSST01ST01.
                    MyBase.Set(Of String)(DirectCast(Me._container, LKOSST01View).BEARBEITERGRUPPE_VALUE1Column, value)

                End Set
            End Property

        End Class

    End Class

End Namespace
