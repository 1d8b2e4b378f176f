' Defines an in-memory model for the BIBL table and the child tables hanging off it. BIBLTable
' declares the nine main columns with PKEY as primary key, builds sixteen child tables and ties
' each one's REFPKEY column to PKEY through a named relation. BIBLRow gives typed access to these
' columns and to every child table. List-shaped children are read by position and can be filled up
' on request. Single-valued children (BIBLDS, USERDATZUIDBER, USERDATAENIDBER) are created the
' moment they are read. BIBLView flattens the BIBL columns and selected BIBLDS value columns into
' one column list that BIBLRowView reads and writes. Only BIBLTable's document constructor creates
' the child tables and relations; the parameterless one that Clone uses creates neither.
Namespace BaseTypes.PI.BIBL

    
    ''' <summary>
    ''' BIBLView
    ''' 
    ''' Table: BIBL
    ''' Base Type: BasicTable
    ''' </summary>
    Partial Public Class BIBLView

        Inherits ObroFen.Data.Specialized.ModelView

#Region " Columns "
        ''' <summary>
        ''' View-level columns over the BIBL table's own columns. Each field stays Nothing until
        ''' CreateColumns builds it and binds it to the matching BIBLTable column, and BIBLRowView
        ''' reads and writes through these fields by casting its container to BIBLView.
        ''' </summary>
        Protected _BIBL_BEZEICHNUNGColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _BIBL_BIBLDATEColumn As ObroFen.Data.Generic.ModelColumn(Of DateTime, DateTime)
        Protected _BIBL_BIBLDSCOMMENTColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _BIBL_FAMILYCHANGEDColumn As ObroFen.Data.Generic.ModelColumn(Of DateTime, DateTime)
        Protected _BIBL_INPADOCFAMILYColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _BIBL_LEGALADDEDColumn As ObroFen.Data.Generic.ModelColumn(Of DateTime, DateTime)
        Protected _BIBL_LETTERADDEDColumn As ObroFen.Data.Generic.ModelColumn(Of DateTime, DateTime)
        Protected _BIBL_PATTERNColumn As ObroFen.Data.Generic.ModelColumn(Of Int16, Int16)
        ''' <summary>
        ''' View column for the BIBL primary key. BIBLRow's child accessors filter child rows by the
        ''' current PKEY value, so children whose REFPKEY was written under an earlier key no longer
        ''' match after it changes.
        ''' </summary>
        Protected _BIBL_PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        ''' <summary>
        ''' From here the columns come from the BIBLDS child table, not from BIBL. One view row
        ''' therefore shows the parent's fields next to the child's value fields. IDX, VALUE1 to
        ''' VALUE3 and the child's own keys get no view column.
        ''' </summary>
        Protected _BIBLDS_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _BIBLDS_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _BIBLDS_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _BIBLDS_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _BIBLDS_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
#End Region

#Region " Constructors "
        ''' <summary>
        ''' Builds a fresh BIBLTable for the given document and delegates to the table constructor,
        ''' so every call produces a view over its own new table. That document constructor is the
        ''' one that also creates the child tables and relations.
        ''' </summary>
        Public Sub New(ByVal document As BIBLDocument)
            ' Delegating with Me.New must be the first statement of the constructor, so the table
            ' is created inline as the argument.
            Me.New(New BIBLTable(document))
        End Sub

        ''' <summary>
        ''' Wraps an existing table under the view name BIBL. CreateColumns later casts whatever is
        ''' registered under BIBL to BIBLTable, so a table of another type fails there with an
        ''' InvalidCastException.
        ''' </summary>
        Public Sub New(ByVal mt As BIBLTable)
            MyBase.New("BIBL", mt)
        End Sub

        ''' <summary>
        ''' Creates a BIBL view reached from a parent view row through the given relation. It uses
        ''' the same view name BIBL as the table constructors, so CreateColumns looks up the same
        ''' table names.
        ''' </summary>
        Public Sub New(ByVal parentRow As BIBLRowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("BIBL", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Same as the previous constructor, but it starts from a table row instead of a view row.
        ''' </summary>
        Public Sub New(ByVal parentRow As BIBLTable.BIBLRow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("BIBL", parentRow, relation)
        End Sub
#End Region

#Region " Properties "
#Region " Columns "
#Region " Sort "
    ''' <summary>
    ''' Builds the view's column list from two tables fetched by name from _tables: BIBL as the main
    ''' table and BIBLDS as the child table. Either DirectCast throws if its entry holds another
    ''' table type, and it does so before any column is added. Columns are added in alphabetical
    ''' order of their view names, BIBL_ first and then BIBLDS_, and that is their order in Columns.
    ''' String columns get Nothing as the last argument, date columns get DateTime.MinValue, and
    ''' PATTERN gets the Int16 zero.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        ' MT is the main table and supplies every BIBL_ column below.
        Dim MT As BIBLTable = DirectCast(_tables.Value("BIBL"), BIBLTable)
        ' CHILDTABLE1 is the BIBLDS child table and supplies every BIBLDS_ column below.
        Dim CHILDTABLE1 As BIBLDSTable = DirectCast(_tables.Value("BIBLDS"), BIBLDSTable)
        _BIBL_BEZEICHNUNGColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("BIBL_BEZEICHNUNG", MT.BEZEICHNUNGColumn, Nothing, Nothing)
        Columns.Add(_BIBL_BEZEICHNUNGColumn)
        ' CType(Nothing, DateTime) evaluates to DateTime.MinValue rather than a null reference,
        ' because DateTime is a value type. The same holds for the other three date columns.
        _BIBL_BIBLDATEColumn = New ObroFen.Data.Generic.ModelColumn(Of DateTime, DateTime)("BIBL_BIBLDATE", MT.BIBLDATEColumn, Nothing, CType(Nothing, DateTime))
        Columns.Add(_BIBL_BIBLDATEColumn)
        _BIBL_BIBLDSCOMMENTColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("BIBL_BIBLDSCOMMENT", MT.BIBLDSCOMMENTColumn, Nothing, Nothing)
        Columns.Add(_BIBL_BIBLDSCOMMENTColumn)
        _BIBL_FAMILYCHANGEDColumn = New ObroFen.Data.Generic.ModelColumn(Of DateTime, DateTime)("BIBL_FAMILYCHANGED", MT.FAMILYCHANGEDColumn, Nothing, CType(Nothing, DateTime))
        Columns.Add(_BIBL_FAMILYCHANGEDColumn)
        _BIBL_INPADOCFAMILYColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("BIBL_INPADOCFAMILY", MT.INPADOCFAMILYColumn, Nothing, Nothing)
        Columns.Add(_BIBL_INPADOCFAMILYColumn)
        _BIBL_LEGALADDEDColumn = New ObroFen.Data.Generic.ModelColumn(Of DateTime, DateTime)("BIBL_LEGALADDED", MT.LEGALADDEDColumn, Nothing, CType(Nothing, DateTime))
        Columns.Add(_BIBL_LEGALADDEDColumn)
        _BIBL_LETTERADDEDColumn = New ObroFen.Data.Generic.ModelColumn(Of DateTime, DateTime)("BIBL_LETTERADDED", MT.LETTERADDEDColumn, Nothing, CType(Nothing, DateTime))
        Columns.Add(_BIBL_LETTERADDEDColumn)
        ' 0S is the Int16 literal zero, which matches the column's value type exactly.
        _BIBL_PATTERNColumn = New ObroFen.Data.Generic.ModelColumn(Of Int16, Int16)("BIBL_PATTERN", MT.PATTERNColumn, Nothing, 0S)
        Columns.Add(_BIBL_PATTERNColumn)
        ' The key column is bound like any other field, so it is readable and writable through the
        ' view.
        _BIBL_PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("BIBL_PKEY", MT.PKEYColumn, Nothing, Nothing)
        Columns.Add(_BIBL_PKEYColumn)
        ' These bindings use CHILDTABLE1's columns while keeping the BIBLDS_ prefix that
        ' BIBLRowView's properties read by.
        _BIBLDS_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("BIBLDS_VALUE", CHILDTABLE1.VALUEColumn, Nothing, Nothing)
        Columns.Add(_BIBLDS_VALUEColumn)
        _BIBLDS_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("BIBLDS_VALUEDB", CHILDTABLE1.VALUEDBColumn, Nothing, Nothing)
        Columns.Add(_BIBLDS_VALUEDBColumn)
        _BIBLDS_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("BIBLDS_VALUEFIC", CHILDTABLE1.VALUEFICColumn, Nothing, Nothing)
        Columns.Add(_BIBLDS_VALUEFICColumn)
        _BIBLDS_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("BIBLDS_VALUEINFOCONDPARAM", CHILDTABLE1.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        Columns.Add(_BIBLDS_VALUEINFOCONDPARAMColumn)
        _BIBLDS_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("BIBLDS_VALUEQMODE", CHILDTABLE1.VALUEQMODEColumn, Nothing, Nothing)
        Columns.Add(_BIBLDS_VALUEQMODEColumn)
    End Sub
#End Region

    ''' <summary>
    ''' The read-only accessors return the fields filled by CreateColumns. Each returns Nothing if
    ''' read before CreateColumns has run.
    ''' </summary>
    Public ReadOnly Property BIBL_BEZEICHNUNGColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _BIBL_BEZEICHNUNGColumn
        End Get
    End Property
    
    Public ReadOnly Property BIBL_BIBLDATEColumn As ObroFen.Data.Generic.ModelColumn(Of DateTime, DateTime)
        Get
            Return _BIBL_BIBLDATEColumn
        End Get
    End Property
    
    Public ReadOnly Property BIBL_BIBLDSCOMMENTColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _BIBL_BIBLDSCOMMENTColumn
        End Get
    End Property
    
    Public ReadOnly Property BIBL_FAMILYCHANGEDColumn As ObroFen.Data.Generic.ModelColumn(Of DateTime, DateTime)
        Get
            Return _BIBL_FAMILYCHANGEDColumn
        End Get
    End Property
    
    Public ReadOnly Property BIBL_INPADOCFAMILYColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _BIBL_INPADOCFAMILYColumn
        End Get
    End Property
    
    Public ReadOnly Property BIBL_LEGALADDEDColumn As ObroFen.Data.Generic.ModelColumn(Of DateTime, DateTime)
        Get
            Return _BIBL_LEGALADDEDColumn
        End Get
    End Property
    
    Public ReadOnly Property BIBL_LETTERADDEDColumn As ObroFen.Data.Generic.ModelColumn(Of DateTime, DateTime)
        Get
            Return _BIBL_LETTERADDEDColumn
        End Get
    End Property
    
    Public ReadOnly Property BIBL_PATTERNColumn As ObroFen.Data.Generic.ModelColumn(Of Int16, Int16)
        Get
            Return _BIBL_PATTERNColumn
        End Get
    End Property
    
    Public ReadOnly Property BIBL_PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _BIBL_PKEYColumn
        End Get
    End Property
    
    ''' <summary>
    ''' These accessors are for the BIBLDS-backed columns. BIBLRowView uses them to reach the
    ''' child's VALUE columns through the view.
    ''' </summary>
    Public ReadOnly Property BIBLDS_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _BIBLDS_VALUEColumn
        End Get
    End Property
    
    Public ReadOnly Property BIBLDS_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _BIBLDS_VALUEDBColumn
        End Get
    End Property
    
    Public ReadOnly Property BIBLDS_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _BIBLDS_VALUEFICColumn
        End Get
    End Property
    
    Public ReadOnly Property BIBLDS_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _BIBLDS_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    
    Public ReadOnly Property BIBLDS_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _BIBLDS_VALUEQMODEColumn
        End Get
    End Property
#End Region
#End Region 'Properties

#Region " New Protected "
        ''' <summary>
        ''' Wraps an inner table row in a BIBLRowView bound to this view. The DirectCast requires
        ''' the inner row to be a BIBLTable.BIBLRow; any other row type throws an
        ''' InvalidCastException.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New BIBLRowView(Me, DirectCast(innerRow, BIBLTable.BIBLRow))
        End Function
#End Region

#Region " RowType "
        ''' <summary>
        ''' Reports BIBLRowView as the row type, which is the type NewRow creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(BIBLRowView)
            End Get
        End Property
#End Region

#Region " Types "
#Region " BIBLTable "
        ''' <summary>
        ''' Typed model table for BIBL. It holds the nine main columns and nests the BIBLRow type.
        ''' When built for a document, it also creates sixteen child tables and the relations from
        ''' its PKEY to their REFPKEY.
        ''' </summary>
        Public Class BIBLTable : Inherits ObroFen.Data.Specialized.ModelTable

#Region " Columns "
            ''' <summary>
            ''' The column objects are ReadOnly fields assigned only in the constructors. BIBLRow
            ''' reaches them by casting its container, so every row addresses the column instances
            ''' of the table that owns it.
            ''' </summary>
            Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly BEZEICHNUNGColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly BIBLDSCOMMENTColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly BIBLDATEColumn As ObroFen.Data.Generic.ModelColumn(Of DateTime)
            Public ReadOnly PATTERNColumn As ObroFen.Data.Generic.ModelColumn(Of Int16)
            Public ReadOnly LETTERADDEDColumn As ObroFen.Data.Generic.ModelColumn(Of DateTime)
            Public ReadOnly FAMILYCHANGEDColumn As ObroFen.Data.Generic.ModelColumn(Of DateTime)
            Public ReadOnly LEGALADDEDColumn As ObroFen.Data.Generic.ModelColumn(Of DateTime)
            Public ReadOnly INPADOCFAMILYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
#End Region 'Columns

#Region " Constructors "
            ''' <summary>
            ''' Parameterless constructor used by Clone. It declares and adds the columns and calls
            ''' InitClass. Unlike the document constructor, it creates no child tables and no
            ''' relations.
            ''' </summary>
            Protected Sub New()
                MyBase.New("BIBL")
                ' columns
                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                BEZEICHNUNGColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("BEZEICHNUNG")
                BIBLDSCOMMENTColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("BIBLDSCOMMENT")
                BIBLDATEColumn = New ObroFen.Data.Generic.ModelColumn(Of DateTime)("BIBLDATE")
                PATTERNColumn = New ObroFen.Data.Generic.ModelColumn(Of Int16)("PATTERN")
                LETTERADDEDColumn = New ObroFen.Data.Generic.ModelColumn(Of DateTime)("LETTERADDED")
                FAMILYCHANGEDColumn = New ObroFen.Data.Generic.ModelColumn(Of DateTime)("FAMILYCHANGED")
                LEGALADDEDColumn = New ObroFen.Data.Generic.ModelColumn(Of DateTime)("LEGALADDED")
                INPADOCFAMILYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("INPADOCFAMILY")
                ' AddColumns adds the field values, so it must follow the assignments above;
                ' before them every column field is still Nothing.
                AddColumns()
                ' InitClass is called only after the columns are in place.
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Document constructor. It creates the same columns as the parameterless one, then the
            ''' child tables, then the sixteen relations, and finally calls InitClass. That order is
            ''' required: relations need both sides' columns to exist.
            ''' </summary>
            Public Sub New(ByVal document As BIBLDocument)
                MyBase.New("BIBL", document)
                ' columns
                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                BEZEICHNUNGColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("BEZEICHNUNG")
                BIBLDSCOMMENTColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("BIBLDSCOMMENT")
                BIBLDATEColumn = New ObroFen.Data.Generic.ModelColumn(Of DateTime)("BIBLDATE")
                PATTERNColumn = New ObroFen.Data.Generic.ModelColumn(Of Int16)("PATTERN")
                LETTERADDEDColumn = New ObroFen.Data.Generic.ModelColumn(Of DateTime)("LETTERADDED")
                FAMILYCHANGEDColumn = New ObroFen.Data.Generic.ModelColumn(Of DateTime)("FAMILYCHANGED")
                LEGALADDEDColumn = New ObroFen.Data.Generic.ModelColumn(Of DateTime)("LEGALADDED")
                INPADOCFAMILYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("INPADOCFAMILY")
                AddColumns()
                ' The child tables must exist before the relations below. Each CreateRelation
                ' looks up the child's REFPKEY column by table name through Me.Column.
                CreateChildTables()

                ' Each relation ties this table's PKEY to a child table's REFPKEY and is named
                ' BIBL_ followed by the child's name; all sixteen pass True as the last argument.
                ' The accessors on BIBLRow do not walk these relations; they query an index on the
                ' child's REFPKEY column directly.
                CreateRelation("BIBL_BIBLST01", Me.Columns.Column("PKEY"), Me.Column("BIBLST01", "REFPKEY"), True)
                CreateRelation("BIBL_BIBLST06", Me.Columns.Column("PKEY"), Me.Column("BIBLST06", "REFPKEY"), True)
                CreateRelation("BIBL_BIBLST05", Me.Columns.Column("PKEY"), Me.Column("BIBLST05", "REFPKEY"), True)
                CreateRelation("BIBL_BIBLST09", Me.Columns.Column("PKEY"), Me.Column("BIBLST09", "REFPKEY"), True)
                CreateRelation("BIBL_BIBLST02", Me.Columns.Column("PKEY"), Me.Column("BIBLST02", "REFPKEY"), True)
                CreateRelation("BIBL_BIBLST04", Me.Columns.Column("PKEY"), Me.Column("BIBLST04", "REFPKEY"), True)
                CreateRelation("BIBL_BIBLST03", Me.Columns.Column("PKEY"), Me.Column("BIBLST03", "REFPKEY"), True)
                CreateRelation("BIBL_BIBLST10", Me.Columns.Column("PKEY"), Me.Column("BIBLST10", "REFPKEY"), True)
                CreateRelation("BIBL_BIBLST08", Me.Columns.Column("PKEY"), Me.Column("BIBLST08", "REFPKEY"), True)
                CreateRelation("BIBL_BIBLST07", Me.Columns.Column("PKEY"), Me.Column("BIBLST07", "REFPKEY"), True)
                ' USERDATZUIDBER, USERDATAENIDBER and BIBLDS are declared exactly like the list
                ' children. Only BIBLRow treats them as single rows, by reading the first match.
                CreateRelation("BIBL_USERDATZUIDBER", Me.Columns.Column("PKEY"), Me.Column("USERDATZUIDBER", "REFPKEY"), True)
                CreateRelation("BIBL_USERDATAENIDBER", Me.Columns.Column("PKEY"), Me.Column("USERDATAENIDBER", "REFPKEY"), True)
                CreateRelation("BIBL_FEGRUBER", Me.Columns.Column("PKEY"), Me.Column("FEGRUBER", "REFPKEY"), True)
                CreateRelation("BIBL_GRUPPENIDBER", Me.Columns.Column("PKEY"), Me.Column("GRUPPENIDBER", "REFPKEY"), True)
                CreateRelation("BIBL_BIBLDS", Me.Columns.Column("PKEY"), Me.Column("BIBLDS", "REFPKEY"), True)
                ' The child table name starts with an underscore, so the relation name contains
                ' two underscores in a row.
                CreateRelation("BIBL__RELA_RELA", Me.Columns.Column("PKEY"), Me.Column("_RELA_RELA", "REFPKEY"), True)
                ' InitClass runs last, once columns, child tables and relations all exist.
                Me.InitClass()
            End Sub

#End Region 'Constructors

#Region " Clone "
            ''' <summary>
            ''' Cloning starts from a table made by the protected parameterless constructor and
            ''' passes it to InitClone. That starting table has no child tables or relations of its
            ''' own.
            ''' </summary>
            Public Overloads Overrides Function Clone() As ObroFen.Data.ModelTable
                Return Me.InitClone(New BIBLTable)
            End Function
#End Region

#Region " AddColumns "
            ''' <summary>
            ''' Adds the nine columns in declaration order, PKEY first. This table order differs
            ''' from the alphabetical order BIBLView.CreateColumns uses for its view columns.
            ''' </summary>
            Protected Sub AddColumns()
                Me.Columns.Add(PKEYColumn)
                Me.Columns.Add(BEZEICHNUNGColumn)
                Me.Columns.Add(BIBLDSCOMMENTColumn)
                Me.Columns.Add(BIBLDATEColumn)
                Me.Columns.Add(PATTERNColumn)
                Me.Columns.Add(LETTERADDEDColumn)
                Me.Columns.Add(FAMILYCHANGEDColumn)
                Me.Columns.Add(LEGALADDEDColumn)
                Me.Columns.Add(INPADOCFAMILYColumn)
            End Sub
#End Region 'AddColumns

#Region " CreateChildTables "
            ''' <summary>
            ''' Creates the sixteen child tables, each constructed with this table as parent. The
            ''' locals are never read again, yet the relations built next find each child by name,
            ''' so the child constructors must make them reachable from this table. BIBLDS,
            ''' USERDATZUIDBER and USERDATAENIDBER are nested in BIBLView; the others come from
            ''' their own view classes.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                Dim CHILDTABLE1 As New BIBLST01View.BIBLST01Table(Me)
                Dim CHILDTABLE2 As New BIBLST06View.BIBLST06Table(Me)
                Dim CHILDTABLE3 As New BIBLST05View.BIBLST05Table(Me)
                Dim CHILDTABLE4 As New BIBLST09View.BIBLST09Table(Me)
                Dim CHILDTABLE5 As New BIBLST02View.BIBLST02Table(Me)
                Dim CHILDTABLE6 As New BIBLST04View.BIBLST04Table(Me)
                Dim CHILDTABLE7 As New BIBLST03View.BIBLST03Table(Me)
                Dim CHILDTABLE8 As New BIBLST10View.BIBLST10Table(Me)
                Dim CHILDTABLE9 As New BIBLST08View.BIBLST08Table(Me)
                Dim CHILDTABLE10 As New BIBLST07View.BIBLST07Table(Me)
                ' USERDATZUIDBERTable and USERDATAENIDBERTable need no qualifier because they are
                ' nested in BIBLView, the same outer class as this table.
                Dim CHILDTABLE11 As New USERDATZUIDBERTable(Me)
                Dim CHILDTABLE12 As New USERDATAENIDBERTable(Me)
                Dim CHILDTABLE13 As New FEGRUBERView.FEGRUBERTable(Me)
                Dim CHILDTABLE14 As New GRUPPENIDBERView.GRUPPENIDBERTable(Me)
                ' This is the same BIBLDS table type that BIBLView.CreateColumns casts to when it
                ' binds the BIBLDS_ columns.
                Dim CHILDTABLE15 As New BIBLDSTable(Me)
                Dim CHILDTABLE16 As New _RELA_RELAView._RELA_RELATable(Me)
            End Sub
#End Region 'CreateChildTables

#Region " CreateView "
            ''' <summary>
            ''' Ignores both arguments and returns a view over this table. Any parent relation or
            ''' parent row passed in has no effect on the view produced.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                Return New BIBLView(Me)
            End Function
#End Region

#Region " InitRow "
            ''' <summary>
            ''' Gives a new main row the shared InitialPrimaryKeyValue as its primary key before it
            ''' is returned. The child tables in this file use each row's RowIdentifier instead.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(Me.PrimaryKeyColumn) = ObroFen.Data.Specialized.ModelTable.InitialPrimaryKeyValue
                Return result
            End Function
#End Region

#Region " NewRow "
            ''' <summary>
            ''' Creates a BIBLRow and sets its key through InitRow, but does not add it to the
            ''' table. The child accessors show the pattern callers follow: NewRow, fill the row,
            ''' then AddRow.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New BIBLRow(Me))
            End Function
#End Region

#Region " RowType "
            ''' <summary>
            ''' Row type reported for this table, the same type NewRow creates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(BIBLRow)
                End Get
            End Property
#End Region

#Region " TableKind "
            ''' <summary>
            ''' Marks BIBL as a basic table. Every child table defined in this file reports
            ''' ChildTable.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.BasicTable
                End Get
            End Property
#End Region

#Region " BIBLRow "
            ''' <summary>
            ''' Typed row of BIBL. Besides its own columns, it exposes each child table. List-shaped
            ''' children are reached by position, with optional creation of missing rows, and as a
            ''' sequence. Single-valued children are reached through properties that create the
            ''' child row when none exists.
            ''' </summary>
            Public Class BIBLRow : Inherits ObroFen.Data.ModelRow

#Region " Constructor "
                Public Sub New(ByVal table As BIBLTable)
                    MyBase.New(table)
                End Sub
#End Region 'Constructor

#Region " Properties "
#Region " Columns "
    ''' <summary>
    ''' Each column property casts _container to BIBLTable and goes through the typed Get and Set,
    ''' so the row must belong to a BIBLTable. PKEY is also the value every child accessor below
    ''' filters on, so it should be set before child rows are created.
    ''' </summary>
    Public Property PKEY() As String
        Get
            Return Me.Get(Of String)(DirectCast(_container, BIBLTable).PKEYColumn)
        End Get
        Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, BIBLTable).PKEYColumn, value)
        End Set
    End Property

    ''' <summary>
    ''' Same cast-and-delegate pattern as PKEY, for the BEZEICHNUNG column.
    ''' </summary>
    Public Property BEZEICHNUNG() As String
        Get
            Return Me.Get(Of String)(DirectCast(_container, BIBLTable).BEZEICHNUNGColumn)
        End Get
        Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, BIBLTable).BEZEICHNUNGColumn, value)
        End Set
    End Property

    Public Property BIBLDSCOMMENT() As String
        Get
            Return Me.Get(Of String)(DirectCast(_container, BIBLTable).BIBLDSCOMMENTColumn)
        End Get
        Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, BIBLTable).BIBLDSCOMMENTColumn, value)
        End Set
    End Property

    ''' <summary>
    ''' BIBLDATE and the other date properties are the value type DateTime, so they cannot return
    ''' Nothing. What Get yields for an unset cell is left to the base row class.
    ''' </summary>
    Public Property BIBLDATE() As DateTime
        Get
            Return Me.Get(Of DateTime)(DirectCast(_container, BIBLTable).BIBLDATEColumn)
        End Get
        Set(ByVal value As DateTime)
            Me.Set(Of DateTime)(DirectCast(_container, BIBLTable).BIBLDATEColumn, value)
        End Set
    End Property

    ''' <summary>
    ''' PATTERN is a 16-bit integer. The setter accepts only -32768 to 32767, and a larger Integer
    ''' must be narrowed explicitly by the caller.
    ''' </summary>
    Public Property PATTERN() As Int16
        Get
            Return Me.Get(Of Int16)(DirectCast(_container, BIBLTable).PATTERNColumn)
        End Get
        Set(ByVal value As Int16)
            Me.Set(Of Int16)(DirectCast(_container, BIBLTable).PATTERNColumn, value)
        End Set
    End Property

    Public Property LETTERADDED() As DateTime
        Get
            Return Me.Get(Of DateTime)(DirectCast(_container, BIBLTable).LETTERADDEDColumn)
        End Get
        Set(ByVal value As DateTime)
            Me.Set(Of DateTime)(DirectCast(_container, BIBLTable).LETTERADDEDColumn, value)
        End Set
    End Property

    Public Property FAMILYCHANGED() As DateTime
        Get
            Return Me.Get(Of DateTime)(DirectCast(_container, BIBLTable).FAMILYCHANGEDColumn)
        End Get
        Set(ByVal value As DateTime)
            Me.Set(Of DateTime)(DirectCast(_container, BIBLTable).FAMILYCHANGEDColumn, value)
        End Set
    End Property

    Public Property LEGALADDED() As DateTime
        Get
            Return Me.Get(Of DateTime)(DirectCast(_container, BIBLTable).LEGALADDEDColumn)
        End Get
        Set(ByVal value As DateTime)
            Me.Set(Of DateTime)(DirectCast(_container, BIBLTable).LEGALADDEDColumn, value)
        End Set
    End Property

    ''' <summary>
    ''' INPADOCFAMILY is a plain string column with no child table behind it.
    ''' </summary>
    Public Property INPADOCFAMILY() As String
        Get
            Return Me.Get(Of String)(DirectCast(_container, BIBLTable).INPADOCFAMILYColumn)
        End Get
        Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, BIBLTable).INPADOCFAMILYColumn, value)
        End Set
    End Property
#End Region

#Region " Child Tables "

    ''' <summary>
    ''' Default property, so row(i) with no property name resolves here and returns the i-th
    ''' BIBLST01 child of this row. If fewer than rowIndex + 1 children match and ensureRow is
    ''' False, the result is Nothing. With ensureRow True, rows are appended until that position
    ''' exists, and the last one made is returned. Example: with two matches, rowIndex 4 and
    ''' ensureRow True, it creates three rows with IDX 2, 3 and 4 and returns the one with IDX 4.
    ''' </summary>
    Default Public ReadOnly Property BIBLST01_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As BIBLST01View.BIBLST01Table.BIBLST01Row
        Get
            ' The child table is fetched by name and cast, so the name must map to a
            ' BIBLST01Table.
            Dim CHILDTABLE As BIBLST01View.BIBLST01Table = DirectCast(Me.GetSafeChildTableProperties("BIBLST01"), BIBLST01View.BIBLST01Table)
            ' The index is requested on every call with REFPKEY as its only key column; Rows(PKEY)
            ' narrows it to this parent's children.
            Dim SORTEDROWS As ObroFen.Data.Collections.ModelRowCollection = CHILDTABLE.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {CHILDTABLE.REFPKEYColumn}).Rows(PKEY)
            Dim Result As BIBLST01View.BIBLST01Table.BIBLST01Row
            ' A negative rowIndex also takes this branch, because Count is never below zero, and
            ' it is passed to the collection indexer unchanged.
            If SORTEDROWS.Count > rowIndex Then
                Result = DirectCast(SORTEDROWS(rowIndex), BIBLST01View.BIBLST01Table.BIBLST01Row)
            Else
                If ensureRow Then
                    ' The loop ends only if SORTEDROWS.Count rises after each AddRow. It therefore
                    ' relies on the fetched collection seeing rows added to the child table under
                    ' this PKEY, and each pass adds exactly one row.
                    While SORTEDROWS.Count <= rowIndex
                        Result = DirectCast(CHILDTABLE.NewRow(), BIBLST01View.BIBLST01Table.BIBLST01Row)
                        ' The new child key is a GUID in format N, 32 hexadecimal digits with no
                        ' hyphens. It replaces the key InitRow gave the row.
                        Result.PKEY = System.Guid.NewGuid().ToString("N")
                        ' REFPKEY is set before AddRow so the new row matches this parent's filter
                        ' and counts toward SORTEDROWS.
                        Result.REFPKEY = PKEY
                        ' IDX takes the count from before the add. Rows appended here are numbered
                        ' 0, 1, 2 and onward in the order they are created.
                        Result.IDX = SORTEDROWS.Count
                        CHILDTABLE.AddRow(Result)
                    End While
                Else
                    ' No row is created when ensureRow is False, which is how getters read a
                    ' position without side effects.
                    Result = Nothing
                End If
            End If
            Return Result
        End Get
    End Property
    ''' <summary>
    ''' Returns this parent's BIBLST01 children as a typed sequence without creating any rows. When
    ''' no child matches, the sequence is empty.
    ''' </summary>
    Public ReadOnly Property BIBLST01_Rows() As IEnumerable(Of BIBLST01View.BIBLST01Table.BIBLST01Row)
        Get
            Dim CHILDTABLE As BIBLST01View.BIBLST01Table = DirectCast(Me.GetSafeChildTableProperties("BIBLST01"), BIBLST01View.BIBLST01Table)
            Dim SORTEDROWS As ObroFen.Data.Collections.ModelRowCollection = CHILDTABLE.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {CHILDTABLE.REFPKEYColumn}).Rows(PKEY)
            Return SORTEDROWS.AsEnumerable(Of BIBLST01View.BIBLST01Table.BIBLST01Row)()
        End Get
    End Property



    ''' <summary>
    ''' Same positional lookup and fill-up as BIBLST01_Row, for the BIBLST06 child table; only
    ''' BIBLST01_Row is the default property. With no match and ensureRow True, rowIndex 0 creates
    ''' one row with IDX 0.
    ''' </summary>
    Public ReadOnly Property BIBLST06_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As BIBLST06View.BIBLST06Table.BIBLST06Row
        Get
            Dim CHILDTABLE As BIBLST06View.BIBLST06Table = DirectCast(Me.GetSafeChildTableProperties("BIBLST06"), BIBLST06View.BIBLST06Table)
            Dim SORTEDROWS As ObroFen.Data.Collections.ModelRowCollection = CHILDTABLE.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {CHILDTABLE.REFPKEYColumn}).Rows(PKEY)
            Dim Result As BIBLST06View.BIBLST06Table.BIBLST06Row
            If SORTEDROWS.Count > rowIndex Then
                Result = DirectCast(SORTEDROWS(rowIndex), BIBLST06View.BIBLST06Table.BIBLST06Row)
            Else
                If ensureRow Then
                    While SORTEDROWS.Count <= rowIndex
                        ' The created row comes from the child table's own NewRow, so its initial
                        ' key is whatever that table's InitRow sets, before the GUID overwrites
                        ' it.
                        Result = DirectCast(CHILDTABLE.NewRow(), BIBLST06View.BIBLST06Table.BIBLST06Row)
                        Result.PKEY = System.Guid.NewGuid().ToString("N")
                        Result.REFPKEY = PKEY
                        Result.IDX = SORTEDROWS.Count
                        CHILDTABLE.AddRow(Result)
                    End While
                Else
                    Result = Nothing
                End If
            End If
            Return Result
        End Get
    End Property
    ''' <summary>
    ''' Typed sequence of this row's BIBLST06 children; it never creates rows.
    ''' </summary>
    Public ReadOnly Property BIBLST06_Rows() As IEnumerable(Of BIBLST06View.BIBLST06Table.BIBLST06Row)
        Get
            Dim CHILDTABLE As BIBLST06View.BIBLST06Table = DirectCast(Me.GetSafeChildTableProperties("BIBLST06"), BIBLST06View.BIBLST06Table)
            Dim SORTEDROWS As ObroFen.Data.Collections.ModelRowCollection = CHILDTABLE.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {CHILDTABLE.REFPKEYColumn}).Rows(PKEY)
            Return SORTEDROWS.AsEnumerable(Of BIBLST06View.BIBLST06Table.BIBLST06Row)()
        End Get
    End Property




    ''' <summary>
    ''' Positional accessor for BIBLST05 with the same rules: an existing row by position, Nothing
    ''' past the end, or rows appended up to rowIndex when ensureRow is True.
    ''' </summary>
    Public ReadOnly Property BIBLST05_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As BIBLST05View.BIBLST05Table.BIBLST05Row
        Get
            Dim CHILDTABLE As BIBLST05View.BIBLST05Table = DirectCast(Me.GetSafeChildTableProperties("BIBLST05"), BIBLST05View.BIBLST05Table)
            Dim SORTEDROWS As ObroFen.Data.Collections.ModelRowCollection = CHILDTABLE.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {CHILDTABLE.REFPKEYColumn}).Rows(PKEY)
            Dim Result As BIBLST05View.BIBLST05Table.BIBLST05Row
            If SORTEDROWS.Count > rowIndex Then
                Result = DirectCast(SORTEDROWS(rowIndex), BIBLST05View.BIBLST05Table.BIBLST05Row)
            Else
                If ensureRow Then
                    While SORTEDROWS.Count <= rowIndex
                        Result = DirectCast(CHILDTABLE.NewRow(), BIBLST05View.BIBLST05Table.BIBLST05Row)
                        Result.PKEY = System.Guid.NewGuid().ToString("N")
                        Result.REFPKEY = PKEY
                        ' IDX numbering continues from the current match count, so an existing
                        ' list of three gets its next row at IDX 3.
                        Result.IDX = SORTEDROWS.Count
                        CHILDTABLE.AddRow(Result)
                    End While
                Else
                    Result = Nothing
                End If
            End If
            Return Result
        End Get
    End Property
    ''' <summary>
    ''' BIBLST05 children of this row as a sequence; nothing is added.
    ''' </summary>
    Public ReadOnly Property BIBLST05_Rows() As IEnumerable(Of BIBLST05View.BIBLST05Table.BIBLST05Row)
        Get
            Dim CHILDTABLE As BIBLST05View.BIBLST05Table = DirectCast(Me.GetSafeChildTableProperties("BIBLST05"), BIBLST05View.BIBLST05Table)
            Dim SORTEDROWS As ObroFen.Data.Collections.ModelRowCollection = CHILDTABLE.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {CHILDTABLE.REFPKEYColumn}).Rows(PKEY)
            Return SORTEDROWS.AsEnumerable(Of BIBLST05View.BIBLST05Table.BIBLST05Row)()
        End Get
    End Property




    ''' <summary>
    ''' Positional accessor for BIBLST09. Passing ensureRow True with rowIndex equal to the current
    ''' count adds exactly one row.
    ''' </summary>
    Public ReadOnly Property BIBLST09_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As BIBLST09View.BIBLST09Table.BIBLST09Row
        Get
            Dim CHILDTABLE As BIBLST09View.BIBLST09Table = DirectCast(Me.GetSafeChildTableProperties("BIBLST09"), BIBLST09View.BIBLST09Table)
            Dim SORTEDROWS As ObroFen.Data.Collections.ModelRowCollection = CHILDTABLE.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {CHILDTABLE.REFPKEYColumn}).Rows(PKEY)
            Dim Result As BIBLST09View.BIBLST09Table.BIBLST09Row
            If SORTEDROWS.Count > rowIndex Then
                Result = DirectCast(SORTEDROWS(rowIndex), BIBLST09View.BIBLST09Table.BIBLST09Row)
            Else
                If ensureRow Then
                    While SORTEDROWS.Count <= rowIndex
                        Result = DirectCast(CHILDTABLE.NewRow(), BIBLST09View.BIBLST09Table.BIBLST09Row)
                        Result.PKEY = System.Guid.NewGuid().ToString("N")
                        Result.REFPKEY = PKEY
                        Result.IDX = SORTEDROWS.Count
                        CHILDTABLE.AddRow(Result)
                    End While
                Else
                    Result = Nothing
                End If
            End If
            Return Result
        End Get
    End Property
    ''' <summary>
    ''' BIBLST09 children of this row, read-only.
    ''' </summary>
    Public ReadOnly Property BIBLST09_Rows() As IEnumerable(Of BIBLST09View.BIBLST09Table.BIBLST09Row)
        Get
            Dim CHILDTABLE As BIBLST09View.BIBLST09Table = DirectCast(Me.GetSafeChildTableProperties("BIBLST09"), BIBLST09View.BIBLST09Table)
            Dim SORTEDROWS As ObroFen.Data.Collections.ModelRowCollection = CHILDTABLE.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {CHILDTABLE.REFPKEYColumn}).Rows(PKEY)
            Return SORTEDROWS.AsEnumerable(Of BIBLST09View.BIBLST09Table.BIBLST09Row)()
        End Get
    End Property




    ''' <summary>
    ''' Positional accessor for BIBLST02 with the same lookup and fill-up as the other BIBLST
    ''' accessors.
    ''' </summary>
    Public ReadOnly Property BIBLST02_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As BIBLST02View.BIBLST02Table.BIBLST02Row
        Get
            Dim CHILDTABLE As BIBLST02View.BIBLST02Table = DirectCast(Me.GetSafeChildTableProperties("BIBLST02"), BIBLST02View.BIBLST02Table)
            Dim SORTEDROWS As ObroFen.Data.Collections.ModelRowCollection = CHILDTABLE.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {CHILDTABLE.REFPKEYColumn}).Rows(PKEY)
            Dim Result As BIBLST02View.BIBLST02Table.BIBLST02Row
            If SORTEDROWS.Count > rowIndex Then
                Result = DirectCast(SORTEDROWS(rowIndex), BIBLST02View.BIBLST02Table.BIBLST02Row)
            Else
                If ensureRow Then
                    While SORTEDROWS.Count <= rowIndex
                        Result = DirectCast(CHILDTABLE.NewRow(), BIBLST02View.BIBLST02Table.BIBLST02Row)
                        Result.PKEY = System.Guid.NewGuid().ToString("N")
                        ' The parent's PKEY is copied as a value, so a new row keeps this key even
                        ' if PKEY changes afterwards.
                        Result.REFPKEY = PKEY
                        Result.IDX = SORTEDROWS.Count
                        CHILDTABLE.AddRow(Result)
                    End While
                Else
                    Result = Nothing
                End If
            End If
            Return Result
        End Get
    End Property
    ''' <summary>
    ''' BIBLST02 children of this row as a typed sequence.
    ''' </summary>
    Public ReadOnly Property BIBLST02_Rows() As IEnumerable(Of BIBLST02View.BIBLST02Table.BIBLST02Row)
        Get
            Dim CHILDTABLE As BIBLST02View.BIBLST02Table = DirectCast(Me.GetSafeChildTableProperties("BIBLST02"), BIBLST02View.BIBLST02Table)
            Dim SORTEDROWS As ObroFen.Data.Collections.ModelRowCollection = CHILDTABLE.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {CHILDTABLE.REFPKEYColumn}).Rows(PKEY)
            Return SORTEDROWS.AsEnumerable(Of BIBLST02View.BIBLST02Table.BIBLST02Row)()
        End Get
    End Property




    ''' <summary>
    ''' Positional accessor for BIBLST04. With ensureRow False, it is a pure read that returns
    ''' Nothing past the last match.
    ''' </summary>
    Public ReadOnly Property BIBLST04_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As BIBLST04View.BIBLST04Table.BIBLST04Row
        Get
            Dim CHILDTABLE As BIBLST04View.BIBLST04Table = DirectCast(Me.GetSafeChildTableProperties("BIBLST04"), BIBLST04View.BIBLST04Table)
            Dim SORTEDROWS As ObroFen.Data.Collections.ModelRowCollection = CHILDTABLE.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {CHILDTABLE.REFPKEYColumn}).Rows(PKEY)
            Dim Result As BIBLST04View.BIBLST04Table.BIBLST04Row
            If SORTEDROWS.Count > rowIndex Then
                Result = DirectCast(SORTEDROWS(rowIndex), BIBLST04View.BIBLST04Table.BIBLST04Row)
            Else
                If ensureRow Then
                    While SORTEDROWS.Count <= rowIndex
                        Result = DirectCast(CHILDTABLE.NewRow(), BIBLST04View.BIBLST04Table.BIBLST04Row)
                        Result.PKEY = System.Guid.NewGuid().ToString("N")
                        Result.REFPKEY = PKEY
                        Result.IDX = SORTEDROWS.Count
                        CHILDTABLE.AddRow(Result)
                    End While
                Else
                    Result = Nothing
                End If
            End If
            Return Result
        End Get
    End Property
    ''' <summary>
    ''' BIBLST04 children of this row, with no creation.
    ''' </summary>
    Public ReadOnly Property BIBLST04_Rows() As IEnumerable(Of BIBLST04View.BIBLST04Table.BIBLST04Row)
        Get
            Dim CHILDTABLE As BIBLST04View.BIBLST04Table = DirectCast(Me.GetSafeChildTableProperties("BIBLST04"), BIBLST04View.BIBLST04Table)
            Dim SORTEDROWS As ObroFen.Data.Collections.ModelRowCollection = CHILDTABLE.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {CHILDTABLE.REFPKEYColumn}).Rows(PKEY)
            Return SORTEDROWS.AsEnumerable(Of BIBLST04View.BIBLST04Table.BIBLST04Row)()
        End Get
    End Property




    ''' <summary>
    ''' Positional accessor for BIBLST03. Missing positions are filled with rows that carry only a
    ''' GUID key, this REFPKEY and an IDX.
    ''' </summary>
    Public ReadOnly Property BIBLST03_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As BIBLST03View.BIBLST03Table.BIBLST03Row
        Get
            Dim CHILDTABLE As BIBLST03View.BIBLST03Table = DirectCast(Me.GetSafeChildTableProperties("BIBLST03"), BIBLST03View.BIBLST03Table)
            Dim SORTEDROWS As ObroFen.Data.Collections.ModelRowCollection = CHILDTABLE.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {CHILDTABLE.REFPKEYColumn}).Rows(PKEY)
            Dim Result As BIBLST03View.BIBLST03Table.BIBLST03Row
            If SORTEDROWS.Count > rowIndex Then
                Result = DirectCast(SORTEDROWS(rowIndex), BIBLST03View.BIBLST03Table.BIBLST03Row)
            Else
                If ensureRow Then
                    While SORTEDROWS.Count <= rowIndex
                        Result = DirectCast(CHILDTABLE.NewRow(), BIBLST03View.BIBLST03Table.BIBLST03Row)
                        Result.PKEY = System.Guid.NewGuid().ToString("N")
                        Result.REFPKEY = PKEY
                        Result.IDX = SORTEDROWS.Count
                        CHILDTABLE.AddRow(Result)
                    End While
                Else
                    Result = Nothing
                End If
            End If
            Return Result
        End Get
    End Property
    ''' <summary>
    ''' BIBLST03 children of this row as a typed sequence.
    ''' </summary>
    Public ReadOnly Property BIBLST03_Rows() As IEnumerable(Of BIBLST03View.BIBLST03Table.BIBLST03Row)
        Get
            Dim CHILDTABLE As BIBLST03View.BIBLST03Table = DirectCast(Me.GetSafeChildTableProperties("BIBLST03"), BIBLST03View.BIBLST03Table)
            Dim SORTEDROWS As ObroFen.Data.Collections.ModelRowCollection = CHILDTABLE.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {CHILDTABLE.REFPKEYColumn}).Rows(PKEY)
            Return SORTEDROWS.AsEnumerable(Of BIBLST03View.BIBLST03Table.BIBLST03Row)()
        End Get
    End Property




    ''' <summary>
    ''' Positional accessor for BIBLST10. Example: one existing match and rowIndex 1 with ensureRow
    ''' True adds one row with IDX 1.
    ''' </summary>
    Public ReadOnly Property BIBLST10_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As BIBLST10View.BIBLST10Table.BIBLST10Row
        Get
            Dim CHILDTABLE As BIBLST10View.BIBLST10Table = DirectCast(Me.GetSafeChildTableProperties("BIBLST10"), BIBLST10View.BIBLST10Table)
            Dim SORTEDROWS As ObroFen.Data.Collections.ModelRowCollection = CHILDTABLE.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {CHILDTABLE.REFPKEYColumn}).Rows(PKEY)
            Dim Result As BIBLST10View.BIBLST10Table.BIBLST10Row
            If SORTEDROWS.Count > rowIndex Then
                Result = DirectCast(SORTEDROWS(rowIndex), BIBLST10View.BIBLST10Table.BIBLST10Row)
            Else
                If ensureRow Then
                    While SORTEDROWS.Count <= rowIndex
                        Result = DirectCast(CHILDTABLE.NewRow(), BIBLST10View.BIBLST10Table.BIBLST10Row)
                        Result.PKEY = System.Guid.NewGuid().ToString("N")
                        Result.REFPKEY = PKEY
                        Result.IDX = SORTEDROWS.Count
                        CHILDTABLE.AddRow(Result)
                    End While
                Else
                    Result = Nothing
                End If
            End If
            Return Result
        End Get
    End Property
    ''' <summary>
    ''' BIBLST10 children of this row; reading the sequence adds nothing.
    ''' </summary>
    Public ReadOnly Property BIBLST10_Rows() As IEnumerable(Of BIBLST10View.BIBLST10Table.BIBLST10Row)
        Get
            Dim CHILDTABLE As BIBLST10View.BIBLST10Table = DirectCast(Me.GetSafeChildTableProperties("BIBLST10"), BIBLST10View.BIBLST10Table)
            Dim SORTEDROWS As ObroFen.Data.Collections.ModelRowCollection = CHILDTABLE.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {CHILDTABLE.REFPKEYColumn}).Rows(PKEY)
            Return SORTEDROWS.AsEnumerable(Of BIBLST10View.BIBLST10Table.BIBLST10Row)()
        End Get
    End Property




    ''' <summary>
    ''' Positional accessor for BIBLST08, following the same lookup-or-extend rules as BIBLST01_Row.
    ''' </summary>
    Public ReadOnly Property BIBLST08_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As BIBLST08View.BIBLST08Table.BIBLST08Row
        Get
            Dim CHILDTABLE As BIBLST08View.BIBLST08Table = DirectCast(Me.GetSafeChildTableProperties("BIBLST08"), BIBLST08View.BIBLST08Table)
            Dim SORTEDROWS As ObroFen.Data.Collections.ModelRowCollection = CHILDTABLE.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {CHILDTABLE.REFPKEYColumn}).Rows(PKEY)
            Dim Result As BIBLST08View.BIBLST08Table.BIBLST08Row
            If SORTEDROWS.Count > rowIndex Then
                Result = DirectCast(SORTEDROWS(rowIndex), BIBLST08View.BIBLST08Table.BIBLST08Row)
            Else
                If ensureRow Then
                    While SORTEDROWS.Count <= rowIndex
                        Result = DirectCast(CHILDTABLE.NewRow(), BIBLST08View.BIBLST08Table.BIBLST08Row)
                        Result.PKEY = System.Guid.NewGuid().ToString("N")
                        Result.REFPKEY = PKEY
                        Result.IDX = SORTEDROWS.Count
                        CHILDTABLE.AddRow(Result)
                    End While
                Else
                    Result = Nothing
                End If
            End If
            Return Result
        End Get
    End Property
    ''' <summary>
    ''' BIBLST08 children of this row as a typed sequence.
    ''' </summary>
    Public ReadOnly Property BIBLST08_Rows() As IEnumerable(Of BIBLST08View.BIBLST08Table.BIBLST08Row)
        Get
            Dim CHILDTABLE As BIBLST08View.BIBLST08Table = DirectCast(Me.GetSafeChildTableProperties("BIBLST08"), BIBLST08View.BIBLST08Table)
            Dim SORTEDROWS As ObroFen.Data.Collections.ModelRowCollection = CHILDTABLE.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {CHILDTABLE.REFPKEYColumn}).Rows(PKEY)
            Return SORTEDROWS.AsEnumerable(Of BIBLST08View.BIBLST08Table.BIBLST08Row)()
        End Get
    End Property




    ''' <summary>
    ''' Positional accessor for BIBLST07. The match order is the order SORTEDROWS returns, which is
    ''' not necessarily IDX order.
    ''' </summary>
    Public ReadOnly Property BIBLST07_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As BIBLST07View.BIBLST07Table.BIBLST07Row
        Get
            Dim CHILDTABLE As BIBLST07View.BIBLST07Table = DirectCast(Me.GetSafeChildTableProperties("BIBLST07"), BIBLST07View.BIBLST07Table)
            Dim SORTEDROWS As ObroFen.Data.Collections.ModelRowCollection = CHILDTABLE.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {CHILDTABLE.REFPKEYColumn}).Rows(PKEY)
            Dim Result As BIBLST07View.BIBLST07Table.BIBLST07Row
            If SORTEDROWS.Count > rowIndex Then
                Result = DirectCast(SORTEDROWS(rowIndex), BIBLST07View.BIBLST07Table.BIBLST07Row)
            Else
                If ensureRow Then
                    While SORTEDROWS.Count <= rowIndex
                        Result = DirectCast(CHILDTABLE.NewRow(), BIBLST07View.BIBLST07Table.BIBLST07Row)
                        Result.PKEY = System.Guid.NewGuid().ToString("N")
                        Result.REFPKEY = PKEY
                        Result.IDX = SORTEDROWS.Count
                        CHILDTABLE.AddRow(Result)
                    End While
                Else
                    Result = Nothing
                End If
            End If
            Return Result
        End Get
    End Property
    ''' <summary>
    ''' BIBLST07 children of this row; nothing is created.
    ''' </summary>
    Public ReadOnly Property BIBLST07_Rows() As IEnumerable(Of BIBLST07View.BIBLST07Table.BIBLST07Row)
        Get
            Dim CHILDTABLE As BIBLST07View.BIBLST07Table = DirectCast(Me.GetSafeChildTableProperties("BIBLST07"), BIBLST07View.BIBLST07Table)
            Dim SORTEDROWS As ObroFen.Data.Collections.ModelRowCollection = CHILDTABLE.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {CHILDTABLE.REFPKEYColumn}).Rows(PKEY)
            Return SORTEDROWS.AsEnumerable(Of BIBLST07View.BIBLST07Table.BIBLST07Row)()
        End Get
    End Property


    
    ''' <summary>
    ''' Single-row accessor for USERDATZUIDBER. It returns the first child matching this PKEY. If
    ''' none exists, it creates one with a GUID key and this PKEY as REFPKEY, adds it, and returns
    ''' it. Unlike the list accessors it never returns Nothing and sets no IDX, so merely reading it
    ''' on a row without that child adds a row to the child table.
    ''' </summary>
    Public ReadOnly Property USERDATZUIDBER_Row() As BIBLView.USERDATZUIDBERTable.USERDATZUIDBERRow
        Get
            Dim CHILDTABLE As BIBLView.USERDATZUIDBERTable = DirectCast(Me.GetSafeChildTableProperties("USERDATZUIDBER"), BIBLView.USERDATZUIDBERTable)
            Dim SORTEDROWS As ObroFen.Data.Collections.ModelRowCollection = CHILDTABLE.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {CHILDTABLE.REFPKEYColumn}).Rows(PKEY)
            Dim Result As BIBLView.USERDATZUIDBERTable.USERDATZUIDBERRow
            ' Only the first match is used. Any further rows with the same REFPKEY are ignored
            ' here and by Author.
            If SORTEDROWS.Count > 0 Then
                Result = DirectCast(SORTEDROWS(0), BIBLView.USERDATZUIDBERTable.USERDATZUIDBERRow)
            Else
                ' A missing child is created right away, with no ensureRow switch, so the property
                ' can never hand back Nothing.
                Result = DirectCast(CHILDTABLE.NewRow(), BIBLView.USERDATZUIDBERTable.USERDATZUIDBERRow)
                Result.PKEY = System.Guid.NewGuid().ToString("N")
                Result.REFPKEY = PKEY
                CHILDTABLE.AddRow(Result)
            End If
            Return Result
        End Get
    End Property
#End Region

    ''' <summary>
    ''' Author is VALUEDB of the USERDATZUIDBER child. Reading goes through USERDATZUIDBER_Row, so
    ''' even the getter creates the child row when it is missing.
    ''' </summary>
    Public Property Author() As String
        Get
            Return MyClass.USERDATZUIDBER_Row.VALUEDB
        End Get
        Set(ByVal value As String)
            With MyClass.USERDATZUIDBER_Row
                ' The write happens only when Compare.String reports a difference, so assigning
                ' the current value leaves the row untouched. On a change, VALUEDB and VALUE both
                ' get the new string. Author and Author_DESC then stay equal until VALUE is
                ' written some other way.
                If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                    .VALUEDB = value
                    .VALUE = value
                End If
            End With
        End Set
    End Property

    ''' <summary>
    ''' Returns VALUE of the same child row that Author reads. It can differ from Author when VALUE
    ''' was written without going through the Author setter.
    ''' </summary>
    Public ReadOnly Property Author_DESC() As String
        Get
            Return MyClass.USERDATZUIDBER_Row.VALUE
        End Get
    End Property
    
    ''' <summary>
    ''' Same create-on-read single-row accessor as USERDATZUIDBER_Row, for the USERDATAENIDBER
    ''' child.
    ''' </summary>
    Public ReadOnly Property USERDATAENIDBER_Row() As BIBLView.USERDATAENIDBERTable.USERDATAENIDBERRow
        Get
            Dim CHILDTABLE As BIBLView.USERDATAENIDBERTable = DirectCast(Me.GetSafeChildTableProperties("USERDATAENIDBER"), BIBLView.USERDATAENIDBERTable)
            Dim SORTEDROWS As ObroFen.Data.Collections.ModelRowCollection = CHILDTABLE.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {CHILDTABLE.REFPKEYColumn}).Rows(PKEY)
            Dim Result As BIBLView.USERDATAENIDBERTable.USERDATAENIDBERRow
            If SORTEDROWS.Count > 0 Then
                Result = DirectCast(SORTEDROWS(0), BIBLView.USERDATAENIDBERTable.USERDATAENIDBERRow)
            Else
                ' As with USERDATZUIDBER, the new row is added to the child table even if the
                ' caller only reads from it.
                Result = DirectCast(CHILDTABLE.NewRow(), BIBLView.USERDATAENIDBERTable.USERDATAENIDBERRow)
                Result.PKEY = System.Guid.NewGuid().ToString("N")
                Result.REFPKEY = PKEY
                CHILDTABLE.AddRow(Result)
            End If
            Return Result
        End Get
    End Property
#End Region

    ''' <summary>
    ''' LastModifiedBy works like Author but on the USERDATAENIDBER child. VALUEDB holds the value,
    ''' and the setter writes VALUEDB and VALUE together only when the new value differs.
    ''' </summary>
    Public Property LastModifiedBy() As String
        Get
            Return MyClass.USERDATAENIDBER_Row.VALUEDB
        End Get
        Set(ByVal value As String)
            With MyClass.USERDATAENIDBER_Row
                If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                    .VALUEDB = value
                    .VALUE = value
                End If
            End With
        End Set
    End Property

    ''' <summary>
    ''' VALUE of the USERDATAENIDBER child. It equals LastModifiedBy right after a change made
    ''' through that setter.
    ''' </summary>
    Public ReadOnly Property LastModifiedBy_DESC() As String
        Get
            Return MyClass.USERDATAENIDBER_Row.VALUE
        End Get
    End Property
    

#Region " Child Tables "

    ''' <summary>
    ''' Positional FEGRUBER accessor with the same rules as the BIBLST accessors: Nothing past the
    ''' end unless ensureRow is True, which appends rows numbered by IDX.
    ''' </summary>
    Public ReadOnly Property FEGRUBER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As FEGRUBERView.FEGRUBERTable.FEGRUBERRow
        Get
            Dim CHILDTABLE As FEGRUBERView.FEGRUBERTable = DirectCast(Me.GetSafeChildTableProperties("FEGRUBER"), FEGRUBERView.FEGRUBERTable)
            Dim SORTEDROWS As ObroFen.Data.Collections.ModelRowCollection = CHILDTABLE.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {CHILDTABLE.REFPKEYColumn}).Rows(PKEY)
            Dim Result As FEGRUBERView.FEGRUBERTable.FEGRUBERRow
            If SORTEDROWS.Count > rowIndex Then
                Result = DirectCast(SORTEDROWS(rowIndex), FEGRUBERView.FEGRUBERTable.FEGRUBERRow)
            Else
                If ensureRow Then
                    While SORTEDROWS.Count <= rowIndex
                        Result = DirectCast(CHILDTABLE.NewRow(), FEGRUBERView.FEGRUBERTable.FEGRUBERRow)
                        Result.PKEY = System.Guid.NewGuid().ToString("N")
                        Result.REFPKEY = PKEY
                        Result.IDX = SORTEDROWS.Count
                        CHILDTABLE.AddRow(Result)
                    End While
                Else
                    Result = Nothing
                End If
            End If
            Return Result
        End Get
    End Property
    ''' <summary>
    ''' FEGRUBER children of this row as a typed sequence, without creating rows.
    ''' </summary>
    Public ReadOnly Property FEGRUBER_Rows() As IEnumerable(Of FEGRUBERView.FEGRUBERTable.FEGRUBERRow)
        Get
            Dim CHILDTABLE As FEGRUBERView.FEGRUBERTable = DirectCast(Me.GetSafeChildTableProperties("FEGRUBER"), FEGRUBERView.FEGRUBERTable)
            Dim SORTEDROWS As ObroFen.Data.Collections.ModelRowCollection = CHILDTABLE.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {CHILDTABLE.REFPKEYColumn}).Rows(PKEY)
            Return SORTEDROWS.AsEnumerable(Of FEGRUBERView.FEGRUBERTable.FEGRUBERRow)()
        End Get
    End Property


    ''' <summary>
    ''' Element value of the FEGRUBER list by position. The getter passes ensureRow False, so it
    ''' returns Nothing past the end and creates nothing. The setter passes True, so assigning to
    ''' index 3 on a one-row list first adds rows with IDX 1, 2 and 3, then sets VALUEDB on the
    ''' last.
    ''' </summary>
    Public Property FEGRUEl(ByVal index As Integer) As String
        Get
            Dim Result As FEGRUBERView.FEGRUBERTable.FEGRUBERRow = FEGRUBER_Row(index, False)
            If Result Is Nothing Then
                Return Nothing
            Else
                Return Result.VALUEDB
            End If
        End Get
        Set(ByVal value As String)
            ' Only VALUEDB is written here. The row's VALUE is left as it was, unlike in the
            ' Author and BIBLDS setters.
            FEGRUBER_Row(index, True).VALUEDB = value
        End Set
    End Property

    ''' <summary>
    ''' Positional GRUPPENIDBER accessor over all of this row's GRUPPENIDBER children, whatever
    ''' their IDDB. The overload taking a String id also filters by IDDB.
    ''' </summary>
    Public ReadOnly Property GRUPPENIDBER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As GRUPPENIDBERView.GRUPPENIDBERTable.GRUPPENIDBERRow
        Get
            Dim CHILDTABLE As GRUPPENIDBERView.GRUPPENIDBERTable = DirectCast(Me.GetSafeChildTableProperties("GRUPPENIDBER"), GRUPPENIDBERView.GRUPPENIDBERTable)
            Dim SORTEDROWS As ObroFen.Data.Collections.ModelRowCollection = CHILDTABLE.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {CHILDTABLE.REFPKEYColumn}).Rows(PKEY)
            Dim Result As GRUPPENIDBERView.GRUPPENIDBERTable.GRUPPENIDBERRow
            If SORTEDROWS.Count > rowIndex Then
                Result = DirectCast(SORTEDROWS(rowIndex), GRUPPENIDBERView.GRUPPENIDBERTable.GRUPPENIDBERRow)
            Else
                If ensureRow Then
                    While SORTEDROWS.Count <= rowIndex
                        Result = DirectCast(CHILDTABLE.NewRow(), GRUPPENIDBERView.GRUPPENIDBERTable.GRUPPENIDBERRow)
                        Result.PKEY = System.Guid.NewGuid().ToString("N")
                        Result.REFPKEY = PKEY
                        Result.IDX = SORTEDROWS.Count
                        CHILDTABLE.AddRow(Result)
                    End While
                Else
                    Result = Nothing
                End If
            End If
            Return Result
        End Get
    End Property

    ''' <summary>
    ''' Looks up GRUPPENIDBER children by id through an index on REFPKEY and IDDB, then takes the
    ''' match at position skipRows. With ensureRow True, missing matches are created with IDDB set
    ''' to id. SORTEDROWS holds only rows with this id, so IDX on new rows counts matches for this
    ''' id rather than all of the parent's GRUPPENIDBER rows. With two rows for the id and skipRows
    ''' 3, the added rows get IDX 2 and 3.
    ''' </summary>
    Public ReadOnly Property GRUPPENIDBER_Row(ByVal id As String, Optional ByVal ensureRow As Boolean = False, Optional ByVal skipRows As Integer = 0) As GRUPPENIDBERView.GRUPPENIDBERTable.GRUPPENIDBERRow
        Get
            Dim CHILDTABLE As GRUPPENIDBERView.GRUPPENIDBERTable = DirectCast(Me.GetSafeChildTableProperties("GRUPPENIDBER"), GRUPPENIDBERView.GRUPPENIDBERTable)
            ' Two-column index key. Rows receives PKEY and id in the same order as the columns
            ' listed.
            Dim SORTEDROWS As ObroFen.Data.Collections.ModelRowCollection = CHILDTABLE.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {CHILDTABLE.REFPKEYColumn, CHILDTABLE.IDDBColumn}).Rows(PKEY, id)
            Dim Result As GRUPPENIDBERView.GRUPPENIDBERTable.GRUPPENIDBERRow
            ' skipRows plays the role rowIndex plays in the positional accessors, counted among
            ' this id's matches only.
            If SORTEDROWS.Count > skipRows Then
                Result = DirectCast(SORTEDROWS(skipRows), GRUPPENIDBERView.GRUPPENIDBERTable.GRUPPENIDBERRow)
            Else
                If ensureRow Then
                    While SORTEDROWS.Count <= skipRows
                        Result = DirectCast(CHILDTABLE.NewRow(), GRUPPENIDBERView.GRUPPENIDBERTable.GRUPPENIDBERRow)
                        Result.PKEY = System.Guid.NewGuid().ToString("N")
                        Result.REFPKEY = PKEY
                        Result.IDX = SORTEDROWS.Count
                        ' IDDB is set before AddRow so the new row matches the id filter and
                        ' raises SORTEDROWS.Count, which is what ends the loop.
                        Result.IDDB = id
                        CHILDTABLE.AddRow(Result)
                    End While
                Else
                    Result = Nothing
                End If
            End If
            Return Result
        End Get
    End Property
    ''' <summary>
    ''' All GRUPPENIDBER children of this row, whatever their IDDB, in the order the REFPKEY index
    ''' returns them.
    ''' </summary>
    Public ReadOnly Property GRUPPENIDBER_Rows() As IEnumerable(Of GRUPPENIDBERView.GRUPPENIDBERTable.GRUPPENIDBERRow)
        Get
            Dim CHILDTABLE As GRUPPENIDBERView.GRUPPENIDBERTable = DirectCast(Me.GetSafeChildTableProperties("GRUPPENIDBER"), GRUPPENIDBERView.GRUPPENIDBERTable)
            Dim SORTEDROWS As ObroFen.Data.Collections.ModelRowCollection = CHILDTABLE.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {CHILDTABLE.REFPKEYColumn}).Rows(PKEY)
            Return SORTEDROWS.AsEnumerable(Of GRUPPENIDBERView.GRUPPENIDBERTable.GRUPPENIDBERRow)()
        End Get
    End Property

    ''' <summary>
    ''' Only the children whose IDDB equals id; no rows are created.
    ''' </summary>
    Public ReadOnly Property GRUPPENIDBER_Rows(ByVal id As String) As IEnumerable(Of GRUPPENIDBERView.GRUPPENIDBERTable.GRUPPENIDBERRow)
        Get
            Dim CHILDTABLE As GRUPPENIDBERView.GRUPPENIDBERTable = DirectCast(Me.GetSafeChildTableProperties("GRUPPENIDBER"), GRUPPENIDBERView.GRUPPENIDBERTable)
            Dim SORTEDROWS As ObroFen.Data.Collections.ModelRowCollection = CHILDTABLE.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {CHILDTABLE.REFPKEYColumn, CHILDTABLE.IDDBColumn}).Rows(PKEY, id)
            Return SORTEDROWS.AsEnumerable(Of GRUPPENIDBERView.GRUPPENIDBERTable.GRUPPENIDBERRow)()
        End Get
    End Property


    ''' <summary>
    ''' IDDB of the GRUPPENIDBER child at a position. The getter uses the null-conditional operator,
    ''' so a position past the end gives Nothing without creating rows. The setter creates missing
    ''' rows up to index and then overwrites IDDB of the row at that position.
    ''' </summary>
    Public Property GRUPPENId(ByVal index As Integer) As String
        Get
            Return GRUPPENIDBER_Row(index, False)?.IDDB
        End Get
        Set(ByVal value As String)
            GRUPPENIDBER_Row(index, True).IDDB = value
        End Set
    End Property

    ''' <summary>
    ''' VALUEDB of the GRUPPENIDBER child whose IDDB equals id, after skipping skipRows earlier
    ''' matches. Reading past the matches returns Nothing; writing creates rows carrying that id.
    ''' </summary>
    Public Property GRUPPENEl(ByVal id As String, Optional ByVal skipRows As Integer = 0) As String
        Get
            Dim Result As GRUPPENIDBERView.GRUPPENIDBERTable.GRUPPENIDBERRow = GRUPPENIDBER_Row(id, False, skipRows)
            If Result Is Nothing Then
                Return Nothing
            Else
                Return Result.VALUEDB
            End If
        End Get
        Set(ByVal value As String)
            ' Writing an element for a new id creates its row with IDDB already set, so a later
            ' read with the same id finds it.
            GRUPPENIDBER_Row(id, True, skipRows).VALUEDB = value
        End Set
    End Property
    ''' <summary>
    ''' VALUEDB by position among all GRUPPENIDBER children. Overload resolution picks this one when
    ''' the argument is an Integer rather than a String id.
    ''' </summary>
    Public Property GRUPPENEl(ByVal index As Integer) As String
        Get
            Dim Result As GRUPPENIDBERView.GRUPPENIDBERTable.GRUPPENIDBERRow = GRUPPENIDBER_Row(index, False)
            If Result Is Nothing Then
                Return Nothing
            Else
                Return Result.VALUEDB
            End If
        End Get
        Set(ByVal value As String)
            GRUPPENIDBER_Row(index, True).VALUEDB = value
        End Set
    End Property

    
    ''' <summary>
    ''' Single-row accessor for BIBLDS with the same create-on-read behaviour as the user data
    ''' accessors. BIBLDS and BIBLDS_DESC both read through it.
    ''' </summary>
    Public ReadOnly Property BIBLDS_Row() As BIBLView.BIBLDSTable.BIBLDSRow
        Get
            Dim CHILDTABLE As BIBLView.BIBLDSTable = DirectCast(Me.GetSafeChildTableProperties("BIBLDS"), BIBLView.BIBLDSTable)
            Dim SORTEDROWS As ObroFen.Data.Collections.ModelRowCollection = CHILDTABLE.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {CHILDTABLE.REFPKEYColumn}).Rows(PKEY)
            Dim Result As BIBLView.BIBLDSTable.BIBLDSRow
            If SORTEDROWS.Count > 0 Then
                Result = DirectCast(SORTEDROWS(0), BIBLView.BIBLDSTable.BIBLDSRow)
            Else
                Result = DirectCast(CHILDTABLE.NewRow(), BIBLView.BIBLDSTable.BIBLDSRow)
                Result.PKEY = System.Guid.NewGuid().ToString("N")
                Result.REFPKEY = PKEY
                CHILDTABLE.AddRow(Result)
            End If
            Return Result
        End Get
    End Property
#End Region

    ''' <summary>
    ''' BIBLDS is VALUEDB of the BIBLDS child. When Compare.String detects a change, the setter
    ''' copies the new value into VALUE and clears VALUE1 to VALUE3, so none of those three survive
    ''' a change made here. Assigning an equal string changes nothing, VALUE1 to VALUE3 included.
    ''' </summary>
    Public Property BIBLDS() As String
        Get
            Return MyClass.BIBLDS_Row.VALUEDB
        End Get
        Set(ByVal value As String)
            With MyClass.BIBLDS_Row
                If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                    .VALUEDB = value
                    .VALUE = value
                    ' VALUE1 to VALUE3 are reset together and only inside the change branch.
                    .VALUE1 = Nothing
                    .VALUE2 = Nothing
                    .VALUE3 = Nothing
                End If
            End With
        End Set
    End Property

    ''' <summary>
    ''' VALUE of the BIBLDS child. BIBLRowView shows the same column under the display name
    ''' BIBLDS_DESC.
    ''' </summary>
    Public ReadOnly Property BIBLDS_DESC() As String
        Get
            Return MyClass.BIBLDS_Row.VALUE
        End Get
    End Property
    
#Region " Child Tables "

    ''' <summary>
    ''' Positional accessor for _RELA_RELA children. Unlike every other positional accessor here,
    ''' rows created in its loop get no IDX value and keep whatever their table's InitRow and column
    ''' defaults give them.
    ''' </summary>
    Public ReadOnly Property _RELA_RELA_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As _RELA_RELAView._RELA_RELATable._RELA_RELARow
        Get
            Dim CHILDTABLE As _RELA_RELAView._RELA_RELATable = DirectCast(Me.GetSafeChildTableProperties("_RELA_RELA"), _RELA_RELAView._RELA_RELATable)
            Dim SORTEDROWS As ObroFen.Data.Collections.ModelRowCollection = CHILDTABLE.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {CHILDTABLE.REFPKEYColumn}).Rows(PKEY)
            Dim Result As _RELA_RELAView._RELA_RELATable._RELA_RELARow
            If SORTEDROWS.Count > rowIndex Then
                Result = DirectCast(SORTEDROWS(rowIndex), _RELA_RELAView._RELA_RELATable._RELA_RELARow)
            Else
                If ensureRow Then
                    While SORTEDROWS.Count <= rowIndex
                        Result = DirectCast(CHILDTABLE.NewRow(), _RELA_RELAView._RELA_RELATable._RELA_RELARow)
                        Result.PKEY = System.Guid.NewGuid().ToString("N")
                        Result.REFPKEY = PKEY
                        CHILDTABLE.AddRow(Result)
                    End While
                Else
                    Result = Nothing
                End If
            End If
            Return Result
        End Get
    End Property
    ''' <summary>
    ''' _RELA_RELA children of this row as a typed sequence; nothing is added.
    ''' </summary>
    Public ReadOnly Property _RELA_RELA_Rows() As IEnumerable(Of _RELA_RELAView._RELA_RELATable._RELA_RELARow)
        Get
            Dim CHILDTABLE As _RELA_RELAView._RELA_RELATable = DirectCast(Me.GetSafeChildTableProperties("_RELA_RELA"), _RELA_RELAView._RELA_RELATable)
            Dim SORTEDROWS As ObroFen.Data.Collections.ModelRowCollection = CHILDTABLE.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {CHILDTABLE.REFPKEYColumn}).Rows(PKEY)
            Return SORTEDROWS.AsEnumerable(Of _RELA_RELAView._RELA_RELATable._RELA_RELARow)()
        End Get
    End Property


#End Region


            End Class
#End Region 'BIBLRow

        End Class
#End Region 'BIBLTable

#Region " BIBLDSTable "
        ''' <summary>
        ''' Child table holding the BIBLDS values for a BIBL row. Its columns are the keys PKEY and
        ''' REFPKEY, the position IDX, and a set of VALUE columns. Each new row starts with its
        ''' RowIdentifier as key.
        ''' </summary>
        Public Class BIBLDSTable : Inherits ObroFen.Data.Specialized.ModelTable

#Region " Columns "
            Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            ''' <summary>
            ''' REFPKEY holds the parent's PKEY and is the column that BIBLRow's index lookups
            ''' filter on.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUE2Column As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUE3Column As ObroFen.Data.Generic.ModelColumn(Of String)
#End Region 'Columns

#Region " Constructors "
            ''' <summary>
            ''' Parameterless constructor used by Clone. It gives the table no parent.
            ''' </summary>
            Protected Sub New()
                MyBase.New("BIBLDS")
                ' columns
                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")
                VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")
                VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE1")
                VALUE2Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE2")
                VALUE3Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE3")
                AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Builds the table under the name BIBLDS with the given BIBL table as parent. This is
            ''' the same name the parent's relation and BIBLView.CreateColumns use to find it.
            ''' </summary>
            Public Sub New(ByVal parentTable As BIBLTable)
                MyBase.New("BIBLDS", parentTable)
                ' columns
                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")
                VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")
                VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE1")
                VALUE2Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE2")
                VALUE3Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE3")
                ' AddColumns runs after all eleven fields are assigned; before that they are
                ' Nothing.
                AddColumns()
                Me.InitClass()
            End Sub

#End Region 'Constructors

#Region " Clone "
            ''' <summary>
            ''' Clones through a parentless table made by the protected constructor.
            ''' </summary>
            Public Overloads Overrides Function Clone() As ObroFen.Data.ModelTable
                Return Me.InitClone(New BIBLDSTable)
            End Function
#End Region

#Region " AddColumns "
            ''' <summary>
            ''' Adds the eleven columns in declaration order, PKEY first.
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
                Me.Columns.Add(VALUE1Column)
                Me.Columns.Add(VALUE2Column)
                Me.Columns.Add(VALUE3Column)
            End Sub
#End Region 'AddColumns

#Region " InitRow "
            ''' <summary>
            ''' A new child row's primary key starts as its RowIdentifier. BIBLRow.BIBLDS_Row then
            ''' overwrites it with a GUID string before adding the row.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function
#End Region

#Region " NewRow "
            ''' <summary>
            ''' Creates and initialises a BIBLDSRow without adding it; BIBLRow.BIBLDS_Row does the
            ''' add.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New BIBLDSRow(Me))
            End Function
#End Region

#Region " RowType "
            ''' <summary>
            ''' Row type reported for BIBLDS, the type NewRow creates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(BIBLDSRow)
                End Get
            End Property
#End Region

#Region " TableKind "
            ''' <summary>
            ''' Reports ChildTable, as opposed to the BasicTable reported by BIBL.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.ChildTable
                End Get
            End Property
#End Region

#Region " BIBLDSRow "
            ''' <summary>
            ''' Typed row of BIBLDS. Each property reads or writes one column through the
            ''' BIBLDSTable that owns the row.
            ''' </summary>
            Public Class BIBLDSRow : Inherits ObroFen.Data.ModelRow

#Region " Constructor "
                Public Sub New(ByVal table As BIBLDSTable)
                    MyBase.New(table)
                End Sub
#End Region 'Constructor

#Region " Properties "
#Region " Columns "
    ''' <summary>
    ''' PKEY of the child row. It becomes a 32-digit GUID string when the parent accessor creates
    ''' the row.
    ''' </summary>
    Public Property PKEY() As String
        Get
            Return Me.Get(Of String)(DirectCast(_container, BIBLDSTable).PKEYColumn)
        End Get
        Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, BIBLDSTable).PKEYColumn, value)
        End Set
    End Property

    ''' <summary>
    ''' REFPKEY links the row to its parent's PKEY, and the parent accessors match on it.
    ''' </summary>
    Public Property REFPKEY() As String
        Get
            Return Me.Get(Of String)(DirectCast(_container, BIBLDSTable).REFPKEYColumn)
        End Get
        Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, BIBLDSTable).REFPKEYColumn, value)
        End Set
    End Property

    ''' <summary>
    ''' IDX is an Integer position. BIBLDS_Row sets none, so rows created there keep the column's
    ''' default.
    ''' </summary>
    Public Property IDX() As Integer
        Get
            Return Me.Get(Of Integer)(DirectCast(_container, BIBLDSTable).IDXColumn)
        End Get
        Set(ByVal value As Integer)
            Me.Set(Of Integer)(DirectCast(_container, BIBLDSTable).IDXColumn, value)
        End Set
    End Property

    ''' <summary>
    ''' VALUE is copied from the new value whenever BIBLRow.BIBLDS changes VALUEDB, and it is what
    ''' BIBLDS_DESC returns.
    ''' </summary>
    Public Property VALUE() As String
        Get
            Return Me.Get(Of String)(DirectCast(_container, BIBLDSTable).VALUEColumn)
        End Get
        Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, BIBLDSTable).VALUEColumn, value)
        End Set
    End Property

    Public Property VALUEFIC() As String
        Get
            Return Me.Get(Of String)(DirectCast(_container, BIBLDSTable).VALUEFICColumn)
        End Get
        Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, BIBLDSTable).VALUEFICColumn, value)
        End Set
    End Property

    Public Property VALUEQMODE() As String
        Get
            Return Me.Get(Of String)(DirectCast(_container, BIBLDSTable).VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, BIBLDSTable).VALUEQMODEColumn, value)
        End Set
    End Property

    Public Property VALUEINFOCONDPARAM() As String
        Get
            Return Me.Get(Of String)(DirectCast(_container, BIBLDSTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, BIBLDSTable).VALUEINFOCONDPARAMColumn, value)
        End Set
    End Property

    ''' <summary>
    ''' VALUEDB is what BIBLRow.BIBLDS returns and sets.
    ''' </summary>
    Public Property VALUEDB() As String
        Get
            Return Me.Get(Of String)(DirectCast(_container, BIBLDSTable).VALUEDBColumn)
        End Get
        Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, BIBLDSTable).VALUEDBColumn, value)
        End Set
    End Property

    ''' <summary>
    ''' VALUE1 to VALUE3 are cleared by BIBLRow.BIBLDS whenever VALUEDB changes through it.
    ''' </summary>
    Public Property VALUE1() As String
        Get
            Return Me.Get(Of String)(DirectCast(_container, BIBLDSTable).VALUE1Column)
        End Get
        Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, BIBLDSTable).VALUE1Column, value)
        End Set
    End Property

    Public Property VALUE2() As String
        Get
            Return Me.Get(Of String)(DirectCast(_container, BIBLDSTable).VALUE2Column)
        End Get
        Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, BIBLDSTable).VALUE2Column, value)
        End Set
    End Property

    Public Property VALUE3() As String
        Get
            Return Me.Get(Of String)(DirectCast(_container, BIBLDSTable).VALUE3Column)
        End Get
        Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, BIBLDSTable).VALUE3Column, value)
        End Set
    End Property
#End Region

#End Region 'Properties
            End Class
#End Region 'BIBLDSRow

        End Class
#End Region 'BIBLDSTable


#Region " USERDATZUIDBERTable "
        ''' <summary>
        ''' Child table for the USERDATZUIDBER data of a BIBL row, read by BIBLRow.Author and
        ''' Author_DESC. Besides the keys and IDX, it carries an ID column group and a VALUE column
        ''' group.
        ''' </summary>
        Public Class USERDATZUIDBERTable : Inherits ObroFen.Data.Specialized.ModelTable

#Region " Columns "
            Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
            Public ReadOnly IDColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)
#End Region 'Columns

#Region " Constructors "
            ''' <summary>
            ''' Parameterless constructor used by Clone. It has no parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("USERDATZUIDBER")
                ' columns
                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")
                IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ID")
                IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC")
                IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE")
                IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM")
                IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB")
                VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")
                AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Builds the table under the name USERDATZUIDBER with the BIBL table as parent. The
            ''' parent's relation and accessor look it up under this name.
            ''' </summary>
            Public Sub New(ByVal parentTable As BIBLTable)
                MyBase.New("USERDATZUIDBER", parentTable)
                ' columns
                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")
                IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ID")
                IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC")
                IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE")
                IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM")
                IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB")
                VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")
                AddColumns()
                Me.InitClass()
            End Sub

#End Region 'Constructors

#Region " Clone "
            ''' <summary>
            ''' Clones through a parentless table made by the protected constructor.
            ''' </summary>
            Public Overloads Overrides Function Clone() As ObroFen.Data.ModelTable
                Return Me.InitClone(New USERDATZUIDBERTable)
            End Function
#End Region

#Region " AddColumns "
            ''' <summary>
            ''' Adds the thirteen columns in declaration order, PKEY first.
            ''' </summary>
            Protected Sub AddColumns()
                Me.Columns.Add(PKEYColumn)
                Me.Columns.Add(REFPKEYColumn)
                Me.Columns.Add(IDXColumn)
                Me.Columns.Add(IDColumn)
                Me.Columns.Add(IDFICColumn)
                Me.Columns.Add(IDQMODEColumn)
                Me.Columns.Add(IDINFOCONDPARAMColumn)
                Me.Columns.Add(IDDBColumn)
                Me.Columns.Add(VALUEColumn)
                Me.Columns.Add(VALUEFICColumn)
                Me.Columns.Add(VALUEQMODEColumn)
                Me.Columns.Add(VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(VALUEDBColumn)
            End Sub
#End Region 'AddColumns

#Region " InitRow "
            ''' <summary>
            ''' Starts a new row with its RowIdentifier as key; USERDATZUIDBER_Row replaces it with
            ''' a GUID string.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function
#End Region

#Region " NewRow "
            ''' <summary>
            ''' Creates and initialises a row without adding it to the table.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New USERDATZUIDBERRow(Me))
            End Function
#End Region

#Region " RowType "
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(USERDATZUIDBERRow)
                End Get
            End Property
#End Region

#Region " TableKind "
            ''' <summary>
            ''' Reports ChildTable, as the other nested child tables do.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.ChildTable
                End Get
            End Property
#End Region

#Region " USERDATZUIDBERRow "
            ''' <summary>
            ''' Typed row of USERDATZUIDBER, reading and writing through its owning table's columns.
            ''' </summary>
            Public Class USERDATZUIDBERRow : Inherits ObroFen.Data.ModelRow

#Region " Constructor "
                Public Sub New(ByVal table As USERDATZUIDBERTable)
                    MyBase.New(table)
                End Sub
#End Region 'Constructor

#Region " Properties "
#Region " Columns "
    ''' <summary>
    ''' PKEY of the row, set to a GUID string by the parent accessor that creates it.
    ''' </summary>
    Public Property PKEY() As String
        Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).PKEYColumn)
        End Get
        Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).PKEYColumn, value)
        End Set
    End Property

    ''' <summary>
    ''' REFPKEY is the parent's PKEY and is what the parent's single-row lookup filters on.
    ''' </summary>
    Public Property REFPKEY() As String
        Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn)
        End Get
        Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
        End Set
    End Property

    ''' <summary>
    ''' IDX is not set by USERDATZUIDBER_Row, so rows created there keep the column default.
    ''' </summary>
    Public Property IDX() As Integer
        Get
            Return Me.Get(Of Integer)(DirectCast(_container, USERDATZUIDBERTable).IDXColumn)
        End Get
        Set(ByVal value As Integer)
            Me.Set(Of Integer)(DirectCast(_container, USERDATZUIDBERTable).IDXColumn, value)
        End Set
    End Property

    Public Property ID() As String
        Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDColumn)
        End Get
        Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDColumn, value)
        End Set
    End Property

    Public Property IDFIC() As String
        Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDFICColumn)
        End Get
        Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDFICColumn, value)
        End Set
    End Property

    Public Property IDQMODE() As String
        Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn)
        End Get
        Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
        End Set
    End Property

    Public Property IDINFOCONDPARAM() As String
        Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
        End Set
    End Property

    ''' <summary>
    ''' The ID group (ID, IDFIC, IDQMODE, IDINFOCONDPARAM, IDDB) is not touched by any accessor on
    ''' BIBLRow.
    ''' </summary>
    Public Property IDDB() As String
        Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDDBColumn)
        End Get
        Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDDBColumn, value)
        End Set
    End Property

    ''' <summary>
    ''' VALUE is written together with VALUEDB by the Author setter and is what Author_DESC returns.
    ''' </summary>
    Public Property VALUE() As String
        Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEColumn)
        End Get
        Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEColumn, value)
        End Set
    End Property

    Public Property VALUEFIC() As String
        Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn)
        End Get
        Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
        End Set
    End Property

    Public Property VALUEQMODE() As String
        Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
        End Set
    End Property

    Public Property VALUEINFOCONDPARAM() As String
        Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
        End Set
    End Property

    ''' <summary>
    ''' VALUEDB is the value Author reads and writes.
    ''' </summary>
    Public Property VALUEDB() As String
        Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn)
        End Get
        Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
        End Set
    End Property
#End Region

#End Region 'Properties
            End Class
#End Region 'USERDATZUIDBERRow

        End Class
#End Region 'USERDATZUIDBERTable


#Region " USERDATAENIDBERTable "
        ''' <summary>
        ''' Child table for the USERDATAENIDBER data of a BIBL row, read by BIBLRow.LastModifiedBy.
        ''' Its columns match USERDATZUIDBERTable one for one.
        ''' </summary>
        Public Class USERDATAENIDBERTable : Inherits ObroFen.Data.Specialized.ModelTable

#Region " Columns "
            Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
            Public ReadOnly IDColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)
#End Region 'Columns

#Region " Constructors "
            ''' <summary>
            ''' Parameterless constructor used by Clone. It has no parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("USERDATAENIDBER")
                ' columns
                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")
                IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ID")
                IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC")
                IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE")
                IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM")
                IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB")
                VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")
                AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Builds the table under the name USERDATAENIDBER with the BIBL table as parent,
            ''' matching the name used by the relation and by USERDATAENIDBER_Row.
            ''' </summary>
            Public Sub New(ByVal parentTable As BIBLTable)
                MyBase.New("USERDATAENIDBER", parentTable)
                ' columns
                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")
                IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ID")
                IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC")
                IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE")
                IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM")
                IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB")
                VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")
                AddColumns()
                Me.InitClass()
            End Sub

#End Region 'Constructors

#Region " Clone "
            ''' <summary>
            ''' Clones through a parentless table made by the protected constructor.
            ''' </summary>
            Public Overloads Overrides Function Clone() As ObroFen.Data.ModelTable
                Return Me.InitClone(New USERDATAENIDBERTable)
            End Function
#End Region

#Region " AddColumns "
            ''' <summary>
            ''' Adds the thirteen columns in declaration order, PKEY first.
            ''' </summary>
            Protected Sub AddColumns()
                Me.Columns.Add(PKEYColumn)
                Me.Columns.Add(REFPKEYColumn)
                Me.Columns.Add(IDXColumn)
                Me.Columns.Add(IDColumn)
                Me.Columns.Add(IDFICColumn)
                Me.Columns.Add(IDQMODEColumn)
                Me.Columns.Add(IDINFOCONDPARAMColumn)
                Me.Columns.Add(IDDBColumn)
                Me.Columns.Add(VALUEColumn)
                Me.Columns.Add(VALUEFICColumn)
                Me.Columns.Add(VALUEQMODEColumn)
                Me.Columns.Add(VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(VALUEDBColumn)
            End Sub
#End Region 'AddColumns

#Region " InitRow "
            ''' <summary>
            ''' Starts a new row with its RowIdentifier as key; the parent accessor then sets a GUID
            ''' string.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function
#End Region

#Region " NewRow "
            ''' <summary>
            ''' Creates and initialises a row without adding it to the table.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New USERDATAENIDBERRow(Me))
            End Function
#End Region

#Region " RowType "
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(USERDATAENIDBERRow)
                End Get
            End Property
#End Region

#Region " TableKind "
            ''' <summary>
            ''' Reports ChildTable.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.ChildTable
                End Get
            End Property
#End Region

#Region " USERDATAENIDBERRow "
            ''' <summary>
            ''' Typed row of USERDATAENIDBER, reading and writing through its owning table's
            ''' columns.
            ''' </summary>
            Public Class USERDATAENIDBERRow : Inherits ObroFen.Data.ModelRow

#Region " Constructor "
                Public Sub New(ByVal table As USERDATAENIDBERTable)
                    MyBase.New(table)
                End Sub
#End Region 'Constructor

#Region " Properties "
#Region " Columns "
    Public Property PKEY() As String
        Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).PKEYColumn)
        End Get
        Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).PKEYColumn, value)
        End Set
    End Property

    ''' <summary>
    ''' REFPKEY is the parent's PKEY and is the single filter USERDATAENIDBER_Row uses.
    ''' </summary>
    Public Property REFPKEY() As String
        Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn)
        End Get
        Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
        End Set
    End Property

    ''' <summary>
    ''' IDX is left at its default by USERDATAENIDBER_Row.
    ''' </summary>
    Public Property IDX() As Integer
        Get
            Return Me.Get(Of Integer)(DirectCast(_container, USERDATAENIDBERTable).IDXColumn)
        End Get
        Set(ByVal value As Integer)
            Me.Set(Of Integer)(DirectCast(_container, USERDATAENIDBERTable).IDXColumn, value)
        End Set
    End Property

    Public Property ID() As String
        Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDColumn)
        End Get
        Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDColumn, value)
        End Set
    End Property

    Public Property IDFIC() As String
        Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDFICColumn)
        End Get
        Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDFICColumn, value)
        End Set
    End Property

    Public Property IDQMODE() As String
        Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn)
        End Get
        Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
        End Set
    End Property

    Public Property IDINFOCONDPARAM() As String
        Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
        End Set
    End Property

    Public Property IDDB() As String
        Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDDBColumn)
        End Get
        Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDDBColumn, value)
        End Set
    End Property

    ''' <summary>
    ''' VALUE is written alongside VALUEDB by the LastModifiedBy setter and is returned by
    ''' LastModifiedBy_DESC.
    ''' </summary>
    Public Property VALUE() As String
        Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEColumn)
        End Get
        Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEColumn, value)
        End Set
    End Property

    Public Property VALUEFIC() As String
        Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn)
        End Get
        Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
        End Set
    End Property

    Public Property VALUEQMODE() As String
        Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
        End Set
    End Property

    Public Property VALUEINFOCONDPARAM() As String
        Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
        End Set
    End Property

    ''' <summary>
    ''' VALUEDB is the value LastModifiedBy reads and writes.
    ''' </summary>
    Public Property VALUEDB() As String
        Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn)
        End Get
        Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
        End Set
    End Property
#End Region

#End Region 'Properties
            End Class
#End Region 'USERDATAENIDBERRow

        End Class
#End Region 'USERDATAENIDBERTable

#End Region 'Types

        Partial Public Class BIBLRowView : Inherits ObroFen.Data.ModelRowView

            
            ''' <summary>
            ''' Each BIBLRowView property casts _container to BIBLView and goes through the view
            ''' column of the same name, so the row must belong to a BIBLView. DisplayName supplies
            ''' the label that System.ComponentModel consumers such as data binding show for the
            ''' property.
            ''' </summary>
            <System.ComponentModel.DisplayName("BEZEICHNUNG")>
            Public Property BIBL_BEZEICHNUNG() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, BIBLView).BIBL_BEZEICHNUNGColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, BIBLView).BIBL_BEZEICHNUNGColumn, value)
                End Set
            End Property

            
            ''' <summary>
            ''' Date properties use the view column that CreateColumns built with DateTime.MinValue
            ''' as its last argument.
            ''' </summary>
            <System.ComponentModel.DisplayName("BIBLDATE")>
            Public Property BIBL_BIBLDATE() As DateTime
                Get
                    Return Me.Get(Of DateTime)(DirectCast(_container, BIBLView).BIBL_BIBLDATEColumn)
                End Get
                Set(ByVal value As DateTime)
                    Me.Set(Of DateTime)(DirectCast(_container, BIBLView).BIBL_BIBLDATEColumn, value)
                End Set
            End Property

            
            <System.ComponentModel.DisplayName("BIBLDSCOMMENT")>
            Public Property BIBL_BIBLDSCOMMENT() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, BIBLView).BIBL_BIBLDSCOMMENTColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, BIBLView).BIBL_BIBLDSCOMMENTColumn, value)
                End Set
            End Property

            
            <System.ComponentModel.DisplayName("FAMILYCHANGED")>
            Public Property BIBL_FAMILYCHANGED() As DateTime
                Get
                    Return Me.Get(Of DateTime)(DirectCast(_container, BIBLView).BIBL_FAMILYCHANGEDColumn)
                End Get
                Set(ByVal value As DateTime)
                    Me.Set(Of DateTime)(DirectCast(_container, BIBLView).BIBL_FAMILYCHANGEDColumn, value)
                End Set
            End Property

            
            <System.ComponentModel.DisplayName("INPADOCFAMILY")>
            Public Property BIBL_INPADOCFAMILY() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, BIBLView).BIBL_INPADOCFAMILYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, BIBLView).BIBL_INPADOCFAMILYColumn, value)
                End Set
            End Property

            
            <System.ComponentModel.DisplayName("LEGALADDED")>
            Public Property BIBL_LEGALADDED() As DateTime
                Get
                    Return Me.Get(Of DateTime)(DirectCast(_container, BIBLView).BIBL_LEGALADDEDColumn)
                End Get
                Set(ByVal value As DateTime)
                    Me.Set(Of DateTime)(DirectCast(_container, BIBLView).BIBL_LEGALADDEDColumn, value)
                End Set
            End Property

            
            <System.ComponentModel.DisplayName("LETTERADDED")>
            Public Property BIBL_LETTERADDED() As DateTime
                Get
                    Return Me.Get(Of DateTime)(DirectCast(_container, BIBLView).BIBL_LETTERADDEDColumn)
                End Get
                Set(ByVal value As DateTime)
                    Me.Set(Of DateTime)(DirectCast(_container, BIBLView).BIBL_LETTERADDEDColumn, value)
                End Set
            End Property

            
            ''' <summary>
            ''' PATTERN goes through an Int16 view column, so its values are limited to the 16-bit
            ''' range.
            ''' </summary>
            <System.ComponentModel.DisplayName("PATTERN")>
            Public Property BIBL_PATTERN() As Int16
                Get
                    Return Me.Get(Of Int16)(DirectCast(_container, BIBLView).BIBL_PATTERNColumn)
                End Get
                Set(ByVal value As Int16)
                    Me.Set(Of Int16)(DirectCast(_container, BIBLView).BIBL_PATTERNColumn, value)
                End Set
            End Property

            
            ''' <summary>
            ''' PKEY is writable through the view as well. BIBLRow's child lookups filter on
            ''' whatever value it holds.
            ''' </summary>
            <System.ComponentModel.DisplayName("PKEY")>
            Public Property BIBL_PKEY() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, BIBLView).BIBL_PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, BIBLView).BIBL_PKEYColumn, value)
                End Set
            End Property

            
            ''' <summary>
            ''' The display names are swapped relative to the property names. BIBLDS_VALUE, the
            ''' child's VALUE, is shown as BIBLDS_DESC, and BIBLDS_VALUEDB is shown as BIBLDS,
            ''' matching BIBLRow.BIBLDS_DESC and BIBLRow.BIBLDS.
            ''' </summary>
            <System.ComponentModel.DisplayName("BIBLDS_DESC")>
            Public Property BIBLDS_VALUE() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, BIBLView).BIBLDS_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    ' The view column is bound to BIBLDSTable.VALUEColumn. This setter does not go
                    ' through BIBLRow.BIBLDS, so none of its clearing of VALUE1 to VALUE3 applies.
                    Me.Set(Of String)(DirectCast(_container, BIBLView).BIBLDS_VALUEColumn, value)
                End Set
            End Property

            
            <System.ComponentModel.DisplayName("BIBLDS")>
            Public Property BIBLDS_VALUEDB() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, BIBLView).BIBLDS_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    ' Writing VALUEDB here leaves VALUE unchanged, unlike the BIBLDS setter on
                    ' BIBLRow, which copies the value into VALUE.
                    Me.Set(Of String)(DirectCast(_container, BIBLView).BIBLDS_VALUEDBColumn, value)
                End Set
            End Property

            
            ''' <summary>
            ''' The remaining BIBLDS_ properties show their own names and map to the child's
            ''' VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE columns.
            ''' </summary>
            <System.ComponentModel.DisplayName("BIBLDS_VALUEFIC")>
            Public Property BIBLDS_VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, BIBLView).BIBLDS_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, BIBLView).BIBLDS_VALUEFICColumn, value)
                End Set
            End Property

            
            <System.ComponentModel.DisplayName("BIBLDS_VALUEINFOCONDPARAM")>
            Public Property BIBLDS_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, BIBLView).BIBLDS_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, BIBLView).BIBLDS_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            
            <System.ComponentModel.DisplayName("BIBLDS_VALUEQMODE")>
            Public Property BIBLDS_VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, BIBLView).BIBLDS_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, BIBLView).BIBLDS_VALUEQMODEColumn, value)
                End Set
            End Property

        End Class


    End Class
End Namespace
