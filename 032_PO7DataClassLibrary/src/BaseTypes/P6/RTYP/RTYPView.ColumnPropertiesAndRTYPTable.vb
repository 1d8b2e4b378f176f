' Defines the RTYP model: a view that hands out typed column objects for its own fields and for
' fields of six child tables, and a nested table that declares 24 columns, registers them, builds
' nine child tables and links each one to the table's PKEY through the child's REFPKEY. When a
' document is given, the table constructor runs in a fixed order: column construction, AddColumns,
' CreateChildTables, the CreateRelation calls and finally InitClass. The table creates rows as
' RTYPRow and sets their initial key in InitRow, and the view's NewRow wraps them in RTYPRowView.
' RTYPRow reads and writes its values through the column objects held by its owning table.
Imports ObroFen.Data
Imports ObroFen.Data.Generic

Namespace BaseTypes.P6.RTYP

  Partial Public Class RTYPView
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' Each Column property returns its backing field unchanged. The RTYP_-prefixed ones cover this
    ''' table's own fields and are listed alphabetically, not in the table's column order.
    ''' </summary>
    Public ReadOnly Property RTYP_BEZEICHNUNGColumn() As ModelColumn(Of String, String)
      Get
        Return _RTYP_BEZEICHNUNGColumn
      End Get
    End Property

    ''' <summary>
    ''' The three DATUMÄN columns and DATUMZU are typed as Date, matching the Date-typed DATUMÄN and
    ''' DATUMZU columns of RTYPTable below.
    ''' </summary>
    Public ReadOnly Property RTYP_DATUMÄN1Column() As ModelColumn(Of Date, Date)
      Get
        Return _RTYP_DATUMÄN1Column
      End Get
    End Property

    Public ReadOnly Property RTYP_DATUMÄN2Column() As ModelColumn(Of Date, Date)
      Get
        Return _RTYP_DATUMÄN2Column
      End Get
    End Property

    Public ReadOnly Property RTYP_DATUMÄN3Column() As ModelColumn(Of Date, Date)
      Get
        Return _RTYP_DATUMÄN3Column
      End Get
    End Property

    Public ReadOnly Property RTYP_DATUMZUColumn() As ModelColumn(Of Date, Date)
      Get
        Return _RTYP_DATUMZUColumn
      End Get
    End Property

    ''' <summary>
    ''' The Integer-typed RTYP_ columns mirror the ModelColumn(Of Integer) fields of the same names
    ''' in RTYPTable.
    ''' </summary>
    Public ReadOnly Property RTYP_DELNULLPOSColumn() As ModelColumn(Of Integer, Integer)
      Get
        Return _RTYP_DELNULLPOSColumn
      End Get
    End Property

    Public ReadOnly Property RTYP_DLGRGBEARBColumn() As ModelColumn(Of Integer, Integer)
      Get
        Return _RTYP_DLGRGBEARBColumn
      End Get
    End Property

    Public ReadOnly Property RTYP_DLGRGKOPFColumn() As ModelColumn(Of Integer, Integer)
      Get
        Return _RTYP_DLGRGKOPFColumn
      End Get
    End Property

    Public ReadOnly Property RTYP_DLGTXTAUSGAColumn() As ModelColumn(Of Integer, Integer)
      Get
        Return _RTYP_DLGTXTAUSGAColumn
      End Get
    End Property

    Public ReadOnly Property RTYP_HINBEAColumn() As ModelColumn(Of String, String)
      Get
        Return _RTYP_HINBEAColumn
      End Get
    End Property

    Public ReadOnly Property RTYP_ISTKNDCDRGColumn() As ModelColumn(Of Integer, Integer)
      Get
        Return _RTYP_ISTKNDCDRGColumn
      End Get
    End Property

    Public ReadOnly Property RTYP_ISTTAXColumn() As ModelColumn(Of Integer, Integer)
      Get
        Return _RTYP_ISTTAXColumn
      End Get
    End Property

    Public ReadOnly Property RTYP_NURLKOSColumn() As ModelColumn(Of Integer, Integer)
      Get
        Return _RTYP_NURLKOSColumn
      End Get
    End Property

    ''' <summary>
    ''' PKEY is the one table column created with IsPKey set, and every relation built in the table
    ''' constructor joins from it.
    ''' </summary>
    Public ReadOnly Property RTYP_PKEYColumn() As ModelColumn(Of String, String)
      Get
        Return _RTYP_PKEYColumn
      End Get
    End Property

    Public ReadOnly Property RTYP_RGKOPIERENColumn() As ModelColumn(Of Integer, Integer)
      Get
        Return _RTYP_RGKOPIERENColumn
      End Get
    End Property

    Public ReadOnly Property RTYP_USERÄN1Column() As ModelColumn(Of String, String)
      Get
        Return _RTYP_USERÄN1Column
      End Get
    End Property

    Public ReadOnly Property RTYP_USERÄN2Column() As ModelColumn(Of String, String)
      Get
        Return _RTYP_USERÄN2Column
      End Get
    End Property

    Public ReadOnly Property RTYP_USERÄN3Column() As ModelColumn(Of String, String)
      Get
        Return _RTYP_USERÄN3Column
      End Get
    End Property

    Public ReadOnly Property RTYP_USERZUColumn() As ModelColumn(Of String, String)
      Get
        Return _RTYP_USERZUColumn
      End Get
    End Property

    Public ReadOnly Property RTYP_WFLTABIDColumn() As ModelColumn(Of String, String)
      Get
        Return _RTYP_WFLTABIDColumn
      End Get
    End Property

    Public ReadOnly Property RTYP_WFLTABKWEColumn() As ModelColumn(Of Integer, Integer)
      Get
        Return _RTYP_WFLTABKWEColumn
      End Get
    End Property

    Public ReadOnly Property RTYP_WFLTABMONColumn() As ModelColumn(Of Integer, Integer)
      Get
        Return _RTYP_WFLTABMONColumn
      End Get
    End Property

    ''' <summary>
    ''' From here on the properties come in groups of five (VALUE, VALUEDB, VALUEFIC,
    ''' VALUEINFOCONDPARAM and VALUEQMODE), one group each for AUFBREGSL, BSTEXT, BSTEXTNACH,
    ''' BSTEXTRGKO, FORMBRIEF and RGSTATUS. These are child tables that the table constructor
    ''' relates to PKEY.
    ''' </summary>
    Public ReadOnly Property AUFBREGSL_VALUEColumn() As ModelColumn(Of String, String)
      Get
        Return _AUFBREGSL_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property AUFBREGSL_VALUEDBColumn() As ModelColumn(Of String, String)
      Get
        Return _AUFBREGSL_VALUEDBColumn
      End Get
    End Property

    Public ReadOnly Property AUFBREGSL_VALUEFICColumn() As ModelColumn(Of String, String)
      Get
        Return _AUFBREGSL_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property AUFBREGSL_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
      Get
        Return _AUFBREGSL_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property AUFBREGSL_VALUEQMODEColumn() As ModelColumn(Of String, String)
      Get
        Return _AUFBREGSL_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property BSTEXT_VALUEColumn() As ModelColumn(Of String, String)
      Get
        Return _BSTEXT_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property BSTEXT_VALUEDBColumn() As ModelColumn(Of String, String)
      Get
        Return _BSTEXT_VALUEDBColumn
      End Get
    End Property

    Public ReadOnly Property BSTEXT_VALUEFICColumn() As ModelColumn(Of String, String)
      Get
        Return _BSTEXT_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property BSTEXT_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
      Get
        Return _BSTEXT_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property BSTEXT_VALUEQMODEColumn() As ModelColumn(Of String, String)
      Get
        Return _BSTEXT_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property BSTEXTNACH_VALUEColumn() As ModelColumn(Of String, String)
      Get
        Return _BSTEXTNACH_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property BSTEXTNACH_VALUEDBColumn() As ModelColumn(Of String, String)
      Get
        Return _BSTEXTNACH_VALUEDBColumn
      End Get
    End Property

    Public ReadOnly Property BSTEXTNACH_VALUEFICColumn() As ModelColumn(Of String, String)
      Get
        Return _BSTEXTNACH_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property BSTEXTNACH_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
      Get
        Return _BSTEXTNACH_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property BSTEXTNACH_VALUEQMODEColumn() As ModelColumn(Of String, String)
      Get
        Return _BSTEXTNACH_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property BSTEXTRGKO_VALUEColumn() As ModelColumn(Of String, String)
      Get
        Return _BSTEXTRGKO_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property BSTEXTRGKO_VALUEDBColumn() As ModelColumn(Of String, String)
      Get
        Return _BSTEXTRGKO_VALUEDBColumn
      End Get
    End Property

    Public ReadOnly Property BSTEXTRGKO_VALUEFICColumn() As ModelColumn(Of String, String)
      Get
        Return _BSTEXTRGKO_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property BSTEXTRGKO_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
      Get
        Return _BSTEXTRGKO_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property BSTEXTRGKO_VALUEQMODEColumn() As ModelColumn(Of String, String)
      Get
        Return _BSTEXTRGKO_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property FORMBRIEF_VALUEColumn() As ModelColumn(Of String, String)
      Get
        Return _FORMBRIEF_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property FORMBRIEF_VALUEDBColumn() As ModelColumn(Of String, String)
      Get
        Return _FORMBRIEF_VALUEDBColumn
      End Get
    End Property

    Public ReadOnly Property FORMBRIEF_VALUEFICColumn() As ModelColumn(Of String, String)
      Get
        Return _FORMBRIEF_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property FORMBRIEF_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
      Get
        Return _FORMBRIEF_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property FORMBRIEF_VALUEQMODEColumn() As ModelColumn(Of String, String)
      Get
        Return _FORMBRIEF_VALUEQMODEColumn
      End Get
    End Property

    ''' <summary>
    ''' RGSTATUS is the last group. BV_GEBONRBER, USERDATAENIDBER and USERDATZUIDBER are also
    ''' related to the table, but this view has no column properties for them.
    ''' </summary>
    Public ReadOnly Property RGSTATUS_VALUEColumn() As ModelColumn(Of String, String)
      Get
        Return _RGSTATUS_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property RGSTATUS_VALUEDBColumn() As ModelColumn(Of String, String)
      Get
        Return _RGSTATUS_VALUEDBColumn
      End Get
    End Property

    Public ReadOnly Property RGSTATUS_VALUEFICColumn() As ModelColumn(Of String, String)
      Get
        Return _RGSTATUS_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property RGSTATUS_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
      Get
        Return _RGSTATUS_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property RGSTATUS_VALUEQMODEColumn() As ModelColumn(Of String, String)
      Get
        Return _RGSTATUS_VALUEQMODEColumn
      End Get
    End Property

    ''' <summary>
    ''' Wraps a row of the underlying table in an RTYPRowView bound to this view. CType throws
    ''' InvalidCastException when the inner row is not an RTYPRow, so only rows made by
    ''' RTYPTable.NewRow can pass through here.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
      Return New RTYPRowView(Me, CType(innerRow, RTYPTable.RTYPRow))
    End Function

    ''' <summary>
    ''' Reports RTYPRowView, the same type that NewRow above produces, so callers that inspect
    ''' RowType see the type they actually receive.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As Type
      Get
        Return GetType(RTYPRowView)
      End Get
    End Property

    Partial Public Class RTYPTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' One read-only column object per stored field, assigned only in the constructors. The
      ''' declaration order matches the order AddColumns registers them in. ABFR and ABRZTDLG exist
      ''' here but have no property on the view above.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly DATUMÄN1Column As ModelColumn(Of Date)
      Public ReadOnly USERÄN1Column As ModelColumn(Of String)
      Public ReadOnly DATUMÄN2Column As ModelColumn(Of Date)
      Public ReadOnly USERÄN2Column As ModelColumn(Of String)
      Public ReadOnly DATUMÄN3Column As ModelColumn(Of Date)
      Public ReadOnly USERÄN3Column As ModelColumn(Of String)
      Public ReadOnly DATUMZUColumn As ModelColumn(Of Date)
      Public ReadOnly USERZUColumn As ModelColumn(Of String)
      Public ReadOnly BEZEICHNUNGColumn As ModelColumn(Of String)
      Public ReadOnly HINBEAColumn As ModelColumn(Of String)
      Public ReadOnly ABFRColumn As ModelColumn(Of String)
      Public ReadOnly DLGRGBEARBColumn As ModelColumn(Of Integer)
      Public ReadOnly DLGTXTAUSGAColumn As ModelColumn(Of Integer)
      Public ReadOnly RGKOPIERENColumn As ModelColumn(Of Integer)
      Public ReadOnly WFLTABIDColumn As ModelColumn(Of String)
      Public ReadOnly ISTTAXColumn As ModelColumn(Of Integer)
      Public ReadOnly WFLTABMONColumn As ModelColumn(Of Integer)
      Public ReadOnly ABRZTDLGColumn As ModelColumn(Of Integer)
      Public ReadOnly ISTKNDCDRGColumn As ModelColumn(Of Integer)
      Public ReadOnly DELNULLPOSColumn As ModelColumn(Of Integer)
      Public ReadOnly WFLTABKWEColumn As ModelColumn(Of Integer)
      Public ReadOnly DLGRGKOPFColumn As ModelColumn(Of Integer)
      Public ReadOnly NURLKOSColumn As ModelColumn(Of Integer)

      ''' <summary>
      ''' The parameterless constructor builds the same columns but takes no document. It creates no
      ''' child tables and no relations. Clone uses it to get a blank instance.
      ''' </summary>
      Protected Sub New()
        MyBase.New("RTYP")

        ' Marking PKEY with IsPKey is what makes it the table's key. The second argument is
        ' Nothing for every column in both constructors.
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        DATUMÄN1Column = New ModelColumn(Of Date)("DATUMÄN1", Nothing)
        USERÄN1Column = New ModelColumn(Of String)("USERÄN1", Nothing)
        DATUMÄN2Column = New ModelColumn(Of Date)("DATUMÄN2", Nothing)
        USERÄN2Column = New ModelColumn(Of String)("USERÄN2", Nothing)
        DATUMÄN3Column = New ModelColumn(Of Date)("DATUMÄN3", Nothing)
        USERÄN3Column = New ModelColumn(Of String)("USERÄN3", Nothing)
        DATUMZUColumn = New ModelColumn(Of Date)("DATUMZU", Nothing)
        USERZUColumn = New ModelColumn(Of String)("USERZU", Nothing)
        BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG", Nothing)
        HINBEAColumn = New ModelColumn(Of String)("HINBEA", Nothing)
        ABFRColumn = New ModelColumn(Of String)("ABFR", Nothing)
        DLGRGBEARBColumn = New ModelColumn(Of Integer)("DLGRGBEARB", Nothing)
        DLGTXTAUSGAColumn = New ModelColumn(Of Integer)("DLGTXTAUSGA", Nothing)
        RGKOPIERENColumn = New ModelColumn(Of Integer)("RGKOPIEREN", Nothing)
        WFLTABIDColumn = New ModelColumn(Of String)("WFLTABID", Nothing)
        ISTTAXColumn = New ModelColumn(Of Integer)("ISTTAX", Nothing)
        WFLTABMONColumn = New ModelColumn(Of Integer)("WFLTABMON", Nothing)
        ABRZTDLGColumn = New ModelColumn(Of Integer)("ABRZTDLG", Nothing)
        ISTKNDCDRGColumn = New ModelColumn(Of Integer)("ISTKNDCDRG", Nothing)
        DELNULLPOSColumn = New ModelColumn(Of Integer)("DELNULLPOS", Nothing)
        WFLTABKWEColumn = New ModelColumn(Of Integer)("WFLTABKWE", Nothing)
        DLGRGKOPFColumn = New ModelColumn(Of Integer)("DLGRGKOPF", Nothing)
        NURLKOSColumn = New ModelColumn(Of Integer)("NURLKOS", Nothing)

        ' AddColumns must run after every field is assigned; otherwise Columns.Add would receive
        ' Nothing for the unset ones. InitClass runs last, once the columns are registered.
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' This is the constructor used for a table that belongs to an RTYPDocument. Beyond the
      ''' columns, it creates the child tables and the nine PKEY-to-REFPKEY relations.
      ''' </summary>
      Public Sub New(document As RTYPDocument)
        MyBase.New("RTYP", document)

        ' This column list repeats the one in the parameterless constructor. A column added,
        ' removed or renamed must be changed in both places and in AddColumns, or the two ways of
        ' building the table will disagree.
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        DATUMÄN1Column = New ModelColumn(Of Date)("DATUMÄN1", Nothing)
        USERÄN1Column = New ModelColumn(Of String)("USERÄN1", Nothing)
        DATUMÄN2Column = New ModelColumn(Of Date)("DATUMÄN2", Nothing)
        USERÄN2Column = New ModelColumn(Of String)("USERÄN2", Nothing)
        DATUMÄN3Column = New ModelColumn(Of Date)("DATUMÄN3", Nothing)
        USERÄN3Column = New ModelColumn(Of String)("USERÄN3", Nothing)
        DATUMZUColumn = New ModelColumn(Of Date)("DATUMZU", Nothing)
        USERZUColumn = New ModelColumn(Of String)("USERZU", Nothing)
        BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG", Nothing)
        HINBEAColumn = New ModelColumn(Of String)("HINBEA", Nothing)
        ABFRColumn = New ModelColumn(Of String)("ABFR", Nothing)
        DLGRGBEARBColumn = New ModelColumn(Of Integer)("DLGRGBEARB", Nothing)
        DLGTXTAUSGAColumn = New ModelColumn(Of Integer)("DLGTXTAUSGA", Nothing)
        RGKOPIERENColumn = New ModelColumn(Of Integer)("RGKOPIEREN", Nothing)
        WFLTABIDColumn = New ModelColumn(Of String)("WFLTABID", Nothing)
        ISTTAXColumn = New ModelColumn(Of Integer)("ISTTAX", Nothing)
        WFLTABMONColumn = New ModelColumn(Of Integer)("WFLTABMON", Nothing)
        ABRZTDLGColumn = New ModelColumn(Of Integer)("ABRZTDLG", Nothing)
        ISTKNDCDRGColumn = New ModelColumn(Of Integer)("ISTKNDCDRG", Nothing)
        DELNULLPOSColumn = New ModelColumn(Of Integer)("DELNULLPOS", Nothing)
        WFLTABKWEColumn = New ModelColumn(Of Integer)("WFLTABKWE", Nothing)
        DLGRGKOPFColumn = New ModelColumn(Of Integer)("DLGRGKOPF", Nothing)
        NURLKOSColumn = New ModelColumn(Of Integer)("NURLKOS", Nothing)

        AddColumns()
        ' The child tables are created before the relations because each CreateRelation call below
        ' looks up a child table by name and fetches its REFPKEY column.
        CreateChildTables()

        ' Each relation pairs this table's PKEY, found by name in Columns, with the REFPKEY column
        ' of the named child table. A child row whose REFPKEY is "A" therefore belongs to the RTYP
        ' row whose PKEY is "A". The relation name is always "RTYP_" followed by the child table's
        ' name.
        MyBase.CreateRelation("RTYP_BV_GEBONRBER", MyBase.Columns.Column("PKEY"), MyBase.Column("BV_GEBONRBER", "REFPKEY"), True)
        MyBase.CreateRelation("RTYP_AUFBREGSL", MyBase.Columns.Column("PKEY"), MyBase.Column("AUFBREGSL", "REFPKEY"), True)
        MyBase.CreateRelation("RTYP_BSTEXT", MyBase.Columns.Column("PKEY"), MyBase.Column("BSTEXT", "REFPKEY"), True)
        MyBase.CreateRelation("RTYP_BSTEXTNACH", MyBase.Columns.Column("PKEY"), MyBase.Column("BSTEXTNACH", "REFPKEY"), True)
        MyBase.CreateRelation("RTYP_BSTEXTRGKO", MyBase.Columns.Column("PKEY"), MyBase.Column("BSTEXTRGKO", "REFPKEY"), True)
        MyBase.CreateRelation("RTYP_FORMBRIEF", MyBase.Columns.Column("PKEY"), MyBase.Column("FORMBRIEF", "REFPKEY"), True)
        MyBase.CreateRelation("RTYP_RGSTATUS", MyBase.Columns.Column("PKEY"), MyBase.Column("RGSTATUS", "REFPKEY"), True)
        MyBase.CreateRelation("RTYP_USERDATAENIDBER", MyBase.Columns.Column("PKEY"), MyBase.Column("USERDATAENIDBER", "REFPKEY"), True)
        MyBase.CreateRelation("RTYP_USERDATZUIDBER", MyBase.Columns.Column("PKEY"), MyBase.Column("USERDATZUIDBER", "REFPKEY"), True)

        ' InitClass comes after the relations, so it runs on a table whose columns, child tables
        ' and relations are all in place.
        InitClass()
      End Sub

      ''' <summary>
      ''' Creates a new instance of this class
      ''' </summary>
      ''' <returns>The new instance</returns>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' The clone starts from the parameterless constructor, which has columns but no document,
        ' child tables or relations. The object handed back is whatever InitClone returns for that
        ' fresh table.
        Return InitClone(New RTYPTable)
      End Function

      ''' <summary>
      ''' Columns are registered in the same order they are declared, with PKEY first. Both
      ''' constructors call this, and the relation setup depends on PKEY being present in Columns.
      ''' </summary>
      Protected Sub AddColumns()
        Columns.Add(PKEYColumn)
        Columns.Add(DATUMÄN1Column)
        Columns.Add(USERÄN1Column)
        Columns.Add(DATUMÄN2Column)
        Columns.Add(USERÄN2Column)
        Columns.Add(DATUMÄN3Column)
        Columns.Add(USERÄN3Column)
        Columns.Add(DATUMZUColumn)
        Columns.Add(USERZUColumn)
        Columns.Add(BEZEICHNUNGColumn)
        Columns.Add(HINBEAColumn)
        Columns.Add(ABFRColumn)
        Columns.Add(DLGRGBEARBColumn)
        Columns.Add(DLGTXTAUSGAColumn)
        Columns.Add(RGKOPIERENColumn)
        Columns.Add(WFLTABIDColumn)
        Columns.Add(ISTTAXColumn)
        Columns.Add(WFLTABMONColumn)
        Columns.Add(ABRZTDLGColumn)
        Columns.Add(ISTKNDCDRGColumn)
        Columns.Add(DELNULLPOSColumn)
        Columns.Add(WFLTABKWEColumn)
        Columns.Add(DLGRGKOPFColumn)
        Columns.Add(NURLKOSColumn)
      End Sub

      ''' <summary>
      ''' Each child table receives this table in its constructor, so any link back to RTYP is made
      ''' there. The locals are not used afterwards. BV_GEBONRBERTable is reached through
      ''' BV_GEBONRBERView, and the two USERDAT tables through RTYPView. Because the method is
      ''' Overridable, a subclass can change which children exist, but the CreateRelation calls
      ''' still expect all nine names.
      ''' </summary>
      Protected Overridable Sub CreateChildTables()
        Dim bV_GEBONRBERTable As New BV_GEBONRBERView.BV_GEBONRBERTable(Me)
        Dim aUFBREGSLTable As New AUFBREGSLTable(Me)
        Dim bSTEXTTable As New BSTEXTTable(Me)
        Dim bSTEXTNACHTable As New BSTEXTNACHTable(Me)
        Dim bSTEXTRGKOTable As New BSTEXTRGKOTable(Me)
        Dim fORMBRIEFTable As New FORMBRIEFTable(Me)
        Dim rGSTATUSTable As New RGSTATUSTable(Me)
        Dim uSERDATAENIDBERTable As New RTYPView.USERDATAENIDBERTable(Me)
        Dim uSERDATZUIDBERTable As New RTYPView.USERDATZUIDBERTable(Me)
      End Sub

      ''' <summary>
      ''' Creates a new instance of a modelview based on this instance
      ''' </summary>
      ''' <param name="parentRelation">The parent relation. This 'links' the new modelview to the parent modelview</param>
      ''' <param name="parentRow">The parent row. This 'links' the new modelview to the parent modelview</param>
      ''' <returns>The new modelview</returns>
      ''' <remarks>Creates a new modelview. The new modelview has the same model as the current model of this instance</remarks>
      Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
        ' Both arguments go unused here. The view is built from this table alone, so every call
        ' returns a new, separate RTYPView over the same table.
        Return New RTYPView(Me)
      End Function

      ''' <summary>
      ''' Sets the key column of each new row to initialPrimaryKeyValue before the row is returned.
      ''' Every row from NewRow therefore starts with the same key until a caller assigns its own.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = initialPrimaryKeyValue
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        ' Builds an RTYPRow owned by this table and passes it through InitRow, so new rows never
        ' skip the initial key assignment.
        Return InitRow(New RTYPRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As Type
        Get
          ' Reports RTYPRow, the type NewRow creates, and the view's NewRow casts to this type.
          Return GetType(RTYPRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          ' The table reports itself as TABLE_QUERY.
          Return PatConstants.enumTableKind.TABLE_QUERY
        End Get
      End Property

      Partial Public Class RTYPRow
        Inherits ObroFen.Data.ModelRow

        ''' <summary>
        ''' A row is bound to one RTYPTable, and its typed properties read their column objects from
        ''' that table.
        ''' </summary>
        Public Sub New(table As RTYPTable)
          MyBase.New(table)
        End Sub

        ''' <summary>
        ''' Each typed property casts the row's container to RTYPTable, takes the matching column
        ''' field and hands it to the base Get or Set. The value is stored under that column object,
        ''' not in a field of the row.
        ''' </summary>
        Public Property PKEY() As String
          Get
            ' If the row's container is not an RTYPTable, CType throws InvalidCastException before
            ' any value is read.
            Return [Get](CType(_container, RTYPTable).PKEYColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, RTYPTable).PKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' DATUMÄN1 is a Date, so it goes through the Date-typed column. A value of another type
        ''' has to be converted before it reaches Set.
        ''' </summary>
        Public Property DATUMÄN1() As Date
          Get
            Return [Get](CType(_container, RTYPTable).DATUMÄN1Column)
          End Get
          Set(value As Date)
            [Set](CType(_container, RTYPTable).DATUMÄN1Column, value)
          End Set
        End Property

        Public Property USERÄN1() As String
          Get
            Return [Get](CType(_container, RTYPTable).USERÄN1Column)
          End Get
          Set(value As String)
            [Set](CType(_container, RTYPTable).USERÄN1Column, value)
          End Set
        End Property

        Public Property DATUMÄN2() As Date
          Get
            Return [Get](CType(_container, RTYPTable).DATUMÄN2Column)
          End Get
          Set(value As Date)
            [Set](CType(_container, RTYPTable).DATUMÄN2Column, value)
          End Set
        End Property

        Public Property USERÄN2() As String
          Get
            Return [Get](CType(_container, RTYPTable).USERÄN2Column)
          End Get
          Set(value As String)
            [Set](CType(_container, RTYPTable).USERÄN2Column, value)
          End Set
        End Property

      End Class


    End Class

  End Class

End Namespace
