' Defines the APDF table with sixteen typed columns, a typed row class over it, and the view-level
' column accessors and row wrapping for the enclosing APDFView. APDFTable's two constructors build
' the column objects and register them through AddColumns before InitClass runs. The
' document-bound constructor also creates nine child tables and links each one to APDF by a
' PKEY-to-REFPKEY relation. APDFRow reads and writes its values through the column objects held by
' its owning table. On the view side, inner APDFRow instances are wrapped in APDFRowView, and the
' view subscribes to load events of the APDFST01 and LFLDPKEY tables.
Option Explicit On
Option Infer Off
Option Strict On

Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Interfaces

Namespace BaseTypes.PS.APDF
Partial Public Class APDFView
    Inherits ModelView

#Region "APDF"
    Partial Public Class APDFTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' Column objects are created once per table instance in the constructor and are read-only
        ''' afterwards. APDFRow's properties use them as keys for Get and Set. PKEY is the only
        ''' column constructed with IsPKey set.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly BEZEICHNUNGColumn As ModelColumn(Of String)
        Public ReadOnly QMODEColumn As ModelColumn(Of String)
        Public ReadOnly PRECONDITIONColumn As ModelColumn(Of String)
        Public ReadOnly CAPTIONColumn As ModelColumn(Of String)
        Public ReadOnly FUNCTIONNAMEColumn As ModelColumn(Of String)
        ''' <summary>
        ''' ICONSOURCE and ICONINDEX are stored as Double, and the view's accessors for them are
        ''' typed Double as well.
        ''' </summary>
        Public ReadOnly ICONSOURCEColumn As ModelColumn(Of Double)
        Public ReadOnly ICONINDEXColumn As ModelColumn(Of Double)
        Public ReadOnly COPYMODEColumn As ModelColumn(Of Integer)
        Public ReadOnly DOMAINRESTRICTIONColumn As ModelColumn(Of Integer)
        Public ReadOnly TARGETFILTERColumn As ModelColumn(Of String)
        Public ReadOnly LISTFILTERColumn As ModelColumn(Of String)
        ''' <summary>
        ''' These four Integer columns get no typed property in APDFRow here, so their values are
        ''' reached through the column objects. In the view, LOADTYPE and LARGEICON are paired with
        ''' Boolean as their first type argument, while APDFTYP and PRIO are paired with Integer.
        ''' </summary>
        Public ReadOnly APDFTYPColumn As ModelColumn(Of Integer)
        Public ReadOnly LOADTYPEColumn As ModelColumn(Of Integer)
        Public ReadOnly PRIOColumn As ModelColumn(Of Integer)
        Public ReadOnly LARGEICONColumn As ModelColumn(Of Integer)

        ''' <summary>
        ''' Protected parameterless constructor used by Clone. It passes no document to the base and
        ''' creates neither child tables nor relations, so the instance it builds has only the
        ''' sixteen flat columns when InitClass runs.
        ''' </summary>
        Protected Sub New()
            MyBase.New("APDF")

            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG", Nothing)
            QMODEColumn = New ModelColumn(Of String)("QMODE", Nothing)
            PRECONDITIONColumn = New ModelColumn(Of String)("PRECONDITION", Nothing)
            CAPTIONColumn = New ModelColumn(Of String)("CAPTION", Nothing)
            FUNCTIONNAMEColumn = New ModelColumn(Of String)("FUNCTIONNAME", Nothing)
            ICONSOURCEColumn = New ModelColumn(Of Double)("ICONSOURCE", Nothing)
            ICONINDEXColumn = New ModelColumn(Of Double)("ICONINDEX", Nothing)
            COPYMODEColumn = New ModelColumn(Of Integer)("COPYMODE", Nothing)
            DOMAINRESTRICTIONColumn = New ModelColumn(Of Integer)("DOMAINRESTRICTION", Nothing)
            TARGETFILTERColumn = New ModelColumn(Of String)("TARGETFILTER", Nothing)
            LISTFILTERColumn = New ModelColumn(Of String)("LISTFILTER", Nothing)
            APDFTYPColumn = New ModelColumn(Of Integer)("APDFTYP", Nothing)
            LOADTYPEColumn = New ModelColumn(Of Integer)("LOADTYPE", Nothing)
            PRIOColumn = New ModelColumn(Of Integer)("PRIO", Nothing)
            LARGEICONColumn = New ModelColumn(Of Integer)("LARGEICON", Nothing)

            ' AddColumns reads the column fields, so it must run after every field above is
            ' assigned. Calling it earlier would add Nothing references to Columns. InitClass runs
            ' last, after the columns exist.
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Document-bound constructor. Steps run in a fixed order: columns, then child tables, then
        ''' relations, then InitClass. Each relation looks up columns by name, so both the parent's
        ''' columns and the child tables must already exist when CreateRelation is called.
        ''' </summary>
        Public Sub New(document As APDFDocument)
            MyBase.New("APDF", document)

            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG", Nothing)
            QMODEColumn = New ModelColumn(Of String)("QMODE", Nothing)
            PRECONDITIONColumn = New ModelColumn(Of String)("PRECONDITION", Nothing)
            CAPTIONColumn = New ModelColumn(Of String)("CAPTION", Nothing)
            FUNCTIONNAMEColumn = New ModelColumn(Of String)("FUNCTIONNAME", Nothing)
            ICONSOURCEColumn = New ModelColumn(Of Double)("ICONSOURCE", Nothing)
            ICONINDEXColumn = New ModelColumn(Of Double)("ICONINDEX", Nothing)
            COPYMODEColumn = New ModelColumn(Of Integer)("COPYMODE", Nothing)
            DOMAINRESTRICTIONColumn = New ModelColumn(Of Integer)("DOMAINRESTRICTION", Nothing)
            TARGETFILTERColumn = New ModelColumn(Of String)("TARGETFILTER", Nothing)
            LISTFILTERColumn = New ModelColumn(Of String)("LISTFILTER", Nothing)
            APDFTYPColumn = New ModelColumn(Of Integer)("APDFTYP", Nothing)
            LOADTYPEColumn = New ModelColumn(Of Integer)("LOADTYPE", Nothing)
            PRIOColumn = New ModelColumn(Of Integer)("PRIO", Nothing)
            LARGEICONColumn = New ModelColumn(Of Integer)("LARGEICON", Nothing)

            AddColumns()
            ' Must come before the CreateRelation calls below. Each call resolves the child's
            ' REFPKEY column by the child table's name, and that name only resolves once
            ' CreateChildTables has built the table against this parent.
            CreateChildTables()

            ' Every relation follows the same pattern, named "APDF_" plus the child table name,
            ' with this table's PKEY as parent column and the child's REFPKEY as child column. The
            ' child tables, relation names and order here must stay in step with
            ' CreateChildTables.
            CreateRelation("APDF_APDFST01", Columns.Column("PKEY"), Column("APDFST01", "REFPKEY"), True)
            CreateRelation("APDF_USERDATAENIDBER", Columns.Column("PKEY"), Column("USERDATAENIDBER", "REFPKEY"), True)
            CreateRelation("APDF_USERDATZUIDBER", Columns.Column("PKEY"), Column("USERDATZUIDBER", "REFPKEY"), True)
            CreateRelation("APDF_APDXCONTEXT", Columns.Column("PKEY"), Column("APDXCONTEXT", "REFPKEY"), True)
            CreateRelation("APDF_BASECONTEXT", Columns.Column("PKEY"), Column("BASECONTEXT", "REFPKEY"), True)
            CreateRelation("APDF_COREFUNCTION", Columns.Column("PKEY"), Column("COREFUNCTION", "REFPKEY"), True)
            CreateRelation("APDF_ICON", Columns.Column("PKEY"), Column("ICON", "REFPKEY"), True)
            CreateRelation("APDF_LISTPKEY", Columns.Column("PKEY"), Column("LISTPKEY", "REFPKEY"), True)
            CreateRelation("APDF_QERY", Columns.Column("PKEY"), Column("QERY", "REFPKEY"), True)

            ' Runs after the relations exist, so whatever InitClass does can see the complete
            ' column set and the child links.
            InitClass()
        End Sub

        ''' <summary>
        ''' Builds an empty instance through the protected constructor and hands it to InitClone.
        ''' The resulting APDFTable type matches the one NewRow and RowType assume.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New APDFTable)
        End Function

        ''' <summary>
        ''' Registration order sets the order of entries in Columns. PKEY comes first, and the four
        ''' Integer-only columns come last.
        ''' </summary>
        Protected Sub AddColumns()
            Columns.Add(PKEYColumn)
            Columns.Add(BEZEICHNUNGColumn)
            Columns.Add(QMODEColumn)
            Columns.Add(PRECONDITIONColumn)
            Columns.Add(CAPTIONColumn)
            Columns.Add(FUNCTIONNAMEColumn)
            Columns.Add(ICONSOURCEColumn)
            Columns.Add(ICONINDEXColumn)
            Columns.Add(COPYMODEColumn)
            Columns.Add(DOMAINRESTRICTIONColumn)
            Columns.Add(TARGETFILTERColumn)
            Columns.Add(LISTFILTERColumn)
            Columns.Add(APDFTYPColumn)
            Columns.Add(LOADTYPEColumn)
            Columns.Add(PRIOColumn)
            Columns.Add(LARGEICONColumn)
        End Sub

        ''' <summary>
        ''' Overridable so a subclass can change which child tables are built. The constructor still
        ''' creates relations to all nine table names listed below, so an override must keep tables
        ''' under those names with a REFPKEY column, or the Column lookups in the relation calls
        ''' have nothing to find.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()
            '--- Child part ---
            Dim apdfst01Table As New APDFST01View.APDFST01Table(Me)
            ' The locals are never read again. Each table is later reached only through the name
            ' lookups in the constructor's CreateRelation calls, so constructing it with Me as
            ' parent is the step that matters. APDFST01 comes from APDFST01View, while the other
            ' eight are nested in APDFView.
            Dim userdataenidberTable As New APDFView.USERDATAENIDBERTable(Me)
            Dim userdatzuidberTable As New APDFView.USERDATZUIDBERTable(Me)
            Dim apdxcontextTable As New APDXCONTEXTTable(Me)
            Dim basecontextTable As New BASECONTEXTTable(Me)
            Dim corefunctionTable As New COREFUNCTIONTable(Me)
            Dim iconTable As New ICONTable(Me)
            Dim listpkeyTable As New LISTPKEYTable(Me)
            Dim qeryTable As New QERYTable(Me)
        End Sub

        ''' <summary>
        ''' Ignores both parentRelation and parentRow and always wraps this table in a new APDFView.
        ''' Every view created this way therefore covers the whole table, not a subset reached
        ''' through a relation.
        ''' </summary>
        Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            Return New APDFView(Me)
        End Function

        ''' <summary>
        ''' Seeds each new row's primary key with initialPrimaryKeyValue before the row is returned.
        ''' Callers then get a row whose key already holds that starting value rather than an unset
        ''' one.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = initialPrimaryKeyValue
            Return result
        End Function

        ''' <summary>
        ''' Creates the row bound to this table and passes it through InitRow. Rows built here are
        ''' APDFRow instances, which is what APDFView.NewRow's DirectCast relies on.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New APDFRow(Me))
        End Function

        ''' <summary>
        ''' Must agree with the concrete type NewRow creates; both name APDFRow.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(APDFRow)
            End Get
        End Property

        ''' <summary>
        ''' Always reports Base, regardless of whether the instance came from the document-bound or
        ''' the protected constructor.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.Base
            End Get
        End Property

        Partial Public Class APDFRow
            Inherits ObroFen.Data.ModelRow
            ''' <summary>
            ''' The base constructor keeps the table as _container. Every property below casts that
            ''' container back to APDFTable to reach its column objects.
            ''' </summary>
            Public Sub New(table As APDFTable)
                MyBase.New(table)
            End Sub
            ''' <summary>
            ''' Each accessor uses DirectCast on _container, so a row whose container is not an
            ''' APDFTable throws InvalidCastException on first property access instead of returning
            ''' a value. All string properties follow this pattern with their matching column.
            ''' </summary>
            Public Property PKEY As String
                Get
                    Return Me.Get(DirectCast(_container, APDFTable).PKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(DirectCast(_container, APDFTable).PKEYColumn, value)
                End Set
            End Property
            Public Property BEZEICHNUNG As String
                Get
                    Return Me.Get(DirectCast(_container, APDFTable).BEZEICHNUNGColumn)
                End Get
                Set(value As String)
                    Me.Set(DirectCast(_container, APDFTable).BEZEICHNUNGColumn, value)
                End Set
            End Property
            Public Property QMODE As String
                Get
                    Return Me.Get(DirectCast(_container, APDFTable).QMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(DirectCast(_container, APDFTable).QMODEColumn, value)
                End Set
            End Property
            Public Property PRECONDITION As String
                Get
                    Return Me.Get(DirectCast(_container, APDFTable).PRECONDITIONColumn)
                End Get
                Set(value As String)
                    Me.Set(DirectCast(_container, APDFTable).PRECONDITIONColumn, value)
                End Set
            End Property
            Public Property CAPTION As String
                Get
                    Return Me.Get(DirectCast(_container, APDFTable).CAPTIONColumn)
                End Get
                Set(value As String)
                    Me.Set(DirectCast(_container, APDFTable).CAPTIONColumn, value)
                End Set
            End Property
            Public Property FUNCTIONNAME As String
                Get
                    Return Me.Get(DirectCast(_container, APDFTable).FUNCTIONNAMEColumn)
                End Get
                Set(value As String)
                    Me.Set(DirectCast(_container, APDFTable).FUNCTIONNAMEColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Double-typed accessors map onto the Double ICONSOURCE and ICONINDEX columns. The
            ''' value type of property and column must match, because Get and Set take the typed
            ''' column.
            ''' </summary>
            Public Property ICONSOURCE As Double
                Get
                    Return Me.Get(DirectCast(_container, APDFTable).ICONSOURCEColumn)
                End Get
                Set(value As Double)
                    Me.Set(DirectCast(_container, APDFTable).ICONSOURCEColumn, value)
                End Set
            End Property
            Public Property ICONINDEX As Double
                Get
                    Return Me.Get(DirectCast(_container, APDFTable).ICONINDEXColumn)
                End Get
                Set(value As Double)
                    Me.Set(DirectCast(_container, APDFTable).ICONINDEXColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' COPYMODE and DOMAINRESTRICTION are Integer in both the table column and this
            ''' property. The view's accessors for them are typed ModelColumn(Of Integer, Integer).
            ''' </summary>
            Public Property COPYMODE As Integer
                Get
                    Return Me.Get(DirectCast(_container, APDFTable).COPYMODEColumn)
                End Get
                Set(value As Integer)
                    Me.Set(DirectCast(_container, APDFTable).COPYMODEColumn, value)
                End Set
            End Property
            Public Property DOMAINRESTRICTION As Integer
                Get
                    Return Me.Get(DirectCast(_container, APDFTable).DOMAINRESTRICTIONColumn)
                End Get
                Set(value As Integer)
                    Me.Set(DirectCast(_container, APDFTable).DOMAINRESTRICTIONColumn, value)
                End Set
            End Property
            Public Property TARGETFILTER As String
                Get
                    Return Me.Get(DirectCast(_container, APDFTable).TARGETFILTERColumn)
                End Get
                Set(value As String)
                    Me.Set(DirectCast(_container, APDFTable).TARGETFILTERColumn, value)
                End Set
            End Property
            Public Property LISTFILTER As String
                Get
                    Return Me.Get(DirectCast(_container, APDFTable).LISTFILTERColumn)
                End Get
                Set(value As String)
                    Me.Set(DirectCast(_container, APDFTable).LISTFILTERColumn, value)
                End Set
            End Property
        End Class
    End Class
#End Region


#Region "View"
    ''' <summary>
    ''' View-level column accessors each return a backing field and perform no lookup. They carry
    ''' two type arguments. For the APDF columns, the two types differ only for LARGEICON and
    ''' LOADTYPE, which pair Boolean with the Integer storage type of the table column.
    ''' </summary>
    Public ReadOnly Property APDF_APDFTYPColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _APDF_APDFTYPColumn
        End Get
    End Property

    Public ReadOnly Property APDF_BEZEICHNUNGColumn As ModelColumn(Of String, String)
        Get
            Return _APDF_BEZEICHNUNGColumn
        End Get
    End Property

    Public ReadOnly Property APDF_CAPTIONColumn As ModelColumn(Of String, String)
        Get
            Return _APDF_CAPTIONColumn
        End Get
    End Property

    Public ReadOnly Property APDF_COPYMODEColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _APDF_COPYMODEColumn
        End Get
    End Property

    Public ReadOnly Property APDF_DOMAINRESTRICTIONColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _APDF_DOMAINRESTRICTIONColumn
        End Get
    End Property

    Public ReadOnly Property APDF_FUNCTIONNAMEColumn As ModelColumn(Of String, String)
        Get
            Return _APDF_FUNCTIONNAMEColumn
        End Get
    End Property

    Public ReadOnly Property APDF_ICONINDEXColumn As ModelColumn(Of Double, Double)
        Get
            Return _APDF_ICONINDEXColumn
        End Get
    End Property

    Public ReadOnly Property APDF_ICONSOURCEColumn As ModelColumn(Of Double, Double)
        Get
            Return _APDF_ICONSOURCEColumn
        End Get
    End Property

    ''' <summary>
    ''' LARGEICON is Integer in APDFTable but exposed here with Boolean as its first type argument.
    ''' Consumers of this accessor therefore see a different first type than the table's own
    ''' LARGEICONColumn.
    ''' </summary>
    Public ReadOnly Property APDF_LARGEICONColumn As ModelColumn(Of Boolean, Integer)
        Get
            Return _APDF_LARGEICONColumn
        End Get
    End Property

    Public ReadOnly Property APDF_LISTFILTERColumn As ModelColumn(Of String, String)
        Get
            Return _APDF_LISTFILTERColumn
        End Get
    End Property

    ''' <summary>
    ''' Same Boolean-over-Integer pairing as LARGEICON, applied to the LOADTYPE table column.
    ''' </summary>
    Public ReadOnly Property APDF_LOADTYPEColumn As ModelColumn(Of Boolean, Integer)
        Get
            Return _APDF_LOADTYPEColumn
        End Get
    End Property

    Public ReadOnly Property APDF_PKEYColumn As ModelColumn(Of String, String)
        Get
            Return _APDF_PKEYColumn
        End Get
    End Property

    Public ReadOnly Property APDF_PRECONDITIONColumn As ModelColumn(Of String, String)
        Get
            Return _APDF_PRECONDITIONColumn
        End Get
    End Property

    Public ReadOnly Property APDF_PRIOColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _APDF_PRIOColumn
        End Get
    End Property

    Public ReadOnly Property APDF_QMODEColumn As ModelColumn(Of String, String)
        Get
            Return _APDF_QMODEColumn
        End Get
    End Property

    Public ReadOnly Property APDF_TARGETFILTERColumn As ModelColumn(Of String, String)
        Get
            Return _APDF_TARGETFILTERColumn
        End Get
    End Property

    ''' <summary>
    ''' From here on, the accessors expose columns of related tables rather than APDF's own columns,
    ''' starting with APDFST01's IDX and LFLDPARAMS.
    ''' </summary>
    Public ReadOnly Property APDFST01_IDXColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _APDFST01_IDXColumn
        End Get
    End Property

    Public ReadOnly Property APDFST01_LFLDPARAMSColumn As ModelColumn(Of String, String)
        Get
            Return _APDFST01_LFLDPARAMSColumn
        End Get
    End Property

    ''' <summary>
    ''' LFLDPKEY accessors cover VALUE and VALUE1 through VALUE7, plus the DB, FIC, INFOCONDPARAM
    ''' and QMODE variants. LFLDPKEY is also one of the two tables this view subscribes to in
    ''' AddLoadedHandler.
    ''' </summary>
    Public ReadOnly Property LFLDPKEY_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _LFLDPKEY_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property LFLDPKEY_VALUE1Column As ModelColumn(Of String, String)
        Get
            Return _LFLDPKEY_VALUE1Column
        End Get
    End Property

    Public ReadOnly Property LFLDPKEY_VALUE2Column As ModelColumn(Of String, String)
        Get
            Return _LFLDPKEY_VALUE2Column
        End Get
    End Property

    Public ReadOnly Property LFLDPKEY_VALUE3Column As ModelColumn(Of String, String)
        Get
            Return _LFLDPKEY_VALUE3Column
        End Get
    End Property

    Public ReadOnly Property LFLDPKEY_VALUE4Column As ModelColumn(Of String, String)
        Get
            Return _LFLDPKEY_VALUE4Column
        End Get
    End Property

    Public ReadOnly Property LFLDPKEY_VALUE5Column As ModelColumn(Of String, String)
        Get
            Return _LFLDPKEY_VALUE5Column
        End Get
    End Property

    Public ReadOnly Property LFLDPKEY_VALUE6Column As ModelColumn(Of String, String)
        Get
            Return _LFLDPKEY_VALUE6Column
        End Get
    End Property

    Public ReadOnly Property LFLDPKEY_VALUE7Column As ModelColumn(Of String, String)
        Get
            Return _LFLDPKEY_VALUE7Column
        End Get
    End Property

    Public ReadOnly Property LFLDPKEY_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _LFLDPKEY_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property LFLDPKEY_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _LFLDPKEY_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property LFLDPKEY_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _LFLDPKEY_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property LFLDPKEY_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _LFLDPKEY_VALUEQMODEColumn
        End Get
    End Property

    ''' <summary>
    ''' APDXCONTEXT and BASECONTEXT each expose VALUE, VALUE1 and VALUE2, plus the DB, FIC,
    ''' INFOCONDPARAM and QMODE variants. Both are among the child tables related to APDF by
    ''' REFPKEY.
    ''' </summary>
    Public ReadOnly Property APDXCONTEXT_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _APDXCONTEXT_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property APDXCONTEXT_VALUE1Column As ModelColumn(Of String, String)
        Get
            Return _APDXCONTEXT_VALUE1Column
        End Get
    End Property

    Public ReadOnly Property APDXCONTEXT_VALUE2Column As ModelColumn(Of String, String)
        Get
            Return _APDXCONTEXT_VALUE2Column
        End Get
    End Property

    Public ReadOnly Property APDXCONTEXT_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _APDXCONTEXT_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property APDXCONTEXT_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _APDXCONTEXT_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property APDXCONTEXT_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _APDXCONTEXT_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property APDXCONTEXT_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _APDXCONTEXT_VALUEQMODEColumn
        End Get
    End Property

    Public ReadOnly Property BASECONTEXT_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _BASECONTEXT_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property BASECONTEXT_VALUE1Column As ModelColumn(Of String, String)
        Get
            Return _BASECONTEXT_VALUE1Column
        End Get
    End Property

    Public ReadOnly Property BASECONTEXT_VALUE2Column As ModelColumn(Of String, String)
        Get
            Return _BASECONTEXT_VALUE2Column
        End Get
    End Property

    Public ReadOnly Property BASECONTEXT_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _BASECONTEXT_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property BASECONTEXT_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _BASECONTEXT_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property BASECONTEXT_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _BASECONTEXT_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property BASECONTEXT_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _BASECONTEXT_VALUEQMODEColumn
        End Get
    End Property

    ''' <summary>
    ''' COREFUNCTION and LISTPKEY expose no numbered VALUE columns. They have only VALUE and the DB,
    ''' FIC, INFOCONDPARAM and QMODE variants.
    ''' </summary>
    Public ReadOnly Property COREFUNCTION_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _COREFUNCTION_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property COREFUNCTION_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _COREFUNCTION_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property COREFUNCTION_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _COREFUNCTION_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property COREFUNCTION_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _COREFUNCTION_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property COREFUNCTION_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _COREFUNCTION_VALUEQMODEColumn
        End Get
    End Property

    ''' <summary>
    ''' ICON and QERY add only VALUE1 to the common set of VALUE, DB, FIC, INFOCONDPARAM and QMODE
    ''' accessors.
    ''' </summary>
    Public ReadOnly Property ICON_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _ICON_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property ICON_VALUE1Column As ModelColumn(Of String, String)
        Get
            Return _ICON_VALUE1Column
        End Get
    End Property

    Public ReadOnly Property ICON_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _ICON_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property ICON_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _ICON_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property ICON_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _ICON_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property ICON_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _ICON_VALUEQMODEColumn
        End Get
    End Property

    Public ReadOnly Property LISTPKEY_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _LISTPKEY_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property LISTPKEY_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _LISTPKEY_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property LISTPKEY_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _LISTPKEY_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property LISTPKEY_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _LISTPKEY_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property LISTPKEY_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _LISTPKEY_VALUEQMODEColumn
        End Get
    End Property

    Public ReadOnly Property QERY_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _QERY_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property QERY_VALUE1Column As ModelColumn(Of String, String)
        Get
            Return _QERY_VALUE1Column
        End Get
    End Property

    Public ReadOnly Property QERY_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _QERY_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property QERY_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _QERY_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property QERY_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _QERY_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property QERY_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _QERY_VALUEQMODEColumn
        End Get
    End Property

    ''' <summary>
    ''' The base registration runs first. This view then also registers for load events of the
    ''' APDFST01 and LFLDPKEY tables, looked up by name through Tables.Item.
    ''' </summary>
    Protected Overrides Sub AddLoadedHandler(loadable As ILoadable)
        MyBase.AddLoadedHandler(loadable)

        AddLoadedHandler(Me, Tables.Item("APDFST01")) 'Needed for Check whether APDFST01 are discontinued
        AddLoadedHandler(Me, Tables.Item("LFLDPKEY")) 'Needed for Lookup of LFLDPKEY.WERT
    End Sub

    ''' <summary>
    ''' Wraps each inner row in an APDFRowView bound to this view. DirectCast requires the inner row
    ''' to be an APDFTable.APDFRow, which is the type APDFTable.NewRow produces.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        Return New APDFRowView(Me, DirectCast(innerRow, APDFTable.APDFRow))
    End Function

    ''' <summary>
    ''' Reports the wrapper type created by NewRow above, not the inner APDFRow type that the table
    ''' reports.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As System.Type
        Get
            Return GetType(APDFRowView)
        End Get
    End Property

#End Region

End Class
End Namespace
