' Defines the "TAXA" table model: one typed column object per field, a set of child tables each
' tied back to this table's PKEY, and a nested row class whose typed properties read and write
' through those column objects. The public constructor runs in a fixed order. It creates the
' columns, registers them with AddColumns, builds the child tables, links each child through its
' REFPKEY column with CreateRelation, and calls InitClass last. The protected parameterless
' constructor, reached through Clone, does only the column work and InitClass, with no children or
' relations. New rows come from NewRow, which passes each TAXARow through InitRow so that its key
' starts as initialPrimaryKeyValue.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.TAXA

Partial Public Class TAXAView
  Inherits ObroFen.Data.Specialized.ModelView

  Partial Public Class TAXATable
    Inherits ObroFen.Data.Specialized.ModelTable

#Region "primary table"

    ''' <summary>
    ''' Builds a table with no document, no child tables and no relations. It creates the columns,
    ''' registers them and initialises the class. Clone relies on this constructor.
    ''' </summary>
    Protected Sub New()
      MyBase.New("TAXA")

      ' PKEY is the only column flagged IsPKey, so InitRow's PrimaryKeyColumn refers to it. Every
      ' column passes Nothing as its second argument except the two Integer columns, which pass 0.
      PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      DATUMÄN1Column = New ModelColumn(Of Date)("DATUMÄN1", Nothing)
      USERÄN1Column = New ModelColumn(Of String)("USERÄN1", Nothing)
      DATUMÄN2Column = New ModelColumn(Of Date)("DATUMÄN2", Nothing)
      USERÄN2Column = New ModelColumn(Of String)("USERÄN2", Nothing)
      DATUMÄN3Column = New ModelColumn(Of Date)("DATUMÄN3", Nothing)
      USERÄN3Column = New ModelColumn(Of String)("USERÄN3", Nothing)
      DATUMZUColumn = New ModelColumn(Of Date)("DATUMZU", Nothing)
      USERZUColumn = New ModelColumn(Of String)("USERZU", Nothing)
      STATUSDATColumn = New ModelColumn(Of Date)("STATUSDAT", Nothing)
      STATUSUIDColumn = New ModelColumn(Of String)("STATUSUID", Nothing)
      NAMEAGANColumn = New ModelColumn(Of String)("NAMEAGAN", Nothing)
      STATUSAKTColumn = New ModelColumn(Of String)("STATUSAKT", Nothing)
      STATUSSACHColumn = New ModelColumn(Of String)("STATUSSACH", Nothing)
      LANDSLColumn = New ModelColumn(Of String)("LANDSL", Nothing)
      VGARTColumn = New ModelColumn(Of String)("VGART", Nothing)
      TIWORTColumn = New ModelColumn(Of String)("TIWORT", Nothing)
      LZTAKTIONDTColumn = New ModelColumn(Of Date)("LZTAKTIONDT", Nothing)
      LZTREAKTIONDTColumn = New ModelColumn(Of Date)("LZTREAKTIONDT", Nothing)
      NEXTAKTIONDTColumn = New ModelColumn(Of Date)("NEXTAKTIONDT", Nothing)
      AKTFLLDATColumn = New ModelColumn(Of Date)("AKTFLLDAT", Nothing)
      SUCHMONATColumn = New ModelColumn(Of Date)("SUCHMONAT", Nothing)
      RGDATUMColumn = New ModelColumn(Of Date)("RGDATUM", Nothing)
      RGKOTABLEEXTColumn = New ModelColumn(Of String)("RGKOTABLEEXT", Nothing)
      AMTAZColumn = New ModelColumn(Of String)("AMTAZ", Nothing)
      NETTOSTPFLColumn = New ModelColumn(Of Decimal)("NETTOSTPFL", Nothing)
      NETTOSTFREIColumn = New ModelColumn(Of Decimal)("NETTOSTFREI", Nothing)
      MWSTBETRAGColumn = New ModelColumn(Of Decimal)("MWSTBETRAG", Nothing)
      POSBETRAGColumn = New ModelColumn(Of Decimal)("POSBETRAG", Nothing)
      RGWÄHRSLColumn = New ModelColumn(Of String)("RGWÄHRSL", Nothing)
      MWSTSLColumn = New ModelColumn(Of String)("MWSTSL", Nothing)
      AKFAMSLColumn = New ModelColumn(Of String)("AKFAMSL", Nothing)
      TAXZHLÜBERColumn = New ModelColumn(Of String)("TAXZHLÜBER", Nothing)
      BEMERKUNGColumn = New ModelColumn(Of String)("BEMERKUNG", Nothing)
      TAXZHLÜBERAPColumn = New ModelColumn(Of String)("TAXZHLÜBERAP", Nothing)
      ISMUSTERMASKEColumn = New ModelColumn(Of Integer)("ISMUSTERMASKE", 0)
      ISIMPREMINDERColumn = New ModelColumn(Of Integer)("ISIMPREMINDER", 0)
      DENREMINDACTIONColumn = New ModelColumn(Of String)("DENREMINDACTION", Nothing)
      M07FLLDATColumn = New ModelColumn(Of Date)("M07FLLDAT", Nothing)

      ' AddColumns reads the fields assigned just above, so it has to run after all of them are
      ' set.
      AddColumns()

      ' InitClass runs only after the columns are registered.
      InitClass()

    End Sub

    ''' <summary>
    ''' Builds the full table for a TAXADocument, with the same columns as the protected constructor
    ''' plus the child tables and relations. The column block here repeats the one above, so
    ''' changing a column means editing both blocks, AddColumns, and the matching TAXARow property.
    ''' </summary>
    Public Sub New(document As TAXADocument)
      MyBase.New("TAXA", document)

      PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      DATUMÄN1Column = New ModelColumn(Of Date)("DATUMÄN1", Nothing)
      USERÄN1Column = New ModelColumn(Of String)("USERÄN1", Nothing)
      DATUMÄN2Column = New ModelColumn(Of Date)("DATUMÄN2", Nothing)
      USERÄN2Column = New ModelColumn(Of String)("USERÄN2", Nothing)
      DATUMÄN3Column = New ModelColumn(Of Date)("DATUMÄN3", Nothing)
      USERÄN3Column = New ModelColumn(Of String)("USERÄN3", Nothing)
      DATUMZUColumn = New ModelColumn(Of Date)("DATUMZU", Nothing)
      USERZUColumn = New ModelColumn(Of String)("USERZU", Nothing)
      STATUSDATColumn = New ModelColumn(Of Date)("STATUSDAT", Nothing)
      STATUSUIDColumn = New ModelColumn(Of String)("STATUSUID", Nothing)
      NAMEAGANColumn = New ModelColumn(Of String)("NAMEAGAN", Nothing)
      STATUSAKTColumn = New ModelColumn(Of String)("STATUSAKT", Nothing)
      STATUSSACHColumn = New ModelColumn(Of String)("STATUSSACH", Nothing)
      LANDSLColumn = New ModelColumn(Of String)("LANDSL", Nothing)
      VGARTColumn = New ModelColumn(Of String)("VGART", Nothing)
      TIWORTColumn = New ModelColumn(Of String)("TIWORT", Nothing)
      LZTAKTIONDTColumn = New ModelColumn(Of Date)("LZTAKTIONDT", Nothing)
      LZTREAKTIONDTColumn = New ModelColumn(Of Date)("LZTREAKTIONDT", Nothing)
      NEXTAKTIONDTColumn = New ModelColumn(Of Date)("NEXTAKTIONDT", Nothing)
      AKTFLLDATColumn = New ModelColumn(Of Date)("AKTFLLDAT", Nothing)
      SUCHMONATColumn = New ModelColumn(Of Date)("SUCHMONAT", Nothing)
      RGDATUMColumn = New ModelColumn(Of Date)("RGDATUM", Nothing)
      RGKOTABLEEXTColumn = New ModelColumn(Of String)("RGKOTABLEEXT", Nothing)
      AMTAZColumn = New ModelColumn(Of String)("AMTAZ", Nothing)
      NETTOSTPFLColumn = New ModelColumn(Of Decimal)("NETTOSTPFL", Nothing)
      NETTOSTFREIColumn = New ModelColumn(Of Decimal)("NETTOSTFREI", Nothing)
      MWSTBETRAGColumn = New ModelColumn(Of Decimal)("MWSTBETRAG", Nothing)
      POSBETRAGColumn = New ModelColumn(Of Decimal)("POSBETRAG", Nothing)
      RGWÄHRSLColumn = New ModelColumn(Of String)("RGWÄHRSL", Nothing)
      MWSTSLColumn = New ModelColumn(Of String)("MWSTSL", Nothing)
      AKFAMSLColumn = New ModelColumn(Of String)("AKFAMSL", Nothing)
      TAXZHLÜBERColumn = New ModelColumn(Of String)("TAXZHLÜBER", Nothing)
      BEMERKUNGColumn = New ModelColumn(Of String)("BEMERKUNG", Nothing)
      TAXZHLÜBERAPColumn = New ModelColumn(Of String)("TAXZHLÜBERAP", Nothing)
      ISMUSTERMASKEColumn = New ModelColumn(Of Integer)("ISMUSTERMASKE", 0)
      ISIMPREMINDERColumn = New ModelColumn(Of Integer)("ISIMPREMINDER", 0)
      DENREMINDACTIONColumn = New ModelColumn(Of String)("DENREMINDACTION", Nothing)
      M07FLLDATColumn = New ModelColumn(Of Date)("M07FLLDAT", Nothing)

      ' The registration order in AddColumns fixes the column order, and it must run before the
      ' relations look up "PKEY" in Columns.
      AddColumns()

      ' Each CreateRelation call below finds the child's REFPKEY column by child table name, so
      ' every child table has to exist before the first relation is created.
      CreateChildTables()

      ' Every relation follows one pattern: the name is "TAXA_" plus the child table name, the
      ' parent side is this table's PKEY, the child side is that table's REFPKEY, and the flag is
      ' True. There are 23 relations, one for each child created in CreateChildTables, in the same
      ' order. Adding a child means adding a line there and a matching line here.
      CreateRelation("TAXA_BV_AKTIONDTIDBER", Columns.Column("PKEY"), Column("BV_AKTIONDTIDBER", "REFPKEY"), True)
      CreateRelation("TAXA_BV_BMERKMIDBER", Columns.Column("PKEY"), Column("BV_BMERKMIDBER", "REFPKEY"), True)
      CreateRelation("TAXA_BV_BTRCODEIDBER", Columns.Column("PKEY"), Column("BV_BTRCODEIDBER", "REFPKEY"), True)
      CreateRelation("TAXA_BV_REAKTIONDTIDBER", Columns.Column("PKEY"), Column("BV_REAKTIONDTIDBER", "REFPKEY"), True)
      CreateRelation("TAXA_FEGRU", Columns.Column("PKEY"), Column("FEGRU", "REFPKEY"), True)
      CreateRelation("TAXA_FLLIDBER", Columns.Column("PKEY"), Column("FLLIDBER", "REFPKEY"), True)
      CreateRelation("TAXA_RGSUMBTRIDBER", Columns.Column("PKEY"), Column("RGSUMBTRIDBER", "REFPKEY"), True)
      CreateRelation("TAXA_SONSTDTIDBER", Columns.Column("PKEY"), Column("SONSTDTIDBER", "REFPKEY"), True)
      CreateRelation("TAXA_SORTKYBER", Columns.Column("PKEY"), Column("SORTKYBER", "REFPKEY"), True)
      CreateRelation("TAXA_AKTABRSTUFE", Columns.Column("PKEY"), Column("AKTABRSTUFE", "REFPKEY"), True)
      CreateRelation("TAXA_BEASTATUS", Columns.Column("PKEY"), Column("BEASTATUS", "REFPKEY"), True)
      CreateRelation("TAXA_LZTAKTIONID", Columns.Column("PKEY"), Column("LZTAKTIONID", "REFPKEY"), True)
      CreateRelation("TAXA_LZTAKTIONUID", Columns.Column("PKEY"), Column("LZTAKTIONUID", "REFPKEY"), True)
      CreateRelation("TAXA_LZTREAKTIONID", Columns.Column("PKEY"), Column("LZTREAKTIONID", "REFPKEY"), True)
      CreateRelation("TAXA_LZTREAKTIONUID", Columns.Column("PKEY"), Column("LZTREAKTIONUID", "REFPKEY"), True)
      CreateRelation("TAXA_NAMEAGANID", Columns.Column("PKEY"), Column("NAMEAGANID", "REFPKEY"), True)
      CreateRelation("TAXA_NEXTAKTIONID", Columns.Column("PKEY"), Column("NEXTAKTIONID", "REFPKEY"), True)
      CreateRelation("TAXA_TAXANLASS", Columns.Column("PKEY"), Column("TAXANLASS", "REFPKEY"), True)
      CreateRelation("TAXA_TAXLDSL", Columns.Column("PKEY"), Column("TAXLDSL", "REFPKEY"), True)
      CreateRelation("TAXA_TAXZHLÜBERPERS", Columns.Column("PKEY"), Column("TAXZHLÜBERPERS", "REFPKEY"), True)
      CreateRelation("TAXA_USERDATAENIDBER", Columns.Column("PKEY"), Column("USERDATAENIDBER", "REFPKEY"), True)
      CreateRelation("TAXA_USERDATZUIDBER", Columns.Column("PKEY"), Column("USERDATZUIDBER", "REFPKEY"), True)
      CreateRelation("TAXA_UZ", Columns.Column("PKEY"), Column("UZ", "REFPKEY"), True)

      ' InitClass runs last, after the columns, the children and the relations are all in place.
      InitClass()

    End Sub

#End Region ' primary table

    ''' <summary>
    ''' The copy is built with the parameterless constructor, so it starts with columns only, with
    ''' no document, children or relations, and InitClone does the rest of the copying.
    ''' </summary>
    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Return InitClone(New TAXATable)
    End Function

    ''' <summary>
    ''' Registers the 39 column fields in a fixed order, and that order is the column order of the
    ''' table. Both constructors call it after assigning every field and before anything looks up a
    ''' column by name.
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
      Columns.Add(STATUSDATColumn)
      Columns.Add(STATUSUIDColumn)
      Columns.Add(NAMEAGANColumn)
      Columns.Add(STATUSAKTColumn)
      Columns.Add(STATUSSACHColumn)
      Columns.Add(LANDSLColumn)
      Columns.Add(VGARTColumn)
      Columns.Add(TIWORTColumn)
      Columns.Add(LZTAKTIONDTColumn)
      Columns.Add(LZTREAKTIONDTColumn)
      Columns.Add(NEXTAKTIONDTColumn)
      Columns.Add(AKTFLLDATColumn)
      Columns.Add(SUCHMONATColumn)
      Columns.Add(RGDATUMColumn)
      Columns.Add(RGKOTABLEEXTColumn)
      Columns.Add(AMTAZColumn)
      Columns.Add(NETTOSTPFLColumn)
      Columns.Add(NETTOSTFREIColumn)
      Columns.Add(MWSTBETRAGColumn)
      Columns.Add(POSBETRAGColumn)
      Columns.Add(RGWÄHRSLColumn)
      Columns.Add(MWSTSLColumn)
      Columns.Add(AKFAMSLColumn)
      Columns.Add(TAXZHLÜBERColumn)
      Columns.Add(BEMERKUNGColumn)
      Columns.Add(TAXZHLÜBERAPColumn)
      Columns.Add(ISMUSTERMASKEColumn)
      Columns.Add(ISIMPREMINDERColumn)
      Columns.Add(DENREMINDACTIONColumn)
      Columns.Add(M07FLLDATColumn)


    End Sub

    ''' <summary>
    ''' Creates the 23 child tables named in the public constructor's relations, passing Me to each
    ''' so it is built against this table. The local only holds each new instance in turn. An
    ''' override must still create every table that the relations look up by name, or those lookups
    ''' will fail.
    ''' </summary>
    Protected Overridable Sub CreateChildTables()
      ' Child tables
      Dim childTable As Object

      ' The first nine children come from their own view classes, following the pattern
      ' ViewName.TableName.
      childTable = New BV_AKTIONDTIDBERView.BV_AKTIONDTIDBERTable(Me)
      childTable = New BV_BMERKMIDBERView.BV_BMERKMIDBERTable(Me)
      childTable = New BV_BTRCODEIDBERView.BV_BTRCODEIDBERTable(Me)
      childTable = New BV_REAKTIONDTIDBERView.BV_REAKTIONDTIDBERTable(Me)
      childTable = New FEGRUView.FEGRUTable(Me)
      childTable = New FLLIDBERView.FLLIDBERTable(Me)
      childTable = New RGSUMBTRIDBERView.RGSUMBTRIDBERTable(Me)
      childTable = New SONSTDTIDBERView.SONSTDTIDBERTable(Me)
      childTable = New SORTKYBERView.SORTKYBERTable(Me)
      ' From here most children are table classes nested in TAXAView itself. TAXANLASS is the
      ' exception and comes from its own view.
      childTable = New TAXAView.AKTABRSTUFETable(Me)
      childTable = New TAXAView.BEASTATUSTable(Me)
      childTable = New TAXAView.LZTAKTIONIDTable(Me)
      childTable = New TAXAView.LZTAKTIONUIDTable(Me)
      childTable = New TAXAView.LZTREAKTIONIDTable(Me)
      childTable = New TAXAView.LZTREAKTIONUIDTable(Me)
      childTable = New TAXAView.NAMEAGANIDTable(Me)
      childTable = New TAXAView.NEXTAKTIONIDTable(Me)
      childTable = New TAXANLASSView.TAXANLASSTable(Me)
      childTable = New TAXAView.TAXLDSLTable(Me)
      childTable = New TAXAView.TAXZHLÜBERPERSTable(Me)
      childTable = New TAXAView.USERDATAENIDBERTable(Me)
      childTable = New TAXAView.USERDATZUIDBERTable(Me)
      childTable = New TAXAView.UZTable(Me)
    End Sub


    ''' <summary>
    ''' Both arguments are ignored, so every call returns a new TAXAView over this same table,
    ''' whatever the parent relation or row.
    ''' </summary>
    Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
      Return New TAXAView(Me)
    End Function

    ''' <summary>
    ''' Overwrites the primary key cell of the given row with initialPrimaryKeyValue and returns
    ''' that same row, so each row from NewRow starts with that key value.
    ''' </summary>
    Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      result(PrimaryKeyColumn) = initialPrimaryKeyValue
      Return result
    End Function

    ''' <summary>
    ''' Every new row is a TAXARow bound to this table and passed through InitRow before the caller
    ''' sees it.
    ''' </summary>
    Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
      Return InitRow(New TAXARow(Me))
    End Function

    ''' <summary>
    ''' Matches the concrete type that NewRow creates.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(TAXARow)
      End Get
    End Property

    ''' <summary>
    ''' The TAXA table always reports the kind unknown.
    ''' </summary>
    Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
      Get
        Return PatConstants.enumTableKind.unknown
      End Get
    End Property

    Partial Public Class TAXARow
      Inherits ObroFen.Data.ModelRow

      ''' <summary>
      ''' The table passed in becomes the row's container, and every property below casts that
      ''' container back to TAXATable to reach its column objects.
      ''' </summary>
      Public Sub New(table As TAXATable)
        MyBase.New(table)
      End Sub

      ''' <summary>
      ''' The key is read and written through PKEYColumn, the column that InitRow seeds for new
      ''' rows. Each access casts _container to TAXATable, so the row only works while its container
      ''' is that table type.
      ''' </summary>
      Public Property PKEY As String
        Get
          Return [Get](Of String)(CType(_container, TAXATable).PKEYColumn)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, TAXATable).PKEYColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The Date properties use the base Get and Set with Date, so how an unset cell is returned
      ''' depends on those base methods and not on this code.
      ''' </summary>
      Public Property DATUMÄN1 As Date
        Get
          Return [Get](Of Date)(CType(_container, TAXATable).DATUMÄN1Column)
        End Get
        Set(value As Date)
          [Set](Of Date)(CType(_container, TAXATable).DATUMÄN1Column, value)
        End Set
      End Property

      ''' <summary>
      ''' The USERÄN1/2/3 strings are paired with the DATUMÄN1/2/3 dates by number and are backed by
      ''' separate columns.
      ''' </summary>
      Public Property USERÄN1 As String
        Get
          Return [Get](Of String)(CType(_container, TAXATable).USERÄN1Column)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, TAXATable).USERÄN1Column, value)
        End Set
      End Property

      Public Property DATUMÄN2 As Date
        Get
          Return [Get](Of Date)(CType(_container, TAXATable).DATUMÄN2Column)
        End Get
        Set(value As Date)
          [Set](Of Date)(CType(_container, TAXATable).DATUMÄN2Column, value)
        End Set
      End Property

      Public Property USERÄN2 As String
        Get
          Return [Get](Of String)(CType(_container, TAXATable).USERÄN2Column)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, TAXATable).USERÄN2Column, value)
        End Set
      End Property

      Public Property DATUMÄN3 As Date
        Get
          Return [Get](Of Date)(CType(_container, TAXATable).DATUMÄN3Column)
        End Get
        Set(value As Date)
          [Set](Of Date)(CType(_container, TAXATable).DATUMÄN3Column, value)
        End Set
      End Property

      Public Property USERÄN3 As String
        Get
          Return [Get](Of String)(CType(_container, TAXATable).USERÄN3Column)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, TAXATable).USERÄN3Column, value)
        End Set
      End Property

      ''' <summary>
      ''' DATUMZU and USERZU are another date and string pair, each read and written through its own
      ''' column.
      ''' </summary>
      Public Property DATUMZU As Date
        Get
          Return [Get](Of Date)(CType(_container, TAXATable).DATUMZUColumn)
        End Get
        Set(value As Date)
          [Set](Of Date)(CType(_container, TAXATable).DATUMZUColumn, value)
        End Set
      End Property

      Public Property USERZU As String
        Get
          Return [Get](Of String)(CType(_container, TAXATable).USERZUColumn)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, TAXATable).USERZUColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' STATUSDAT is the last property shown here. Fields such as STATUSUID and the amount columns
      ''' are registered in the table but have no typed property in this row class.
      ''' </summary>
      Public Property STATUSDAT As Date
        Get
          Return [Get](Of Date)(CType(_container, TAXATable).STATUSDATColumn)
        End Get
        Set(value As Date)
          [Set](Of Date)(CType(_container, TAXATable).STATUSDATColumn, value)
        End Set
      End Property

    End Class

  End Class

End Class

End Namespace
