' Exposes the column set of a view over the BUBE table and defines that table's schema and links.
' The view publishes one read-only ModelColumn property per field. Those prefixed BUBE_ mirror the
' table's own columns one to one, with the same value type. The ADRSNR_, BEZDATSEG_, BUTEXT_,
' BUTYP_, FORDVERBKTO_ and UZ_ groups match child tables the table relates to. NewRow wraps each
' table row in a BUBERowView, the type RowType reports. The nested BUBETable declares 28 columns
' as fields, and when built for a BUBEDocument it also creates child tables and 11 relations from
' its PKEY to each child's REFPKEY.
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.BUBE
Partial Public Class BUBEView
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' Each BUBE_ property hands back its stored column object and builds nothing in the getter.
    ''' The text after BUBE_ is a column name declared in BUBETable below, here BEZPKEY, and the
    ''' value type agrees with that table column, here String on both sides.
    ''' </summary>
    Public ReadOnly Property BUBE_BEZPKEYColumn As ModelColumn(Of String, String)
        Get
            Return _BUBE_BEZPKEYColumn
        End Get
    End Property

    ''' <summary>
    ''' Date-typed because the table declares BLGDATUM as ModelColumn(Of Date); the same pairing
    ''' holds for the other Date mirrors such as DATUMZU and DATEVUEBERGABEDATUM.
    ''' </summary>
    Public ReadOnly Property BUBE_BLGDATUMColumn As ModelColumn(Of Date, Date)
        Get
            Return _BUBE_BLGDATUMColumn
        End Get
    End Property

    Public ReadOnly Property BUBE_BLGNRColumn As ModelColumn(Of String, String)
        Get
            Return _BUBE_BLGNRColumn
        End Get
    End Property

    ''' <summary>
    ''' Integer mirror of BRUTTOAUFT; VERBUCHT, STORNIERT, STORNO and DATEVUEBERGABEFLG are the
    ''' other Integer columns and are exposed the same way.
    ''' </summary>
    Public ReadOnly Property BUBE_BRUTTOAUFTColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _BUBE_BRUTTOAUFTColumn
        End Get
    End Property

    Public ReadOnly Property BUBE_BUNRColumn As ModelColumn(Of String, String)
        Get
            Return _BUBE_BUNRColumn
        End Get
    End Property

    Public ReadOnly Property BUBE_BUPERColumn As ModelColumn(Of String, String)
        Get
            Return _BUBE_BUPERColumn
        End Get
    End Property

    Public ReadOnly Property BUBE_DATEVUEBERGABEDATUMColumn As ModelColumn(Of Date, Date)
        Get
            Return _BUBE_DATEVUEBERGABEDATUMColumn
        End Get
    End Property

    Public ReadOnly Property BUBE_DATEVUEBERGABEFLGColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _BUBE_DATEVUEBERGABEFLGColumn
        End Get
    End Property

    Public ReadOnly Property BUBE_DATEVUEBERGABEUIDColumn As ModelColumn(Of String, String)
        Get
            Return _BUBE_DATEVUEBERGABEUIDColumn
        End Get
    End Property

    Public ReadOnly Property BUBE_DATUMÄN1Column As ModelColumn(Of Date, Date)
        Get
            Return _BUBE_DATUMÄN1Column
        End Get
    End Property

    Public ReadOnly Property BUBE_DATUMÄN2Column As ModelColumn(Of Date, Date)
        Get
            Return _BUBE_DATUMÄN2Column
        End Get
    End Property

    Public ReadOnly Property BUBE_DATUMÄN3Column As ModelColumn(Of Date, Date)
        Get
            Return _BUBE_DATUMÄN3Column
        End Get
    End Property

    Public ReadOnly Property BUBE_DATUMZUColumn As ModelColumn(Of Date, Date)
        Get
            Return _BUBE_DATUMZUColumn
        End Get
    End Property

    ''' <summary>
    ''' Decimal mirror of GESBUBRUTTO, one of the two table columns, with MERKSUMME, that are
    ''' created with an explicit 0D default rather than Nothing.
    ''' </summary>
    Public ReadOnly Property BUBE_GESBUBRUTTOColumn As ModelColumn(Of Decimal, Decimal)
        Get
            Return _BUBE_GESBUBRUTTOColumn
        End Get
    End Property

    Public ReadOnly Property BUBE_JOURNALSEITEColumn As ModelColumn(Of String, String)
        Get
            Return _BUBE_JOURNALSEITEColumn
        End Get
    End Property

    ''' <summary>
    ''' Second Decimal column; like GESBUBRUTTO its table column is constructed with 0D as its
    ''' default.
    ''' </summary>
    Public ReadOnly Property BUBE_MERKSUMMEColumn As ModelColumn(Of Decimal, Decimal)
        Get
            Return _BUBE_MERKSUMMEColumn
        End Get
    End Property

    Public ReadOnly Property BUBE_OPBUKYColumn As ModelColumn(Of String, String)
        Get
            Return _BUBE_OPBUKYColumn
        End Get
    End Property

    Public ReadOnly Property BUBE_OPDIFKYColumn As ModelColumn(Of String, String)
        Get
            Return _BUBE_OPDIFKYColumn
        End Get
    End Property

    ''' <summary>
    ''' Mirrors the one table column flagged IsPKey, which is also the source column of every
    ''' relation the table's document constructor creates.
    ''' </summary>
    Public ReadOnly Property BUBE_PKEYColumn As ModelColumn(Of String, String)
        Get
            Return _BUBE_PKEYColumn
        End Get
    End Property

    Public ReadOnly Property BUBE_STANDORTColumn As ModelColumn(Of String, String)
        Get
            Return _BUBE_STANDORTColumn
        End Get
    End Property

    Public ReadOnly Property BUBE_STORNIERTColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _BUBE_STORNIERTColumn
        End Get
    End Property

    Public ReadOnly Property BUBE_STORNOColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _BUBE_STORNOColumn
        End Get
    End Property

    Public ReadOnly Property BUBE_USERÄN1Column As ModelColumn(Of String, String)
        Get
            Return _BUBE_USERÄN1Column
        End Get
    End Property

    Public ReadOnly Property BUBE_USERÄN2Column As ModelColumn(Of String, String)
        Get
            Return _BUBE_USERÄN2Column
        End Get
    End Property

    Public ReadOnly Property BUBE_USERÄN3Column As ModelColumn(Of String, String)
        Get
            Return _BUBE_USERÄN3Column
        End Get
    End Property

    Public ReadOnly Property BUBE_USERZUColumn As ModelColumn(Of String, String)
        Get
            Return _BUBE_USERZUColumn
        End Get
    End Property

    Public ReadOnly Property BUBE_VERBUCHTColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _BUBE_VERBUCHTColumn
        End Get
    End Property

    Public ReadOnly Property BUBE_WÄHRSLColumn As ModelColumn(Of String, String)
        Get
            Return _BUBE_WÄHRSLColumn
        End Get
    End Property

    ''' <summary>
    ''' ADRSNR_ group, one of the child-table groups: five String columns with the suffixes VALUE,
    ''' VALUEDB, VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE. The prefix is the name of the child
    ''' table joined through the relation BUBE_ADRSNR. BUTEXT, BUTYP, FORDVERBKTO and UZ repeat this
    ''' exact five-suffix pattern.
    ''' </summary>
    Public ReadOnly Property ADRSNR_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _ADRSNR_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property ADRSNR_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _ADRSNR_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property ADRSNR_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _ADRSNR_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property ADRSNR_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _ADRSNR_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property ADRSNR_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _ADRSNR_VALUEQMODEColumn
        End Get
    End Property

    ''' <summary>
    ''' BEZDATSEG is the only group that adds numbered columns VALUE1 to VALUE5 next to the five
    ''' common suffixes, giving eleven properties for this prefix. Its child table is joined through
    ''' the relation BUBE_BEZDATSEG.
    ''' </summary>
    Public ReadOnly Property BEZDATSEG_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _BEZDATSEG_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property BEZDATSEG_VALUE1Column As ModelColumn(Of String, String)
        Get
            Return _BEZDATSEG_VALUE1Column
        End Get
    End Property

    Public ReadOnly Property BEZDATSEG_VALUE2Column As ModelColumn(Of String, String)
        Get
            Return _BEZDATSEG_VALUE2Column
        End Get
    End Property

    Public ReadOnly Property BEZDATSEG_VALUE3Column As ModelColumn(Of String, String)
        Get
            Return _BEZDATSEG_VALUE3Column
        End Get
    End Property

    Public ReadOnly Property BEZDATSEG_VALUE4Column As ModelColumn(Of String, String)
        Get
            Return _BEZDATSEG_VALUE4Column
        End Get
    End Property

    Public ReadOnly Property BEZDATSEG_VALUE5Column As ModelColumn(Of String, String)
        Get
            Return _BEZDATSEG_VALUE5Column
        End Get
    End Property

    Public ReadOnly Property BEZDATSEG_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _BEZDATSEG_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property BEZDATSEG_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _BEZDATSEG_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property BEZDATSEG_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _BEZDATSEG_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property BEZDATSEG_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _BEZDATSEG_VALUEQMODEColumn
        End Get
    End Property

    ''' <summary>
    ''' BUTEXT group, same five suffixes as ADRSNR; its child table is linked through the relation
    ''' BUBE_BUTEXT.
    ''' </summary>
    Public ReadOnly Property BUTEXT_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _BUTEXT_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property BUTEXT_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _BUTEXT_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property BUTEXT_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _BUTEXT_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property BUTEXT_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _BUTEXT_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property BUTEXT_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _BUTEXT_VALUEQMODEColumn
        End Get
    End Property

    ''' <summary>
    ''' BUTYP group, same five suffixes; its child table is linked through the relation BUBE_BUTYP.
    ''' </summary>
    Public ReadOnly Property BUTYP_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _BUTYP_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property BUTYP_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _BUTYP_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property BUTYP_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _BUTYP_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property BUTYP_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _BUTYP_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property BUTYP_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _BUTYP_VALUEQMODEColumn
        End Get
    End Property

    ''' <summary>
    ''' FORDVERBKTO group, same five suffixes; its child table is linked through the relation
    ''' BUBE_FORDVERBKTO.
    ''' </summary>
    Public ReadOnly Property FORDVERBKTO_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _FORDVERBKTO_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property FORDVERBKTO_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _FORDVERBKTO_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property FORDVERBKTO_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _FORDVERBKTO_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property FORDVERBKTO_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _FORDVERBKTO_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property FORDVERBKTO_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _FORDVERBKTO_VALUEQMODEColumn
        End Get
    End Property

    ''' <summary>
    ''' UZ group, last of the six child groups. The relations to BV_KTOBER, BV_PAKSTBER, FEGRU,
    ''' USERDATAENIDBER and USERDATZUIDBER have no column group in this view.
    ''' </summary>
    Public ReadOnly Property UZ_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _UZ_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property UZ_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _UZ_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property UZ_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _UZ_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property UZ_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _UZ_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property UZ_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _UZ_VALUEQMODEColumn
        End Get
    End Property

    ''' <summary>
    ''' Turns a raw table row into the view's row type by pairing it with this view. CType demands
    ''' that innerRow be a BUBETable.BUBERow: any other ModelRowBase subtype throws
    ''' InvalidCastException here, while Nothing casts to Nothing and is passed into the BUBERowView
    ''' constructor as is.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New BUBERowView(Me, CType(innerRow, BUBETable.BUBERow))
    End Function
    ''' <summary>
    ''' Must name the same type NewRow creates; both say BUBERowView, so changing the row class
    ''' means changing both places together.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As System.Type
        Get
            Return GetType(BUBERowView)
        End Get
    End Property

    Partial Public Class BUBETable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' Field initializers run right after MyBase.New and before the rest of the constructor
        ''' body, so every column object already exists when AddColumns is called. The string is the
        ''' column's name, and the relation calls find PKEY by that name through
        ''' Columns.Column("PKEY"). Renaming it here would break all 11 CreateRelation lines. Only
        ''' this column sets IsPKey.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        ''' <summary>
        ''' The ÄN1 to ÄN3 and ZU columns come in Date and String pairs (DATUMÄN1 with USERÄN1, and
        ''' so on); each is mirrored by a BUBE_ property of the same type in the view.
        ''' </summary>
        Public ReadOnly DATUMÄN1Column As ModelColumn(Of Date) = New ModelColumn(Of Date)("DATUMÄN1", Nothing)
        Public ReadOnly USERÄN1Column As ModelColumn(Of String) = New ModelColumn(Of String)("USERÄN1", Nothing)
        Public ReadOnly DATUMÄN2Column As ModelColumn(Of Date) = New ModelColumn(Of Date)("DATUMÄN2", Nothing)
        Public ReadOnly USERÄN2Column As ModelColumn(Of String) = New ModelColumn(Of String)("USERÄN2", Nothing)
        Public ReadOnly DATUMÄN3Column As ModelColumn(Of Date) = New ModelColumn(Of Date)("DATUMÄN3", Nothing)
        Public ReadOnly USERÄN3Column As ModelColumn(Of String) = New ModelColumn(Of String)("USERÄN3", Nothing)
        Public ReadOnly DATUMZUColumn As ModelColumn(Of Date) = New ModelColumn(Of Date)("DATUMZU", Nothing)
        Public ReadOnly USERZUColumn As ModelColumn(Of String) = New ModelColumn(Of String)("USERZU", Nothing)
        Public ReadOnly BUPERColumn As ModelColumn(Of String) = New ModelColumn(Of String)("BUPER", Nothing)
        Public ReadOnly BLGDATUMColumn As ModelColumn(Of Date) = New ModelColumn(Of Date)("BLGDATUM", Nothing)
        Public ReadOnly BLGNRColumn As ModelColumn(Of String) = New ModelColumn(Of String)("BLGNR", Nothing)
        ''' <summary>
        ''' Integer columns such as VERBUCHT, STORNIERT and STORNO receive Nothing as their second
        ''' argument, the same as the String and Date columns.
        ''' </summary>
        Public ReadOnly VERBUCHTColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("VERBUCHT", Nothing)
        Public ReadOnly JOURNALSEITEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("JOURNALSEITE", Nothing)
        Public ReadOnly STORNIERTColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("STORNIERT", Nothing)
        Public ReadOnly STORNOColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("STORNO", Nothing)
        Public ReadOnly BEZPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("BEZPKEY", Nothing)
        Public ReadOnly WÄHRSLColumn As ModelColumn(Of String) = New ModelColumn(Of String)("WÄHRSL", Nothing)
        ''' <summary>
        ''' GESBUBRUTTO and MERKSUMME are the only columns given an explicit 0D instead of Nothing
        ''' as the second constructor argument.
        ''' </summary>
        Public ReadOnly GESBUBRUTTOColumn As ModelColumn(Of Decimal) = New ModelColumn(Of Decimal)("GESBUBRUTTO", 0D)
        Public ReadOnly BRUTTOAUFTColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("BRUTTOAUFT", Nothing)
        Public ReadOnly MERKSUMMEColumn As ModelColumn(Of Decimal) = New ModelColumn(Of Decimal)("MERKSUMME", 0D)
        Public ReadOnly OPBUKYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("OPBUKY", Nothing)
        Public ReadOnly OPDIFKYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("OPDIFKY", Nothing)
        Public ReadOnly BUNRColumn As ModelColumn(Of String) = New ModelColumn(Of String)("BUNR", Nothing)
        Public ReadOnly STANDORTColumn As ModelColumn(Of String) = New ModelColumn(Of String)("STANDORT", Nothing)
        ''' <summary>
        ''' The three DATEVUEBERGABE columns have three types: an Integer flag, a Date and a String,
        ''' each mirrored by a same-typed BUBE_ property.
        ''' </summary>
        Public ReadOnly DATEVUEBERGABEFLGColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("DATEVUEBERGABEFLG", Nothing)
        Public ReadOnly DATEVUEBERGABEDATUMColumn As ModelColumn(Of Date) = New ModelColumn(Of Date)("DATEVUEBERGABEDATUM", Nothing)
        Public ReadOnly DATEVUEBERGABEUIDColumn As ModelColumn(Of String) = New ModelColumn(Of String)("DATEVUEBERGABEUID", Nothing)

        ''' <summary>
        ''' Document-less constructor: it registers the columns and runs InitClass but creates no
        ''' child tables and no relations. In the shown code only Clone calls it.
        ''' </summary>
        Protected Sub New()
            MyBase.New("BUBE")
            ' The column fields are already built by their initializers, so AddColumns runs on
            ' complete column objects.
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' The order matters. The base is given the document first. AddColumns makes PKEY available
        ''' for the Columns.Column("PKEY") lookups. CreateChildTables runs before the relations,
        ''' which resolve each child's REFPKEY column by table name. InitClass comes last.
        ''' </summary>
        Public Sub New(ByVal document As BUBEDocument)
            MyBase.New("BUBE", document)
            AddColumns()
            CreateChildTables()

            ' Eleven relations, each named BUBE_ plus the child table name, all from this table's
            ' PKEY to the child's REFPKEY and all passing True. Adding a child means adding its
            ' line here after CreateChildTables, and using the same table name string in both
            ' arguments.
            CreateRelation("BUBE_BV_KTOBER", Columns.Column("PKEY"), [Column]("BV_KTOBER", "REFPKEY"), True)
            CreateRelation("BUBE_BV_PAKSTBER", Columns.Column("PKEY"), [Column]("BV_PAKSTBER", "REFPKEY"), True)
            CreateRelation("BUBE_FEGRU", Columns.Column("PKEY"), [Column]("FEGRU", "REFPKEY"), True)
            CreateRelation("BUBE_ADRSNR", Columns.Column("PKEY"), [Column]("ADRSNR", "REFPKEY"), True)
            CreateRelation("BUBE_BEZDATSEG", Columns.Column("PKEY"), [Column]("BEZDATSEG", "REFPKEY"), True)
            CreateRelation("BUBE_BUTEXT", Columns.Column("PKEY"), [Column]("BUTEXT", "REFPKEY"), True)
            CreateRelation("BUBE_BUTYP", Columns.Column("PKEY"), [Column]("BUTYP", "REFPKEY"), True)
            CreateRelation("BUBE_FORDVERBKTO", Columns.Column("PKEY"), [Column]("FORDVERBKTO", "REFPKEY"), True)
            ' The two USERDAT relations point at children that, like BV_KTOBER, BV_PAKSTBER and
            ' FEGRU, have no matching column group in the view above.
            CreateRelation("BUBE_USERDATAENIDBER", Columns.Column("PKEY"), [Column]("USERDATAENIDBER", "REFPKEY"), True)
            CreateRelation("BUBE_USERDATZUIDBER", Columns.Column("PKEY"), [Column]("USERDATZUIDBER", "REFPKEY"), True)
            CreateRelation("BUBE_UZ", Columns.Column("PKEY"), [Column]("UZ", "REFPKEY"), True)
            ' As in the protected constructor, InitClass runs only after every column, and here
            ' every relation, is in place.
            InitClass()
        End Sub

        ''' <summary>
        ''' The copy starts from the protected constructor, so it is built with the columns but
        ''' without a document, child tables or relations. Anything beyond that on the returned
        ''' table comes from InitClone.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New BUBETable())
        End Function

    End Class

End Class
End Namespace
