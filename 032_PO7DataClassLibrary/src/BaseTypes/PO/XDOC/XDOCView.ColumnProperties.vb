' Defines the columns of the XDOC view. A nested XDOCTable declares fifteen typed columns for the
' XDOC table. When that table is built for a document, it also joins its PKEY to the REFPKEY
' column of twenty-four child tables. The view exposes read-only properties that return typed
' columns for XDOC itself and for thirteen of those children. The document constructor builds
' columns, child tables and relations, while the protected parameterless constructor, which Clone
' uses, builds only the columns. Rows come in through NewRow, which wraps an inner XDOCRow in an
' XDOCRowView, and RowType reports that same wrapper type.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic

Namespace BaseTypes.PO.XDOC

    Partial Public Class XDOCView
        Inherits ObroFen.Data.Specialized.ModelView

#Region "Columns (XDOCTable)"
        Partial Public Class XDOCTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Primary key column. Both constructors set IsPKey on it, and every relation in the
            ''' document constructor uses it as the parent side against a child's REFPKEY.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly BEZEICHNUNGColumn As ModelColumn(Of String)
            ''' <summary>
            ''' Date columns are built with Date.MinValue as their default, not Nothing, because
            ''' DateTime is a value type; that minimum is the value the column starts from.
            ''' </summary>
            Public ReadOnly STATEDATEColumn As ModelColumn(Of DateTime)
            Public ReadOnly DSDATEColumn As ModelColumn(Of DateTime)
            Public ReadOnly DSCOMMENTColumn As ModelColumn(Of String)
            ''' <summary>
            ''' Int16 columns take 0S, the Short literal zero, as their default. PATTERN here is a
            ''' column of XDOC itself and is separate from the PATTERNPKEY child table related
            ''' further down.
            ''' </summary>
            Public ReadOnly PATTERNColumn As ModelColumn(Of Int16)
            Public ReadOnly CONTAINERColumn As ModelColumn(Of String)
            Public ReadOnly RESOURCENAMEColumn As ModelColumn(Of String)
            Public ReadOnly ORIGINALFILENAMEColumn As ModelColumn(Of String)
            Public ReadOnly DOCDATEColumn As ModelColumn(Of DateTime)
            Public ReadOnly FORMLETTERColumn As ModelColumn(Of String)
            Public ReadOnly ALTIDColumn As ModelColumn(Of String)
            Public ReadOnly SPRSLColumn As ModelColumn(Of String)
            Public ReadOnly SHOWFILENAMETYPEColumn As ModelColumn(Of Int16)
            Public ReadOnly SHOWFILENAMETEXTColumn As ModelColumn(Of String)

            ''' <summary>
            ''' Protected, so only this type (as Clone does) or a subclass can call it. It names the
            ''' table XDOC but passes no document and skips CreateChildTables and every
            ''' CreateRelation call, so this constructor alone leaves the table with no child tables
            ''' or relations of its own.
            ''' </summary>
            Protected Sub New()
                MyBase.New("XDOC")

                ' Every field is assigned before AddColumns is called below, so AddColumns runs
                ' with all fifteen columns already built. Each column gets its database name and a
                ' default value that fits its type.
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG", Nothing)
                STATEDATEColumn = New ModelColumn(Of Date)("STATEDATE", Date.MinValue)
                DSDATEColumn = New ModelColumn(Of Date)("DSDATE", Date.MinValue)
                DSCOMMENTColumn = New ModelColumn(Of String)("DSCOMMENT", Nothing)
                PATTERNColumn = New ModelColumn(Of Int16)("PATTERN", 0S)
                CONTAINERColumn = New ModelColumn(Of String)("CONTAINER", Nothing)
                RESOURCENAMEColumn = New ModelColumn(Of String)("RESOURCENAME", Nothing)
                ORIGINALFILENAMEColumn = New ModelColumn(Of String)("ORIGINALFILENAME", Nothing)
                DOCDATEColumn = New ModelColumn(Of Date)("DOCDATE", Date.MinValue)
                FORMLETTERColumn = New ModelColumn(Of String)("FORMLETTER", Nothing)
                ALTIDColumn = New ModelColumn(Of String)("ALTID", Nothing)
                SPRSLColumn = New ModelColumn(Of String)("SPRSL", Nothing)
                SHOWFILENAMETYPEColumn = New ModelColumn(Of Int16)("SHOWFILENAMETYPE", 0S)
                SHOWFILENAMETEXTColumn = New ModelColumn(Of String)("SHOWFILENAMETEXT", Nothing)

                ' AddColumns follows the fifteen assignments and InitClass comes last, the same
                ' order the document constructor keeps around its extra steps.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Builds the same fifteen columns as the protected constructor, then the child tables,
            ''' then twenty-four parent-child relations, and only then calls InitClass.
            ''' </summary>
            Public Sub New(ByVal document As XDOCDocument)
                MyBase.New("XDOC", document)

                ' These assignments must stay identical to those in the parameterless constructor.
                ' Clone builds through that constructor, so any mismatch would give the instance
                ' Clone starts from a different column set than tables built here.
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG", Nothing)
                STATEDATEColumn = New ModelColumn(Of Date)("STATEDATE", Date.MinValue)
                DSDATEColumn = New ModelColumn(Of Date)("DSDATE", Date.MinValue)
                DSCOMMENTColumn = New ModelColumn(Of String)("DSCOMMENT", Nothing)
                PATTERNColumn = New ModelColumn(Of Int16)("PATTERN", 0S)
                CONTAINERColumn = New ModelColumn(Of String)("CONTAINER", Nothing)
                RESOURCENAMEColumn = New ModelColumn(Of String)("RESOURCENAME", Nothing)
                ORIGINALFILENAMEColumn = New ModelColumn(Of String)("ORIGINALFILENAME", Nothing)
                DOCDATEColumn = New ModelColumn(Of Date)("DOCDATE", Date.MinValue)
                FORMLETTERColumn = New ModelColumn(Of String)("FORMLETTER", Nothing)
                ALTIDColumn = New ModelColumn(Of String)("ALTID", Nothing)
                SPRSLColumn = New ModelColumn(Of String)("SPRSL", Nothing)
                SHOWFILENAMETYPEColumn = New ModelColumn(Of Int16)("SHOWFILENAMETYPE", 0S)
                SHOWFILENAMETEXTColumn = New ModelColumn(Of String)("SHOWFILENAMETEXT", Nothing)

                ' AddColumns comes before everything else here, so this table's own PKEY is
                ' already in place when the relations below fetch it with Columns.Column("PKEY").
                AddColumns()
                ' Child tables are created before any relation because each CreateRelation call
                ' looks up a child column by table name, for example MyBase.Column("XDOCST03",
                ' "REFPKEY"). Moving this line below the relations would make those lookups name
                ' tables that do not exist yet.
                CreateChildTables()

                ' Each relation follows one pattern. Its name is XDOC_ plus the child table name,
                ' the parent column is this table's PKEY, the child column is that table's
                ' REFPKEY, and all twenty-four pass the same True flag. Adding a child means
                ' adding a line here and making sure CreateChildTables creates that table.
                MyBase.CreateRelation("XDOC_XDOCST03", MyBase.Columns.Column("PKEY"), MyBase.Column("XDOCST03", "REFPKEY"), True)
                MyBase.CreateRelation("XDOC_XDOCST05", MyBase.Columns.Column("PKEY"), MyBase.Column("XDOCST05", "REFPKEY"), True)
                MyBase.CreateRelation("XDOC_XDOCST01", MyBase.Columns.Column("PKEY"), MyBase.Column("XDOCST01", "REFPKEY"), True)
                MyBase.CreateRelation("XDOC_XDOCST02", MyBase.Columns.Column("PKEY"), MyBase.Column("XDOCST02", "REFPKEY"), True)
                MyBase.CreateRelation("XDOC_XDOCST04", MyBase.Columns.Column("PKEY"), MyBase.Column("XDOCST04", "REFPKEY"), True)
                MyBase.CreateRelation("XDOC_USERDATZUIDBER", MyBase.Columns.Column("PKEY"), MyBase.Column("USERDATZUIDBER", "REFPKEY"), True)
                MyBase.CreateRelation("XDOC_USERDATAENIDBER", MyBase.Columns.Column("PKEY"), MyBase.Column("USERDATAENIDBER", "REFPKEY"), True)
                ' From here on, most children share their names with prefixes of the view
                ' properties below, such as STATE, CATEGORY and SCOPE. The XDOCST01 to XDOCST05
                ' and the two USERDAT children above have no such properties.
                MyBase.CreateRelation("XDOC_STATE", MyBase.Columns.Column("PKEY"), MyBase.Column("STATE", "REFPKEY"), True)
                MyBase.CreateRelation("XDOC_CATEGORY", MyBase.Columns.Column("PKEY"), MyBase.Column("CATEGORY", "REFPKEY"), True)
                MyBase.CreateRelation("XDOC_SCOPE", MyBase.Columns.Column("PKEY"), MyBase.Column("SCOPE", "REFPKEY"), True)
                MyBase.CreateRelation("XDOC_DATASOURCE", MyBase.Columns.Column("PKEY"), MyBase.Column("DATASOURCE", "REFPKEY"), True)
                ' FEGRUBER, like STARTPARAMBER, _RELA_RELA and _PAIN_PAIN, is related here but has
                ' no column properties on the view. That makes eleven such children, alongside the
                ' thirteen that do have them.
                MyBase.CreateRelation("XDOC_FEGRUBER", MyBase.Columns.Column("PKEY"), MyBase.Column("FEGRUBER", "REFPKEY"), True)
                MyBase.CreateRelation("XDOC_PASSAGES", MyBase.Columns.Column("PKEY"), MyBase.Column("PASSAGES", "REFPKEY"), True)
                MyBase.CreateRelation("XDOC_S564PKEY", MyBase.Columns.Column("PKEY"), MyBase.Column("S564PKEY", "REFPKEY"), True)
                MyBase.CreateRelation("XDOC_DOCTYPE", MyBase.Columns.Column("PKEY"), MyBase.Column("DOCTYPE", "REFPKEY"), True)
                MyBase.CreateRelation("XDOC_STORAGE", MyBase.Columns.Column("PKEY"), MyBase.Column("STORAGE", "REFPKEY"), True)
                MyBase.CreateRelation("XDOC_LAN", MyBase.Columns.Column("PKEY"), MyBase.Column("LAN", "REFPKEY"), True)
                MyBase.CreateRelation("XDOC_STARTPARAMBER", MyBase.Columns.Column("PKEY"), MyBase.Column("STARTPARAMBER", "REFPKEY"), True)
                MyBase.CreateRelation("XDOC_ORIGIN", MyBase.Columns.Column("PKEY"), MyBase.Column("ORIGIN", "REFPKEY"), True)
                MyBase.CreateRelation("XDOC_STATEUSER", MyBase.Columns.Column("PKEY"), MyBase.Column("STATEUSER", "REFPKEY"), True)
                MyBase.CreateRelation("XDOC_PATTERNPKEY", MyBase.Columns.Column("PKEY"), MyBase.Column("PATTERNPKEY", "REFPKEY"), True)
                MyBase.CreateRelation("XDOC_LAND", MyBase.Columns.Column("PKEY"), MyBase.Column("LAND", "REFPKEY"), True)
                ' Child names that begin with an underscore keep it, so the relation name gets a
                ' double underscore: XDOC_ plus _RELA_RELA gives XDOC__RELA_RELA.
                MyBase.CreateRelation("XDOC__RELA_RELA", MyBase.Columns.Column("PKEY"), MyBase.Column("_RELA_RELA", "REFPKEY"), True)
                MyBase.CreateRelation("XDOC__PAIN_PAIN", MyBase.Columns.Column("PKEY"), MyBase.Column("_PAIN_PAIN", "REFPKEY"), True)

                ' InitClass runs only after every relation exists, matching its last position in
                ' the parameterless constructor.
                InitClass()
            End Sub

            ''' <summary>
            ''' Clone starts from the protected parameterless constructor, so the new instance is
            ''' built without a document, child tables or relations, and is handed to InitClone to
            ''' finish. Beyond its fifteen columns, the clone gets whatever InitClone carries over.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New XDOCTable())
            End Function

        End Class
#End Region

        ''' <summary>
        ''' The XDOC_ properties mirror the fifteen XDOCTable columns one to one, in alphabetical
        ''' order rather than table order. Each returns a ModelColumn(Of T, T) whose two type
        ''' arguments equal the table column's type, for example String for ALTID.
        ''' </summary>
        Public ReadOnly Property XDOC_ALTIDColumn() As ModelColumn(Of String, String)
            Get
                ' Each getter returns its stored field directly, with no lookup or Nothing check,
                ' so a caller gets whatever that field holds.
                Return _XDOC_ALTIDColumn
            End Get
        End Property
        Public ReadOnly Property XDOC_BEZEICHNUNGColumn() As ModelColumn(Of String, String)
            Get
                Return _XDOC_BEZEICHNUNGColumn
            End Get
        End Property
        Public ReadOnly Property XDOC_CONTAINERColumn() As ModelColumn(Of String, String)
            Get
                Return _XDOC_CONTAINERColumn
            End Get
        End Property
        ''' <summary>
        ''' Date columns use DateTime for both type arguments, matching the DateTime fields DOCDATE,
        ''' DSDATE and STATEDATE in XDOCTable.
        ''' </summary>
        Public ReadOnly Property XDOC_DOCDATEColumn() As ModelColumn(Of DateTime, DateTime)
            Get
                Return _XDOC_DOCDATEColumn
            End Get
        End Property
        Public ReadOnly Property XDOC_DSCOMMENTColumn() As ModelColumn(Of String, String)
            Get
                Return _XDOC_DSCOMMENTColumn
            End Get
        End Property
        Public ReadOnly Property XDOC_DSDATEColumn() As ModelColumn(Of DateTime, DateTime)
            Get
                Return _XDOC_DSDATEColumn
            End Get
        End Property
        Public ReadOnly Property XDOC_FORMLETTERColumn() As ModelColumn(Of String, String)
            Get
                Return _XDOC_FORMLETTERColumn
            End Get
        End Property
        Public ReadOnly Property XDOC_ORIGINALFILENAMEColumn() As ModelColumn(Of String, String)
            Get
                Return _XDOC_ORIGINALFILENAMEColumn
            End Get
        End Property
        ''' <summary>
        ''' PATTERN and SHOWFILENAMETYPE are the only Int16 columns on the view, matching their
        ''' Int16 fields in the table.
        ''' </summary>
        Public ReadOnly Property XDOC_PATTERNColumn() As ModelColumn(Of Int16, Int16)
            Get
                Return _XDOC_PATTERNColumn
            End Get
        End Property
        ''' <summary>
        ''' The view's handle on the key column that every relation in XDOCTable joins on.
        ''' </summary>
        Public ReadOnly Property XDOC_PKEYColumn() As ModelColumn(Of String, String)
            Get
                Return _XDOC_PKEYColumn
            End Get
        End Property
        Public ReadOnly Property XDOC_RESOURCENAMEColumn() As ModelColumn(Of String, String)
            Get
                Return _XDOC_RESOURCENAMEColumn
            End Get
        End Property
        Public ReadOnly Property XDOC_SHOWFILENAMETEXTColumn() As ModelColumn(Of String, String)
            Get
                Return _XDOC_SHOWFILENAMETEXTColumn
            End Get
        End Property
        Public ReadOnly Property XDOC_SHOWFILENAMETYPEColumn() As ModelColumn(Of Int16, Int16)
            Get
                Return _XDOC_SHOWFILENAMETYPEColumn
            End Get
        End Property
        Public ReadOnly Property XDOC_SPRSLColumn() As ModelColumn(Of String, String)
            Get
                Return _XDOC_SPRSLColumn
            End Get
        End Property
        Public ReadOnly Property XDOC_STATEDATEColumn() As ModelColumn(Of DateTime, DateTime)
            Get
                Return _XDOC_STATEDATEColumn
            End Get
        End Property
        ''' <summary>
        ''' From here on, the properties cover columns of related child tables, each named as child
        ''' prefix plus column. Every prefix has VALUE, VALUEDB, VALUEFIC, VALUEINFOCONDPARAM and
        ''' VALUEQMODE, and all of these columns are String-typed. There are thirteen prefixes, each
        ''' matching a child joined through PKEY to REFPKEY in XDOCTable.
        ''' </summary>
        Public ReadOnly Property CATEGORY_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _CATEGORY_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property CATEGORY_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _CATEGORY_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property CATEGORY_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _CATEGORY_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property CATEGORY_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _CATEGORY_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property CATEGORY_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _CATEGORY_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property DATASOURCE_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _DATASOURCE_VALUEColumn
            End Get
        End Property
        ''' <summary>
        ''' DATASOURCE adds VALUE1 through VALUE5 to the five common suffixes, ten properties in
        ''' all. ORIGIN has the same ten, while PATTERNPKEY adds only VALUE1 and VALUE2, for seven.
        ''' </summary>
        Public ReadOnly Property DATASOURCE_VALUE1Column() As ModelColumn(Of String, String)
            Get
                Return _DATASOURCE_VALUE1Column
            End Get
        End Property
        Public ReadOnly Property DATASOURCE_VALUE2Column() As ModelColumn(Of String, String)
            Get
                Return _DATASOURCE_VALUE2Column
            End Get
        End Property
        Public ReadOnly Property DATASOURCE_VALUE3Column() As ModelColumn(Of String, String)
            Get
                Return _DATASOURCE_VALUE3Column
            End Get
        End Property
        Public ReadOnly Property DATASOURCE_VALUE4Column() As ModelColumn(Of String, String)
            Get
                Return _DATASOURCE_VALUE4Column
            End Get
        End Property
        Public ReadOnly Property DATASOURCE_VALUE5Column() As ModelColumn(Of String, String)
            Get
                Return _DATASOURCE_VALUE5Column
            End Get
        End Property
        Public ReadOnly Property DATASOURCE_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _DATASOURCE_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property DATASOURCE_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _DATASOURCE_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property DATASOURCE_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _DATASOURCE_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property DATASOURCE_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _DATASOURCE_VALUEQMODEColumn
            End Get
        End Property
        ''' <summary>
        ''' DOCTYPE has only the five common suffixes, as do most of the prefixes that follow.
        ''' </summary>
        Public ReadOnly Property DOCTYPE_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _DOCTYPE_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property DOCTYPE_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _DOCTYPE_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property DOCTYPE_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _DOCTYPE_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property DOCTYPE_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _DOCTYPE_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property DOCTYPE_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _DOCTYPE_VALUEQMODEColumn
            End Get
        End Property
        ''' <summary>
        ''' LAN and LAND are separate child tables, each joined by its own XDOC_LAN or XDOC_LAND
        ''' relation, so their columns are not interchangeable despite the similar names.
        ''' </summary>
        Public ReadOnly Property LAN_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _LAN_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property LAN_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _LAN_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property LAN_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _LAN_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property LAN_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _LAN_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property LAN_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _LAN_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property LAND_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _LAND_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property LAND_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _LAND_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property LAND_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _LAND_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property LAND_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _LAND_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property LAND_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _LAND_VALUEQMODEColumn
            End Get
        End Property
        ''' <summary>
        ''' ORIGIN repeats the DATASOURCE layout: VALUE, VALUE1 to VALUE5, and the four suffixed
        ''' columns.
        ''' </summary>
        Public ReadOnly Property ORIGIN_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _ORIGIN_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property ORIGIN_VALUE1Column() As ModelColumn(Of String, String)
            Get
                Return _ORIGIN_VALUE1Column
            End Get
        End Property
        Public ReadOnly Property ORIGIN_VALUE2Column() As ModelColumn(Of String, String)
            Get
                Return _ORIGIN_VALUE2Column
            End Get
        End Property
        Public ReadOnly Property ORIGIN_VALUE3Column() As ModelColumn(Of String, String)
            Get
                Return _ORIGIN_VALUE3Column
            End Get
        End Property
        Public ReadOnly Property ORIGIN_VALUE4Column() As ModelColumn(Of String, String)
            Get
                Return _ORIGIN_VALUE4Column
            End Get
        End Property
        Public ReadOnly Property ORIGIN_VALUE5Column() As ModelColumn(Of String, String)
            Get
                Return _ORIGIN_VALUE5Column
            End Get
        End Property
        Public ReadOnly Property ORIGIN_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _ORIGIN_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property ORIGIN_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _ORIGIN_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property ORIGIN_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _ORIGIN_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property ORIGIN_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _ORIGIN_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property PASSAGES_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _PASSAGES_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property PASSAGES_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _PASSAGES_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property PASSAGES_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _PASSAGES_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property PASSAGES_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _PASSAGES_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property PASSAGES_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _PASSAGES_VALUEQMODEColumn
            End Get
        End Property
        ''' <summary>
        ''' PATTERNPKEY belongs to the child table joined as XDOC_PATTERNPKEY, not to the Int16
        ''' PATTERN column of XDOC itself. It has VALUE1 and VALUE2 but no VALUE3 to VALUE5.
        ''' </summary>
        Public ReadOnly Property PATTERNPKEY_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _PATTERNPKEY_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property PATTERNPKEY_VALUE1Column() As ModelColumn(Of String, String)
            Get
                Return _PATTERNPKEY_VALUE1Column
            End Get
        End Property
        Public ReadOnly Property PATTERNPKEY_VALUE2Column() As ModelColumn(Of String, String)
            Get
                Return _PATTERNPKEY_VALUE2Column
            End Get
        End Property
        Public ReadOnly Property PATTERNPKEY_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _PATTERNPKEY_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property PATTERNPKEY_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _PATTERNPKEY_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property PATTERNPKEY_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _PATTERNPKEY_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property PATTERNPKEY_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _PATTERNPKEY_VALUEQMODEColumn
            End Get
        End Property
        ''' <summary>
        ''' S564PKEY is a child table in its own right, joined by the XDOC_S564PKEY relation, and
        ''' carries the five common suffixes.
        ''' </summary>
        Public ReadOnly Property S564PKEY_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _S564PKEY_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property S564PKEY_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _S564PKEY_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property S564PKEY_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _S564PKEY_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property S564PKEY_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _S564PKEY_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property S564PKEY_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _S564PKEY_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property SCOPE_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _SCOPE_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property SCOPE_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _SCOPE_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property SCOPE_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _SCOPE_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property SCOPE_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _SCOPE_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property SCOPE_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _SCOPE_VALUEQMODEColumn
            End Get
        End Property
        ''' <summary>
        ''' STATE and STATEUSER are distinct children with separate relations, and the STATE_
        ''' columns are unrelated to the XDOC_STATEDATE column of the main table.
        ''' </summary>
        Public ReadOnly Property STATE_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _STATE_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property STATE_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _STATE_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property STATE_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _STATE_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property STATE_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _STATE_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property STATE_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _STATE_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property STATEUSER_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _STATEUSER_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property STATEUSER_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _STATEUSER_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property STATEUSER_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _STATEUSER_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property STATEUSER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _STATEUSER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property STATEUSER_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _STATEUSER_VALUEQMODEColumn
            End Get
        End Property
        ''' <summary>
        ''' STORAGE is the last prefix. With it the view exposes 92 column properties: 15 for XDOC
        ''' and 77 for children, made up of ten prefixes at five each plus 10, 10 and 7.
        ''' </summary>
        Public ReadOnly Property STORAGE_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _STORAGE_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property STORAGE_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _STORAGE_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property STORAGE_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _STORAGE_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property STORAGE_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _STORAGE_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property STORAGE_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _STORAGE_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' Called with an inner table row and returns the view row that wraps it, pairing this view
        ''' with the row so that the row view can reach the column properties above.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            ' Going through CObj turns the conversion into a runtime cast from Object. An inner
            ' row that is not an XDOCTable.XDOCRow throws InvalidCastException here, while Nothing
            ' passes through as Nothing.
            Return New XDOCRowView(Me, CType(CObj(innerRow), XDOCTable.XDOCRow))
        End Function

        ''' <summary>
        ''' Reports XDOCRowView, the same type NewRow constructs, so the two must change together if
        ''' the row view type is ever replaced.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(XDOCRowView)
            End Get
        End Property

    End Class

End Namespace
