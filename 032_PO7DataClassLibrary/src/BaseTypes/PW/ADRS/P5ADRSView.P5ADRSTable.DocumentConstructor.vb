' Defines the nested P5ADRS table of P5ADRSView. Its document constructor creates one typed column
' per field, registers those columns and builds the child tables. It then links each child table
' to this one through a named relation. Clone produces a fresh table that carries over only the
' expressions and extended properties. Construction follows a fixed order: column fields are
' assigned first, then AddColumns and CreateChildTables run, then relations are created by looking
' columns up by name, and InitClass runs last. Every relation joins this table's PKEY column to a
' child table's REFPKEY column, so the PKEY value ties a P5ADRS row to its child rows.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ModelContainers = ObroFen.Data
Imports Specialized = ObroFen.Data.Specialized


Namespace BaseTypes.PW.ADRS

Partial Public Class P5ADRSView
	Inherits Specialized.ModelView

	Partial Public Class P5ADRSTable
		Inherits Specialized.ModelTable

		''' <summary>
		''' Builds the table for the given document and configures its columns and relations in an
		''' order that the name lookups further down depend on.
		''' </summary>
		Public Sub New(ByVal document As P5ADRSDocument)
			' The table name "P5ADRS" passed to the base constructor is also the prefix of every
			' relation name created below.
			MyBase.New("P5ADRS", document)

			' PKEY is the only column created with IsPKey set, and it is the parent column of
			' every relation this constructor creates.
			Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			' Each column is created with a name string identical to its field name, umlauts
			' included as in DATUMÄN1, and with Nothing as the second argument. Relations find
			' columns by these strings, so a renamed string breaks those lookups even though the
			' field still compiles.
			Me.DATUMÄN1Column = New ModelColumn(Of Date)("DATUMÄN1", Nothing)
			Me.USERÄN1Column = New ModelColumn(Of String)("USERÄN1", Nothing)
			Me.DATUMÄN2Column = New ModelColumn(Of Date)("DATUMÄN2", Nothing)
			Me.USERÄN2Column = New ModelColumn(Of String)("USERÄN2", Nothing)
			Me.DATUMÄN3Column = New ModelColumn(Of Date)("DATUMÄN3", Nothing)
			Me.USERÄN3Column = New ModelColumn(Of String)("USERÄN3", Nothing)
			Me.DATUMZUColumn = New ModelColumn(Of Date)("DATUMZU", Nothing)
			Me.USERZUColumn = New ModelColumn(Of String)("USERZU", Nothing)
			Me.KRZNAMEColumn = New ModelColumn(Of String)("KRZNAME", Nothing)
			Me.UNIFLDColumn = New ModelColumn(Of String)("UNIFLD", Nothing)
			Me.STATUSColumn = New ModelColumn(Of String)("STATUS", Nothing)
			' The generic type picks the value type each column holds (String, Date, Short,
			' Integer, Long or Decimal), so changing it here changes what values that column
			' accepts.
			Me.MWSTColumn = New ModelColumn(Of Short)("MWST", Nothing)
			Me.DEBWAEHRSLColumn = New ModelColumn(Of String)("DEBWAEHRSL", Nothing)
			Me.EUSTEUERIDColumn = New ModelColumn(Of String)("EUSTEUERID", Nothing)
			Me.DEBITNRColumn = New ModelColumn(Of String)("DEBITNR", Nothing)
			' Some payment-term fields are Long, such as ALLGZHLZIEL and TAXZHLZIEL, while
			' TAXZHLZIELRGDT and TAXZHLZIELMAX are Short. A value copied into one of the Short
			' columns must fit in -32768 to 32767.
			Me.ALLGZHLZIELColumn = New ModelColumn(Of Long)("ALLGZHLZIEL", Nothing)
			Me.TAXZHLZIELColumn = New ModelColumn(Of Long)("TAXZHLZIEL", Nothing)
			Me.DEBWBERECHColumn = New ModelColumn(Of Decimal)("DEBWBERECH", Nothing)
			Me.MAHNFBRIEFColumn = New ModelColumn(Of String)("MAHNFBRIEF", Nothing)
			Me.AUFBREGSLColumn = New ModelColumn(Of String)("AUFBREGSL", Nothing)
			Me.LZTMAHNDATColumn = New ModelColumn(Of Date)("LZTMAHNDAT", Nothing)
			Me.ANZMAHNColumn = New ModelColumn(Of Long)("ANZMAHN", Nothing)
			Me.KREDITNRBEIColumn = New ModelColumn(Of String)("KREDITNRBEI", Nothing)
			Me.KREWAEHRSLColumn = New ModelColumn(Of String)("KREWAEHRSL", Nothing)
			Me.KREDITNRColumn = New ModelColumn(Of String)("KREDITNR", Nothing)
			Me.KREZHLZIELColumn = New ModelColumn(Of Long)("KREZHLZIEL", Nothing)
			Me.KREWBERECHColumn = New ModelColumn(Of Decimal)("KREWBERECH", Nothing)
			Me.DEBITNRBEIColumn = New ModelColumn(Of String)("DEBITNRBEI", Nothing)
			Me.ADRMEMOColumn = New ModelColumn(Of String)("ADRMEMO", Nothing)
			Me.ORTColumn = New ModelColumn(Of String)("ORT", Nothing)
			Me.PLZColumn = New ModelColumn(Of String)("PLZ", Nothing)
			Me.SATZTYPColumn = New ModelColumn(Of String)("SATZTYP", Nothing)
			Me.PERBEZColumn = New ModelColumn(Of String)("PERBEZ", Nothing)
			Me.BANREDEColumn = New ModelColumn(Of String)("BANREDE", Nothing)
			Me.ANSVORColumn = New ModelColumn(Of String)("ANSVOR", Nothing)
			Me.LIEFADRColumn = New ModelColumn(Of String)("LIEFADR", Nothing)
			Me.POSTADRColumn = New ModelColumn(Of String)("POSTADR", Nothing)
			Me.STRASSEColumn = New ModelColumn(Of String)("STRASSE", Nothing)
			Me.POSTFACHColumn = New ModelColumn(Of String)("POSTFACH", Nothing)
			Me.VARIANTEColumn = New ModelColumn(Of String)("VARIANTE", Nothing)
			Me.DEBITORKZColumn = New ModelColumn(Of Short)("DEBITORKZ", Nothing)
			Me.KREDITORKZColumn = New ModelColumn(Of Short)("KREDITORKZ", Nothing)
			Me.KREACColumn = New ModelColumn(Of String)("KREAC", Nothing)
			Me.MAHNENTFColumn = New ModelColumn(Of Short)("MAHNENTF", Nothing)
			Me.ANSICHTP01KURZColumn = New ModelColumn(Of Short)("ANSICHTP01KURZ", Nothing)
			Me.ALTERKEYColumn = New ModelColumn(Of String)("ALTERKEY", Nothing)
			Me.RGTXINBWSLColumn = New ModelColumn(Of Short)("RGTXINBWSL", Nothing)
			Me.ZUWNAMEColumn = New ModelColumn(Of String)("ZUWNAME", Nothing)
			Me.DEBWBERECHEINHColumn = New ModelColumn(Of String)("DEBWBERECHEINH", Nothing)
			Me.KREWBERECHEINHColumn = New ModelColumn(Of String)("KREWBERECHEINH", Nothing)
			Me.UZPRÄFIXColumn = New ModelColumn(Of String)("UZPRÄFIX", Nothing)
			Me.LENLFDNRColumn = New ModelColumn(Of Integer)("LENLFDNR", Nothing)
			Me.ARTKENNZANZUAKTEIDBERColumn = New ModelColumn(Of String)("ARTKENNZANZUAKTEIDBER", Nothing)
			Me.KRESKTONRColumn = New ModelColumn(Of String)("KRESKTONR", Nothing)
			Me.AUFBREGSLTAXColumn = New ModelColumn(Of String)("AUFBREGSLTAX", Nothing)
			Me.KREWBERECHENTFColumn = New ModelColumn(Of Short)("KREWBERECHENTF", Nothing)
			Me.KREVSTSLColumn = New ModelColumn(Of String)("KREVSTSL", Nothing)
			Me.MASKBEZColumn = New ModelColumn(Of String)("MASKBEZ", Nothing)
			Me.TAXZHLZIELRGDTColumn = New ModelColumn(Of Short)("TAXZHLZIELRGDT", Nothing)
			Me.DEBITORGRColumn = New ModelColumn(Of String)("DEBITORGR", Nothing)
			Me.KREVOLGRANZColumn = New ModelColumn(Of Long)("KREVOLGRANZ", Nothing)
			Me.KREVOLGRBETRColumn = New ModelColumn(Of Decimal)("KREVOLGRBETR", Nothing)
			Me.WARNSTGRColumn = New ModelColumn(Of Long)("WARNSTGR", Nothing)
			Me.BETRGRBERColumn = New ModelColumn(Of String)("BETRGRBER", Nothing)
			Me.ANZGRBERColumn = New ModelColumn(Of String)("ANZGRBER", Nothing)
			Me.MANDATBERColumn = New ModelColumn(Of String)("MANDATBER", Nothing)
			Me.STANDDATUMColumn = New ModelColumn(Of Date)("STANDDATUM", Nothing)
			Me.MANSTBERColumn = New ModelColumn(Of String)("MANSTBER", Nothing)
			Me.ZUWVORNAMEColumn = New ModelColumn(Of String)("ZUWVORNAME", Nothing)
			Me.ZUWBLANDColumn = New ModelColumn(Of String)("ZUWBLAND", Nothing)
			Me.VOLLMBEABERColumn = New ModelColumn(Of String)("VOLLMBEABER", Nothing)
			Me.P22ADRSBERColumn = New ModelColumn(Of String)("P22ADRSBER", Nothing)
			Me.P22ANSVORBERColumn = New ModelColumn(Of String)("P22ANSVORBER", Nothing)
			Me.LZHLGDATUMColumn = New ModelColumn(Of Date)("LZHLGDATUM", Nothing)
			Me.LZHLGBETRColumn = New ModelColumn(Of Decimal)("LZHLGBETR", Nothing)
			Me.CHARSETColumn = New ModelColumn(Of String)("CHARSET", Nothing)
			Me.ZUSERINNZEITColumn = New ModelColumn(Of Short)("ZUSERINNZEIT", Nothing)
			Me.MAHNMITRGColumn = New ModelColumn(Of Short)("MAHNMITRG", Nothing)
			Me.P23UIDBERColumn = New ModelColumn(Of String)("P23UIDBER", Nothing)
			Me.P23BANREDEBERColumn = New ModelColumn(Of String)("P23BANREDEBER", Nothing)
			Me.P23BABREDEBERColumn = New ModelColumn(Of String)("P23BABREDEBER", Nothing)
			Me.DTAEXTRABEGUENNAMEColumn = New ModelColumn(Of String)("DTAEXTRABEGUENNAME", Nothing)
			Me.DTAEXTRABEGUENSTRASSEColumn = New ModelColumn(Of String)("DTAEXTRABEGUENSTRASSE", Nothing)
			Me.DTAEXTRABEGUENPLZORTColumn = New ModelColumn(Of String)("DTAEXTRABEGUENPLZORT", Nothing)
			Me.VIELZWMULTIIDBERColumn = New ModelColumn(Of String)("VIELZWMULTIIDBER", Nothing)
			Me.VIELZWMULTIEL1BERColumn = New ModelColumn(Of String)("VIELZWMULTIEL1BER", Nothing)
			Me.VIELZWMULTIEL2BERColumn = New ModelColumn(Of String)("VIELZWMULTIEL2BER", Nothing)
			Me.VIELZWMULTIEL3BERColumn = New ModelColumn(Of String)("VIELZWMULTIEL3BER", Nothing)
			Me.VIELZWMULTIEL4BERColumn = New ModelColumn(Of String)("VIELZWMULTIEL4BER", Nothing)
			Me.VIELZWMULTIEL5BERColumn = New ModelColumn(Of String)("VIELZWMULTIEL5BER", Nothing)
			Me.ZUWTITELColumn = New ModelColumn(Of String)("ZUWTITEL", Nothing)
			Me.NUMERUSColumn = New ModelColumn(Of String)("NUMERUS", Nothing)
			Me.KRESKONTOPZColumn = New ModelColumn(Of Decimal)("KRESKONTOPZ", Nothing)
			Me.DTABANKWSLBERColumn = New ModelColumn(Of String)("DTABANKWSLBER", Nothing)
			Me.HOCDGR2BERColumn = New ModelColumn(Of String)("HOCDGR2BER", Nothing)
			Me.HOCDGR3BERColumn = New ModelColumn(Of String)("HOCDGR3BER", Nothing)
			Me.HOCDGR4BERColumn = New ModelColumn(Of String)("HOCDGR4BER", Nothing)
			Me.HOCDGR5BERColumn = New ModelColumn(Of String)("HOCDGR5BER", Nothing)
			Me.HOCDBEZVGRBERColumn = New ModelColumn(Of String)("HOCDBEZVGRBER", Nothing)
			Me.DTAZAHLARTBERColumn = New ModelColumn(Of String)("DTAZAHLARTBER", Nothing)
			Me.DTAWEISUNGBERColumn = New ModelColumn(Of String)("DTAWEISUNGBER", Nothing)
			Me.DTAKOSTVERBERColumn = New ModelColumn(Of String)("DTAKOSTVERBER", Nothing)
			Me.TAXZHLZIELMAXColumn = New ModelColumn(Of Short)("TAXZHLZIELMAX", Nothing)
			Me.SRECFBRIEFColumn = New ModelColumn(Of String)("SRECFBRIEF", Nothing)
			Me.KREWBERGRUNDNBColumn = New ModelColumn(Of String)("KREWBERGRUNDNB", Nothing)
			Me.VSTColumn = New ModelColumn(Of Short)("VST", Nothing)
			Me.ZUSERINNBEZColumn = New ModelColumn(Of String)("ZUSERINNBEZ", Nothing)
			Me.DEBKTOBLJAHRESWColumn = New ModelColumn(Of Short)("DEBKTOBLJAHRESW", Nothing)
			Me.KREKTOBLJAHRESWColumn = New ModelColumn(Of Short)("KREKTOBLJAHRESW", Nothing)
			Me.P13LANDBERColumn = New ModelColumn(Of String)("P13LANDBER", Nothing)
			Me.DTAMNDNRBERColumn = New ModelColumn(Of String)("DTAMNDNRBER", Nothing)
			Me.DTAMNDDTBERColumn = New ModelColumn(Of String)("DTAMNDDTBER", Nothing)

			' AddColumns runs only after every column field above has been assigned, so all of the
			' column objects already exist. The Me.Columns.Column("PKEY") lookups in the relations
			' below rely on PKEY being in Columns by then.
			Me.AddColumns()
			' Child tables must exist before the relations are created, because
			' Me.Column(tableName, "REFPKEY") resolves the child side by table name and column
			' name.
			Me.CreateChildTables()

			' Each relation is named "P5ADRS_" plus the child table name, pairs this table's PKEY
			' with that child's REFPKEY, and passes True as its last argument. For example, a
			' P5ADRS row with PKEY "A1" relates through P5ADRS_BV_KALANDBER to the BV_KALANDBER
			' rows whose REFPKEY is "A1". This first group covers the seven child tables whose
			' names start with BV_.
			Me.CreateRelation("P5ADRS_BV_VGARTGR05BER", Me.Columns.Column("PKEY"), Me.Column("BV_VGARTGR05BER", "REFPKEY"), True)
			Me.CreateRelation("P5ADRS_BV_CMERKIDBER", Me.Columns.Column("PKEY"), Me.Column("BV_CMERKIDBER", "REFPKEY"), True)
			Me.CreateRelation("P5ADRS_BV_KALANDBER", Me.Columns.Column("PKEY"), Me.Column("BV_KALANDBER", "REFPKEY"), True)
			Me.CreateRelation("P5ADRS_BV_ANSPGRLFDNRBER", Me.Columns.Column("PKEY"), Me.Column("BV_ANSPGRLFDNRBER", "REFPKEY"), True)
			Me.CreateRelation("P5ADRS_BV_POSTARTIDBER", Me.Columns.Column("PKEY"), Me.Column("BV_POSTARTIDBER", "REFPKEY"), True)
			Me.CreateRelation("P5ADRS_BV_VARFLDIDBER", Me.Columns.Column("PKEY"), Me.Column("BV_VARFLDIDBER", "REFPKEY"), True)
			Me.CreateRelation("P5ADRS_BV_DTABANKBER", Me.Columns.Column("PKEY"), Me.Column("BV_DTABANKBER", "REFPKEY"), True)

			' The second group of twenty relations follows the same pattern for child tables
			' without the BV_ prefix. The string passed to Me.Column must match the child table's
			' name exactly, or the REFPKEY lookup has no table to resolve against.
			Me.CreateRelation("P5ADRS_FEGRU", Me.Columns.Column("PKEY"), Me.Column("FEGRU", "REFPKEY"), True)
			Me.CreateRelation("P5ADRS_MUFUIDBER", Me.Columns.Column("PKEY"), Me.Column("MUFUIDBER", "REFPKEY"), True)
			Me.CreateRelation("P5ADRS_ARTKENNZANZIDBER", Me.Columns.Column("PKEY"), Me.Column("ARTKENNZANZIDBER", "REFPKEY"), True)
			Me.CreateRelation("P5ADRS_AKTIONBER", Me.Columns.Column("PKEY"), Me.Column("AKTIONBER", "REFPKEY"), True)
			Me.CreateRelation("P5ADRS_VERBANDBER", Me.Columns.Column("PKEY"), Me.Column("VERBANDBER", "REFPKEY"), True)
			Me.CreateRelation("P5ADRS_BMERKIDBER", Me.Columns.Column("PKEY"), Me.Column("BMERKIDBER", "REFPKEY"), True)
			Me.CreateRelation("P5ADRS_ANMNRIDBER", Me.Columns.Column("PKEY"), Me.Column("ANMNRIDBER", "REFPKEY"), True)
			Me.CreateRelation("P5ADRS_VOLLMIDBER", Me.Columns.Column("PKEY"), Me.Column("VOLLMIDBER", "REFPKEY"), True)
			Me.CreateRelation("P5ADRS_VIELZWIDBER", Me.Columns.Column("PKEY"), Me.Column("VIELZWIDBER", "REFPKEY"), True)
			Me.CreateRelation("P5ADRS_HOCDGRBER", Me.Columns.Column("PKEY"), Me.Column("HOCDGRBER", "REFPKEY"), True)
			Me.CreateRelation("P5ADRS_UIDBEABER", Me.Columns.Column("PKEY"), Me.Column("UIDBEABER", "REFPKEY"), True)
			Me.CreateRelation("P5ADRS_PERSART", Me.Columns.Column("PKEY"), Me.Column("PERSART", "REFPKEY"), True)
			Me.CreateRelation("P5ADRS_BABREDE", Me.Columns.Column("PKEY"), Me.Column("BABREDE", "REFPKEY"), True)
			Me.CreateRelation("P5ADRS_KRESEKTIONBER", Me.Columns.Column("PKEY"), Me.Column("KRESEKTIONBER", "REFPKEY"), True)
			Me.CreateRelation("P5ADRS_SEKTIONBER", Me.Columns.Column("PKEY"), Me.Column("SEKTIONBER", "REFPKEY"), True)
			Me.CreateRelation("P5ADRS_GRUPPEIDBER", Me.Columns.Column("PKEY"), Me.Column("GRUPPEIDBER", "REFPKEY"), True)
			Me.CreateRelation("P5ADRS_SPRSL", Me.Columns.Column("PKEY"), Me.Column("SPRSL", "REFPKEY"), True)
			Me.CreateRelation("P5ADRS_LANDSL", Me.Columns.Column("PKEY"), Me.Column("LANDSL", "REFPKEY"), True)
			Me.CreateRelation("P5ADRS_GESCHLECHT", Me.Columns.Column("PKEY"), Me.Column("GESCHLECHT", "REFPKEY"), True)
			Me.CreateRelation("P5ADRS_BULA", Me.Columns.Column("PKEY"), Me.Column("BULA", "REFPKEY"), True)

			' InitClass runs last, after all columns, child tables and relations are in place.
			Me.InitClass()
		End Sub

		''' <summary>
		''' Builds the copy with the parameterless P5ADRSTable constructor rather than the document
		''' constructor above, so no document is passed to the clone here.
		''' </summary>
		Public Overrides Function Clone() As ModelContainers.ModelTable
			Dim tableClone As ModelContainers.ModelTable = New P5ADRSView.P5ADRSTable()

			' Only the expressions and extended properties are copied onto the clone; this method
			' copies no rows.
			Me.Expressions.CopyTo(tableClone.Expressions)
			' The clone is cast to ModelRowContainer to reach its ExtendedProperties, because
			' tableClone is declared as ModelContainers.ModelTable.
			Me.ExtendedProperties.CopyTo(CType(tableClone, ModelRowContainer).ExtendedProperties)
			Return tableClone
		End Function
	End Class


End Class

End Namespace
