' Declares the typed column schema of an RGPOST02 model view, with its nested table and row
' classes, on top of the ObroFen.Data model framework. The view exposes read-only ModelColumn
' accessors for two kinds of column: the table's own value columns, and the string columns of nine
' child tables. The view also wraps framework rows in RGPOST02RowView objects. RGPOST02Table
' declares its fifteen columns as field initializers and adds them to its Columns collection. It
' then builds the child tables, links its PKEY to each child's REFPKEY, and fills the primary key
' of each row it creates from the row identifier. RGPOST02Row reads and writes each column through
' the generic Get and Set of its base class, taking the column object from the owning table.
Imports ObroFen.Data
Imports ObroFen.Data.Generic

Namespace BaseTypes.P6.RGPO

    Partial Public Class RGPOST02View
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' The accessors for the view's own value columns carry the RGPOST02_ prefix and mirror the
        ''' numeric and string columns of RGPOST02Table below. The key columns PKEY, REFPKEY,
        ''' REFPKEYMAIN and IDX are not exposed by these accessors. Each getter only returns its
        ''' backing field, so callers get whatever that field holds when they read it. Both type
        ''' arguments of ModelColumn are the same type in every accessor.
        ''' </summary>
        Public ReadOnly Property RGPOST02_FAKTORColumn() As ModelColumn(Of Decimal, Decimal)
            Get
                Return _RGPOST02_FAKTORColumn
            End Get
        End Property

        Public ReadOnly Property RGPOST02_FREMDWBTRColumn() As ModelColumn(Of Decimal, Decimal)
            Get
                Return _RGPOST02_FREMDWBTRColumn
            End Get
        End Property

        Public ReadOnly Property RGPOST02_OPWBTRColumn() As ModelColumn(Of Decimal, Decimal)
            Get
                Return _RGPOST02_OPWBTRColumn
            End Get
        End Property

        ''' <summary>
        ''' WKURSNACHEURO and WKURSVONEURO are typed Double, while the factor and amount columns
        ''' around them are Decimal. Arithmetic that mixes them needs a conversion between the two
        ''' types, and Double values carry binary rounding that Decimal values do not.
        ''' </summary>
        Public ReadOnly Property RGPOST02_WKURSNACHEUROColumn() As ModelColumn(Of Double, Double)
            Get
                Return _RGPOST02_WKURSNACHEUROColumn
            End Get
        End Property

        Public ReadOnly Property RGPOST02_WFAKTORNACHEUROColumn() As ModelColumn(Of Decimal, Decimal)
            Get
                Return _RGPOST02_WFAKTORNACHEUROColumn
            End Get
        End Property

        Public ReadOnly Property RGPOST02_WKURSVONEUROColumn() As ModelColumn(Of Double, Double)
            Get
                Return _RGPOST02_WKURSVONEUROColumn
            End Get
        End Property

        Public ReadOnly Property RGPOST02_WFAKTORVONEUROColumn() As ModelColumn(Of Decimal, Decimal)
            Get
                Return _RGPOST02_WFAKTORVONEUROColumn
            End Get
        End Property

        Public ReadOnly Property RGPOST02_AUSLFKTColumn() As ModelColumn(Of Decimal, Decimal)
            Get
                Return _RGPOST02_AUSLFKTColumn
            End Get
        End Property

        Public ReadOnly Property RGPOST02_RABATTColumn() As ModelColumn(Of Decimal, Decimal)
            Get
                Return _RGPOST02_RABATTColumn
            End Get
        End Property

        ''' <summary>
        ''' PREISST is the only String column among the RGPOST02_ value columns; every other one is
        ''' Decimal or Double.
        ''' </summary>
        Public ReadOnly Property RGPOST02_PREISSTColumn() As ModelColumn(Of String, String)
            Get
                Return _RGPOST02_PREISSTColumn
            End Get
        End Property

        Public ReadOnly Property RGPOST02_RGWBTRColumn() As ModelColumn(Of Decimal, Decimal)
            Get
                Return _RGPOST02_RGWBTRColumn
            End Get
        End Property

        ''' <summary>
        ''' From here on, the accessors are grouped by child table name. ABRCODE, BEAGRU, BTRCODE,
        ''' FREMDWSL, IDCODE, KNDAKTIVCD, KNDCODE, SECID and UIDBEA match the tables built in
        ''' CreateChildTables and the RGPOST02_&lt;child&gt; relations in the table constructor.
        ''' Each group has VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB columns, all
        ''' typed String.
        ''' </summary>
        Public ReadOnly Property ABRCODE_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _ABRCODE_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property ABRCODE_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _ABRCODE_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property ABRCODE_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _ABRCODE_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property ABRCODE_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _ABRCODE_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property ABRCODE_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _ABRCODE_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' Only the ABRCODE, BEAGRU and UIDBEA groups also have a VALUE1 column; the other six
        ''' groups end at VALUEDB. Code that walks over all nine groups must not assume a VALUE1
        ''' accessor exists for each of them.
        ''' </summary>
        Public ReadOnly Property ABRCODE_VALUE1Column() As ModelColumn(Of String, String)
            Get
                Return _ABRCODE_VALUE1Column
            End Get
        End Property

        Public ReadOnly Property BEAGRU_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _BEAGRU_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property BEAGRU_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _BEAGRU_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property BEAGRU_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _BEAGRU_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property BEAGRU_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _BEAGRU_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property BEAGRU_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _BEAGRU_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property BEAGRU_VALUE1Column() As ModelColumn(Of String, String)
            Get
                Return _BEAGRU_VALUE1Column
            End Get
        End Property

        ''' <summary>
        ''' The BTRCODE group starts the run of groups without VALUE1, which continues through
        ''' FREMDWSL, IDCODE, KNDAKTIVCD, KNDCODE and SECID.
        ''' </summary>
        Public ReadOnly Property BTRCODE_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _BTRCODE_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property BTRCODE_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _BTRCODE_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property BTRCODE_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _BTRCODE_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property BTRCODE_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _BTRCODE_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property BTRCODE_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _BTRCODE_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property FREMDWSL_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _FREMDWSL_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property FREMDWSL_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _FREMDWSL_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property FREMDWSL_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _FREMDWSL_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property FREMDWSL_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _FREMDWSL_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property FREMDWSL_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _FREMDWSL_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property IDCODE_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _IDCODE_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property IDCODE_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _IDCODE_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property IDCODE_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _IDCODE_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property IDCODE_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _IDCODE_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property IDCODE_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _IDCODE_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property KNDAKTIVCD_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _KNDAKTIVCD_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property KNDAKTIVCD_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _KNDAKTIVCD_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property KNDAKTIVCD_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _KNDAKTIVCD_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property KNDAKTIVCD_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _KNDAKTIVCD_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property KNDAKTIVCD_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _KNDAKTIVCD_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property KNDCODE_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _KNDCODE_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property KNDCODE_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _KNDCODE_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property KNDCODE_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _KNDCODE_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property KNDCODE_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _KNDCODE_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property KNDCODE_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _KNDCODE_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property SECID_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _SECID_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property SECID_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _SECID_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property SECID_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _SECID_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property SECID_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _SECID_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property SECID_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _SECID_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property UIDBEA_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _UIDBEA_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property UIDBEA_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _UIDBEA_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property UIDBEA_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _UIDBEA_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property UIDBEA_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _UIDBEA_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property UIDBEA_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _UIDBEA_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' UIDBEA_VALUE1Column is the last column accessor of the view; the row wrapper and the row
        ''' type follow.
        ''' </summary>
        Public ReadOnly Property UIDBEA_VALUE1Column() As ModelColumn(Of String, String)
            Get
                Return _UIDBEA_VALUE1Column
            End Get
        End Property

        ''' <summary>
        ''' Overrides the base NewRow hook to wrap a row of the underlying table in a typed
        ''' RGPOST02RowView bound to this view. The DirectCast throws InvalidCastException if
        ''' innerRow is a row of another table type, so this view must only be given RGPOST02Row
        ''' instances. A Nothing innerRow passes the cast and reaches the RGPOST02RowView
        ''' constructor as Nothing.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New RGPOST02RowView(Me, DirectCast(innerRow, RGPOST02Table.RGPOST02Row))
        End Function

        ''' <summary>
        ''' Reports the same type that NewRow creates, so the two members must be changed together.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(RGPOST02RowView)
            End Get
        End Property

        ''' <remarks>RGPOST02</remarks>
        Partial Public Class RGPOST02Table
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' VB runs these field initializers right after the MyBase.New call in each
            ''' constructor. They are therefore set by the time AddColumns runs, but not while the
            ''' base constructor itself is executing. Each column gets a name, a default value and
            ''' an empty ModelColumnFilter array. String columns default to Nothing and numeric ones
            ''' to zero of their own type. Only PKEY sets IsPKey = True.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
            Public ReadOnly REFPKEYMAINColumn As New ModelColumn(Of String)("REFPKEYMAIN", Nothing, New ModelColumnFilter() {})
            ''' <summary>
            ''' IDX is the only Integer column and defaults to 0.
            ''' </summary>
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
            Public ReadOnly FAKTORColumn As New ModelColumn(Of Decimal)("FAKTOR", 0D, New ModelColumnFilter() {})
            Public ReadOnly FREMDWBTRColumn As New ModelColumn(Of Decimal)("FREMDWBTR", 0D, New ModelColumnFilter() {})
            Public ReadOnly OPWBTRColumn As New ModelColumn(Of Decimal)("OPWBTR", 0D, New ModelColumnFilter() {})
            ''' <summary>
            ''' The two Double columns use 0.0R as their default, while the Decimal columns next to
            ''' them use 0D.
            ''' </summary>
            Public ReadOnly WKURSNACHEUROColumn As New ModelColumn(Of Double)("WKURSNACHEURO", 0.0R, New ModelColumnFilter() {})
            Public ReadOnly WFAKTORNACHEUROColumn As New ModelColumn(Of Decimal)("WFAKTORNACHEURO", 0D, New ModelColumnFilter() {})
            Public ReadOnly WKURSVONEUROColumn As New ModelColumn(Of Double)("WKURSVONEURO", 0.0R, New ModelColumnFilter() {})
            Public ReadOnly WFAKTORVONEUROColumn As New ModelColumn(Of Decimal)("WFAKTORVONEURO", 0D, New ModelColumnFilter() {})
            Public ReadOnly AUSLFKTColumn As New ModelColumn(Of Decimal)("AUSLFKT", 0D, New ModelColumnFilter() {})
            Public ReadOnly RABATTColumn As New ModelColumn(Of Decimal)("RABATT", 0D, New ModelColumnFilter() {})
            Public ReadOnly PREISSTColumn As New ModelColumn(Of String)("PREISST", Nothing, New ModelColumnFilter() {})
            Public ReadOnly RGWBTRColumn As New ModelColumn(Of Decimal)("RGWBTR", 0D, New ModelColumnFilter() {})

            ''' <summary>
            ''' Parameterless constructor used by Clone. It adds the same fifteen columns but builds
            ''' no child tables and creates no relations before calling InitClass. Because it is
            ''' Protected, code outside this class and its subclasses can only create a table
            ''' through the constructor that takes a parent.
            ''' </summary>
            Protected Sub New()
                MyBase.New("RGPOST02")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Builds the table under an RGPOView.RGPOTable parent. The order of steps matters:
            ''' AddColumns must run first, because each relation reads PKEY back from
            ''' MyBase.Columns. CreateChildTables must come before the relations, because each
            ''' CreateRelation call reaches a child's REFPKEY column through MyBase.Column by the
            ''' name of a table built there. InitClass runs last, as it does in the other
            ''' constructor.
            ''' </summary>
            Public Sub New(ByVal parentTable As RGPOView.RGPOTable)
                MyBase.New("RGPOST02", parentTable)
                AddColumns()
                CreateChildTables()
                ' Each relation links this table's PKEY to the REFPKEY column of one child table
                ' and passes True as its last argument. The nine calls differ only in the child
                ' name and the relation name RGPOST02_<child>. A new child table must be added
                ' both in CreateChildTables and here, in that order.
                MyBase.CreateRelation("RGPOST02_ABRCODE", MyBase.Columns.Column("PKEY"), MyBase.Column("ABRCODE", "REFPKEY"), True)
                MyBase.CreateRelation("RGPOST02_BEAGRU", MyBase.Columns.Column("PKEY"), MyBase.Column("BEAGRU", "REFPKEY"), True)
                MyBase.CreateRelation("RGPOST02_BTRCODE", MyBase.Columns.Column("PKEY"), MyBase.Column("BTRCODE", "REFPKEY"), True)
                MyBase.CreateRelation("RGPOST02_FREMDWSL", MyBase.Columns.Column("PKEY"), MyBase.Column("FREMDWSL", "REFPKEY"), True)
                MyBase.CreateRelation("RGPOST02_IDCODE", MyBase.Columns.Column("PKEY"), MyBase.Column("IDCODE", "REFPKEY"), True)
                MyBase.CreateRelation("RGPOST02_KNDAKTIVCD", MyBase.Columns.Column("PKEY"), MyBase.Column("KNDAKTIVCD", "REFPKEY"), True)
                MyBase.CreateRelation("RGPOST02_KNDCODE", MyBase.Columns.Column("PKEY"), MyBase.Column("KNDCODE", "REFPKEY"), True)
                MyBase.CreateRelation("RGPOST02_SECID", MyBase.Columns.Column("PKEY"), MyBase.Column("SECID", "REFPKEY"), True)
                MyBase.CreateRelation("RGPOST02_UIDBEA", MyBase.Columns.Column("PKEY"), MyBase.Column("UIDBEA", "REFPKEY"), True)
                InitClass()
            End Sub

            ''' <summary>
            ''' Clone builds a bare instance through the parameterless constructor, so it starts
            ''' without the child tables and relations that the parent-taking constructor creates.
            ''' InitClone then works on that instance and returns the result, so anything the copy
            ''' gains beyond the columns comes from InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New RGPOST02Table())
            End Function

            ''' <summary>
            ''' Adds the fifteen column fields to MyBase.Columns in declaration order, so PKEY,
            ''' REFPKEY, REFPKEYMAIN and IDX come first and RGWBTR last. Both constructors call this
            ''' first in their bodies. A column field declared above but left out here would not
            ''' belong to the table's Columns collection.
            ''' </summary>
            Protected Sub AddColumns()
                MyBase.Columns.Add(PKEYColumn)
                MyBase.Columns.Add(REFPKEYColumn)
                MyBase.Columns.Add(REFPKEYMAINColumn)
                MyBase.Columns.Add(IDXColumn)
                MyBase.Columns.Add(FAKTORColumn)
                MyBase.Columns.Add(FREMDWBTRColumn)
                MyBase.Columns.Add(OPWBTRColumn)
                MyBase.Columns.Add(WKURSNACHEUROColumn)
                MyBase.Columns.Add(WFAKTORNACHEUROColumn)
                MyBase.Columns.Add(WKURSVONEUROColumn)
                MyBase.Columns.Add(WFAKTORVONEUROColumn)
                MyBase.Columns.Add(AUSLFKTColumn)
                MyBase.Columns.Add(RABATTColumn)
                MyBase.Columns.Add(PREISSTColumn)
                MyBase.Columns.Add(RGWBTRColumn)
            End Sub

            ''' <summary>
            ''' Constructs the nine child tables and passes this table to each constructor. The
            ''' local newTable is overwritten on every line, so this method keeps no reference to
            ''' any child; each child depends only on what its own constructor does with the parent.
            ''' The method is Overridable, but the table constructor still creates a relation for
            ''' each of the nine names regardless of what an override builds.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                Dim newTable As ObroFen.Data.Specialized.ModelTable = Nothing
                newTable = New ABRCODETable(Me)
                newTable = New BEAGRUTable(Me)
                newTable = New BTRCODETable(Me)
                newTable = New FREMDWSLTable(Me)
                newTable = New IDCODETable(Me)
                newTable = New KNDAKTIVCDTable(Me)
                newTable = New KNDCODETable(Me)
                newTable = New SECIDTable(Me)
                newTable = New UIDBEATable(Me)
            End Sub

            ''' <summary>
            ''' Picks a view for a parent row by the row's runtime type, and the first matching
            ''' TypeOf check wins. Nothing yields a view constructed from this table alone. RGPO row
            ''' views and rows, and RGPOST02 row views and rows, each get the matching RGPOST02View
            ''' overload together with parentRelation. For example, an RGPOView.RGPOTable.RGPORow
            ''' fails the first two checks and takes the third branch.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                Dim d As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    d = New RGPOST02View(Me)
                ElseIf TypeOf parentRow Is RGPOView.RGPORowView Then
                    d = New RGPOST02View(DirectCast(parentRow, RGPOView.RGPORowView), parentRelation)
                ElseIf TypeOf parentRow Is RGPOView.RGPOTable.RGPORow Then
                    d = New RGPOST02View(DirectCast(parentRow, RGPOView.RGPOTable.RGPORow), parentRelation)
                ElseIf TypeOf parentRow Is RGPOST02RowView Then
                    d = New RGPOST02View(DirectCast(parentRow, RGPOST02RowView), parentRelation)
                ElseIf TypeOf parentRow Is RGPOST02Row Then
                    d = New RGPOST02View(DirectCast(parentRow, RGPOST02Row), parentRelation)
                Else
                    ' Any other parent type falls through to the base implementation, so unknown
                    ' row types are not rejected here.
                    d = MyBase.CreateView(parentRelation, parentRow)
                End If
                Return d
            End Function

            ''' <summary>
            ''' Writes the row's RowIdentifier into the table's primary key column, so a row made by
            ''' NewRow starts with a key instead of the column's declared default. The DirectCast
            ''' throws InvalidCastException if result is not a ModelRowBase. The same row instance
            ''' is returned, so callers can chain this call as NewRow does.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(MyBase.PrimaryKeyColumn) = DirectCast(result, ModelRowBase).RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Each row created here passes through InitRow before the caller sees it, so its key
            ''' is already filled. Creating an RGPOST02Row directly with New skips that step and
            ''' leaves the key unset.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New RGPOST02Row(Me))
            End Function

            ''' <summary>
            ''' Matches the RGPOST02Row instances that NewRow creates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(RGPOST02Row)
                End Get
            End Property

            ''' <summary>
            ''' Always returns enumTableKind.Table for this table.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Table
                End Get
            End Property

            Partial Public Class RGPOST02Row
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' The row is tied to its table through the base constructor. Every property below
                ''' casts the base class's _container to RGPOST02Table to get its column object. If
                ''' _container is not an RGPOST02Table, any property access throws
                ''' InvalidCastException.
                ''' </summary>
                Public Sub New(ByVal table As RGPOST02Table)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Each property gets or sets one column through the base Get(Of T) and Set(Of T),
                ''' with T equal to the column's declared type. PKEY is the column flagged IsPKey,
                ''' so overwriting it replaces the value InitRow set.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, RGPOST02Table).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(DirectCast(_container, RGPOST02Table).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, RGPOST02Table).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(DirectCast(_container, RGPOST02Table).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEYMAIN() As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, RGPOST02Table).REFPKEYMAINColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(DirectCast(_container, RGPOST02Table).REFPKEYMAINColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IDX is read and written as Integer, the one column of that type.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return Me.[Get](Of Integer)(DirectCast(_container, RGPOST02Table).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.[Set](Of Integer)(DirectCast(_container, RGPOST02Table).IDXColumn, value)
                    End Set
                End Property

                Public Property FAKTOR() As Decimal
                    Get
                        Return Me.[Get](Of Decimal)(DirectCast(_container, RGPOST02Table).FAKTORColumn)
                    End Get
                    Set(ByVal value As Decimal)
                        Me.[Set](Of Decimal)(DirectCast(_container, RGPOST02Table).FAKTORColumn, value)
                    End Set
                End Property

                Public Property FREMDWBTR() As Decimal
                    Get
                        Return Me.[Get](Of Decimal)(DirectCast(_container, RGPOST02Table).FREMDWBTRColumn)
                    End Get
                    Set(ByVal value As Decimal)
                        Me.[Set](Of Decimal)(DirectCast(_container, RGPOST02Table).FREMDWBTRColumn, value)
                    End Set
                End Property

                Public Property OPWBTR() As Decimal
                    Get
                        Return Me.[Get](Of Decimal)(DirectCast(_container, RGPOST02Table).OPWBTRColumn)
                    End Get
                    Set(ByVal value As Decimal)
                        Me.[Set](Of Decimal)(DirectCast(_container, RGPOST02Table).OPWBTRColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' WKURSNACHEURO and WKURSVONEURO are read and written as Double; the factor
                ''' properties around them use Decimal.
                ''' </summary>
                Public Property WKURSNACHEURO() As Double
                    Get
                        Return Me.[Get](Of Double)(DirectCast(_container, RGPOST02Table).WKURSNACHEUROColumn)
                    End Get
                    Set(ByVal value As Double)
                        Me.[Set](Of Double)(DirectCast(_container, RGPOST02Table).WKURSNACHEUROColumn, value)
                    End Set
                End Property

                Public Property WFAKTORNACHEURO() As Decimal
                    Get
                        Return Me.[Get](Of Decimal)(DirectCast(_container, RGPOST02Table).WFAKTORNACHEUROColumn)
                    End Get
                    Set(ByVal value As Decimal)
                        Me.[Set](Of Decimal)(DirectCast(_container, RGPOST02Table).WFAKTORNACHEUROColumn, value)
                    End Set
                End Property

                Public Property WKURSVONEURO() As Double
                    Get
                        Return Me.[Get](Of Double)(DirectCast(_container, RGPOST02Table).WKURSVONEUROColumn)
                    End Get
                    Set(ByVal value As Double)
                        Me.[Set](Of Double)(DirectCast(_container, RGPOST02Table).WKURSVONEUROColumn, value)
                    End Set
                End Property

                Public Property WFAKTORVONEURO() As Decimal
                    Get
                        Return Me.[Get](Of Decimal)(DirectCast(_container, RGPOST02Table).WFAKTORVONEUROColumn)
                    End Get
                    Set(ByVal value As Decimal)
                        Me.[Set](Of Decimal)(DirectCast(_container, RGPOST02Table).WFAKTORVONEUROColumn, value)
                    End Set
                End Property

                Public Property AUSLFKT() As Decimal
                    Get
                        Return Me.[Get](Of Decimal)(DirectCast(_container, RGPOST02Table).AUSLFKTColumn)
                    End Get
                    Set(ByVal value As Decimal)
                        Me.[Set](Of Decimal)(DirectCast(_container, RGPOST02Table).AUSLFKTColumn, value)
                    End Set
                End Property

                Public Property RABATT() As Decimal
                    Get
                        Return Me.[Get](Of Decimal)(DirectCast(_container, RGPOST02Table).RABATTColumn)
                    End Get
                    Set(ByVal value As Decimal)
                        Me.[Set](Of Decimal)(DirectCast(_container, RGPOST02Table).RABATTColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' PREISST is the only String value property besides the three key columns, so it
                ''' can return Nothing, its declared default.
                ''' </summary>
                Public Property PREISST() As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, RGPOST02Table).PREISSTColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(DirectCast(_container, RGPOST02Table).PREISSTColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' RGWBTR is the last column declared on the table, and this is the last property
                ''' of the row.
                ''' </summary>
                Public Property RGWBTR() As Decimal
                    Get
                        Return Me.[Get](Of Decimal)(DirectCast(_container, RGPOST02Table).RGWBTRColumn)
                    End Get
                    Set(ByVal value As Decimal)
                        Me.[Set](Of Decimal)(DirectCast(_container, RGPOST02Table).RGWBTRColumn, value)
                    End Set
                End Property

            End Class

        End Class

    End Class

End Namespace
