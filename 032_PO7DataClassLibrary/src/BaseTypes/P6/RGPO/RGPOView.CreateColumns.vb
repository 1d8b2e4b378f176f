Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Interfaces

Namespace BaseTypes.P6.RGPO
		
    Partial Public Class RGPOView
        Inherits ObroFen.Data.Specialized.ModelView

#Region "Private & Protected Functions"
        
        ''' <summary>
        ''' CreateColumns fills Me.Columns with the flat row of this view. Each column wraps one
        ''' column of a source table, is kept in its own typed field, and is added to Me.Columns
        ''' right after it is made. The method has no branches, so every call builds the same
        ''' columns in the same order. Nothing stops a second call: it would create new column
        ''' objects, overwrite every field and call Me.Columns.Add again for each one.
        ''' </summary>
        Protected Overrides Sub CreateColumns()

            ' All source tables are fetched before any column is built. Each key string must name
            ' an entry that holds a table of the declared type. The same text is reused as the
            ' prefix of every column name taken from that table, so a renamed key changes those
            ' names too. If an entry holds a table of another type, the conversion throws here,
            ' before anything has been added to Me.Columns.
            Dim tRGPO As RGPOTable = Me._Tables.Value("RGPO")
            ' If an entry holds Nothing, the assignment still succeeds. The failure then comes at
            ' that table's first column, and by then the columns of every table before it are
            ' already in Me.Columns.
            Dim tGEBONR As GEBONRTable = Me._Tables.Value("GEBONR")
            ' GRUID follows the same three-part pattern as every lookup here: a key string, a
            ' local named t plus the key, and a type named after the key with Table appended. The
            ' compiler checks that tGRUID is used only as a GRUIDTable and that members such as
            ' VALUEColumn exist on that type. It does not check the key text inside the quotes, so
            ' a misspelt key still builds.
            Dim tGRUID As GRUIDTable = Me._Tables.Value("GRUID")
            ' MAGEKY is fetched, and its columns added, before the MAGE__ tables. Plain ordinal
            ' text order agrees: MAGEKY and MAGE__MAGE match up to MAGE, and then K (U+004B) sorts
            ' before the underscore (U+005F).
            Dim tMAGEKY As MAGEKYTable = Me._Tables.Value("MAGEKY")
            ' Keys of the form A__B contain a double underscore, and the column name adds one more
            ' "_" before the source name. MAGE__AMTID with VALUEDB gives MAGE__AMTID_VALUEDB. Code
            ' that splits a view column name on its first "_" therefore does not recover the table
            ' key.
            Dim tMAGE__MAGE As MAGE__MAGETable = Me._Tables.Value("MAGE__MAGE")
            ' The twelve MAGE__ lookup tables from here down are fetched in text order of the part
            ' after MAGE__, from AMTBETRAGBER to USERDATZUIDBER. MAGE__MAGE, fetched just above,
            ' stands before all of them although M sorts after A. The table whose suffix repeats
            ' its prefix leads its group, and RGKO__RGKO leads the RGKO__ group the same way.
            Dim tMAGE__AMTBETRAGBER As MAGE__AMTBETRAGBERTable = Me._Tables.Value("MAGE__AMTBETRAGBER")
            ' Thirteen MAGE__ keys are fetched in all: MAGE__MAGE and twelve lookup tables. Each
            ' has exactly one local here and one block of columns below, in the same relative
            ' order. A new MAGE__ table therefore needs both a lookup line and a column block,
            ' each inserted at the matching text position.
            Dim tMAGE__AMTCODEBER As MAGE__AMTCODEBERTable = Me._Tables.Value("MAGE__AMTCODEBER")
            ' Despite the FAKTOR in this key, the five columns taken from tMAGE__AMTFAKTORBER are
            ' all String. The Double columns of this view come only from RGPO, RGKO__RGKO,
            ' RGKO__BEZFAKTNR, RGKO__MWSTSL and RGKO__VORAUSZHLMWSTSL, so a key's name is no guide
            ' to the types of its columns.
            Dim tMAGE__AMTFAKTORBER As MAGE__AMTFAKTORBERTable = Me._Tables.Value("MAGE__AMTFAKTORBER")
            ' AMTID has only the five standard columns, while AMTQUIUID and AMTZHLUID, fetched
            ' below, each carry a sixth column, VALUE1. A key's ending says nothing about how many
            ' columns its block holds, so each block must be matched against its own table type.
            Dim tMAGE__AMTID As MAGE__AMTIDTable = Me._Tables.Value("MAGE__AMTID")
            Dim tMAGE__AMTQUIUID As MAGE__AMTQUIUIDTable = Me._Tables.Value("MAGE__AMTQUIUID")
            ' The three AMTZHL keys run ART, FREIGABE, UID, which is text order of the letter
            ' after AMTZHL: A, then F, then U. Their column blocks below keep the same order and
            ' start at the 110th, 115th and 120th column this method adds.
            Dim tMAGE__AMTZHLART As MAGE__AMTZHLARTTable = Me._Tables.Value("MAGE__AMTZHLART")
            Dim tMAGE__AMTZHLFREIGABE As MAGE__AMTZHLFREIGABETable = Me._Tables.Value("MAGE__AMTZHLFREIGABE")
            Dim tMAGE__AMTZHLUID As MAGE__AMTZHLUIDTable = Me._Tables.Value("MAGE__AMTZHLUID")
            ' GEPABRSTUFE and REGABRSTUFE share the ABRSTUFE ending but are separate keys with
            ' separate table types. Each feeds its own five String columns: the 126th to 130th and
            ' the 131st to 135th columns this method adds.
            Dim tMAGE__GEPABRSTUFE As MAGE__GEPABRSTUFETable = Me._Tables.Value("MAGE__GEPABRSTUFE")
            Dim tMAGE__REGABRSTUFE As MAGE__REGABRSTUFETable = Me._Tables.Value("MAGE__REGABRSTUFE")
            ' USERDATAENIDBER and USERDATZUIDBER appear as suffixes under both MAGE__ and RGKO__.
            ' Each of the four is fetched by its own key into its own table type. A column change
            ' to one of them is made in that block alone, and the same-named table under the other
            ' prefix keeps its ten columns until it is edited too.
            Dim tMAGE__USERDATAENIDBER As MAGE__USERDATAENIDBERTable = Me._Tables.Value("MAGE__USERDATAENIDBER")
            ' USERDATAENIDBER comes before USERDATZUIDBER because the keys match up to USERDAT and
            ' then differ at A versus Z.
            Dim tMAGE__USERDATZUIDBER As MAGE__USERDATZUIDBERTable = Me._Tables.Value("MAGE__USERDATZUIDBER")
            ' Columns below are built in the same table order as these lookups: RGPO, GEBONR,
            ' GRUID, MAGEKY, the MAGE__ tables, then the RGKO__ tables. Inside each table the
            ' columns run in text order of the source column name. A new column that keeps both
            ' rules lands in a predictable place.
            Dim tRGKO__RGKO As RGKO__RGKOTable = Me._Tables.Value("RGKO__RGKO")
            ' Twenty-six RGKO__ keys are fetched: RGKO__RGKO first, then twenty-five lookup tables
            ' from ADRSAP to ZTABRFRMBR in text order of their suffix. ADRSAP precedes ADRSNR
            ' because the two first differ at their fifth letter, A before N.
            Dim tRGKO__ADRSAP As RGKO__ADRSAPTable = Me._Tables.Value("RGKO__ADRSAP")
            Dim tRGKO__ADRSNR As RGKO__ADRSNRTable = Me._Tables.Value("RGKO__ADRSNR")
            Dim tRGKO__AUFBREGSL As RGKO__AUFBREGSLTable = Me._Tables.Value("RGKO__AUFBREGSL")
            ' BERSL precedes BEZFAKTNR because R sorts before Z at the third letter.
            ' tRGKO__BEZFAKTNR then feeds eighteen view columns, the largest lookup block in this
            ' method; only RGPO, MAGE__MAGE and RGKO__RGKO feed more.
            Dim tRGKO__BERSL As RGKO__BERSLTable = Me._Tables.Value("RGKO__BERSL")
            Dim tRGKO__BEZFAKTNR As RGKO__BEZFAKTNRTable = Me._Tables.Value("RGKO__BEZFAKTNR")
            ' BUTYP follows BEZFAKTNR because E sorts before U at the second letter, and CONTEXT
            ' follows BUTYP because B sorts before C.
            Dim tRGKO__BUTYP As RGKO__BUTYPTable = Me._Tables.Value("RGKO__BUTYP")
            Dim tRGKO__CONTEXT As RGKO__CONTEXTTable = Me._Tables.Value("RGKO__CONTEXT")
            Dim tRGKO__EMPFLANDSL As RGKO__EMPFLANDSLTable = Me._Tables.Value("RGKO__EMPFLANDSL")
            ' MWSTSL sits between EMPFLANDSL and RGTYP by text order. Its VALUE1 and the VALUE1 of
            ' VORAUSZHLMWSTSL are the only VALUE1 columns built as Double. Every other extra
            ' VALUEn column in this method is String, except VALUE9 and VALUE11 of BEZFAKTNR.
            Dim tRGKO__MWSTSL As RGKO__MWSTSLTable = Me._Tables.Value("RGKO__MWSTSL")
            Dim tRGKO__RGTYP As RGKO__RGTYPTable = Me._Tables.Value("RGKO__RGTYP")
            Dim tRGKO__SEKTIONBER As RGKO__SEKTIONBERTable = Me._Tables.Value("RGKO__SEKTIONBER")
            ' SPRSL, SRECNR, STANDORT and STATUS all start with S and are ordered by what follows:
            ' P before R before T. STANDORT comes before STATUS because the two differ at N versus
            ' T.
            Dim tRGKO__SPRSL As RGKO__SPRSLTable = Me._Tables.Value("RGKO__SPRSL")
            Dim tRGKO__SRECNR As RGKO__SRECNRTable = Me._Tables.Value("RGKO__SRECNR")
            Dim tRGKO__STANDORT As RGKO__STANDORTTable = Me._Tables.Value("RGKO__STANDORT")
            Dim tRGKO__STATUS As RGKO__STATUSTable = Me._Tables.Value("RGKO__STATUS")
            Dim tRGKO__TAXKY As RGKO__TAXKYTable = Me._Tables.Value("RGKO__TAXKY")
            Dim tRGKO__UIDBEABER As RGKO__UIDBEABERTable = Me._Tables.Value("RGKO__UIDBEABER")
            Dim tRGKO__USERDATAENIDBER As RGKO__USERDATAENIDBERTable = Me._Tables.Value("RGKO__USERDATAENIDBER")
            Dim tRGKO__USERDATZUIDBER As RGKO__USERDATZUIDBERTable = Me._Tables.Value("RGKO__USERDATZUIDBER")
            ' UZ comes after the two USERDAT keys because it matches them only in its first
            ' letter, and Z sorts after S. It feeds five String columns, the 349th to 353rd this
            ' method adds.
            Dim tRGKO__UZ As RGKO__UZTable = Me._Tables.Value("RGKO__UZ")
            Dim tRGKO__VARFLDIDBER As RGKO__VARFLDIDBERTable = Me._Tables.Value("RGKO__VARFLDIDBER")
            Dim tRGKO__VGART As RGKO__VGARTTable = Me._Tables.Value("RGKO__VGART")
            ' VARFLDIDBER, VGART and VORAUSZHLMWSTSL all start with V and run A, G, O by their
            ' second letter. This places VORAUSZHLMWSTSL far from MWSTSL although both keys end in
            ' MWSTSL, even though their blocks share the same six-column shape with a Double
            ' VALUE1.
            Dim tRGKO__VORAUSZHLMWSTSL As RGKO__VORAUSZHLMWSTSLTable = Me._Tables.Value("RGKO__VORAUSZHLMWSTSL")
            Dim tRGKO__ZIELLANDSL As RGKO__ZIELLANDSLTable = Me._Tables.Value("RGKO__ZIELLANDSL")
            ' ZTABRFRMBR is the last of 43 lookups: four plain keys, thirteen MAGE__ keys and
            ' twenty-six RGKO__ keys. Every local fetched here feeds exactly one block of columns
            ' below, and together the blocks add 386 columns.
            Dim tRGKO__ZTABRFRMBR As RGKO__ZTABRFRMBRTable = Me._Tables.Value("RGKO__ZTABRFRMBR")

            ' RGPO columns are named "RGPO_" plus the source name, so ANZZEI gives RGPO_ANZZEI.
            ' Both type arguments of ModelColumn are the same type in every column of this method.
            ' ANZZEI uses Double, not Integer or Decimal.
            Me._RGPO_ANZZEIColumn = New ModelColumn(Of Double, Double)("RGPO_ANZZEI", tRGPO.ANZZEIColumn)
            ' Each Add follows its constructor directly, so Me.Columns receives the columns in
            ' exactly this listing's order. A column that is created but not added stays in its
            ' field and is absent from Me.Columns.
            Me.Columns.Add(Me._RGPO_ANZZEIColumn)
            
            ' Date columns use Date for both type arguments, as this one does.
            Me._RGPO_AUSGDATUMColumn = New ModelColumn(Of Date, Date)("RGPO_AUSGDATUM", tRGPO.AUSGDATUMColumn)
            ' If a constructor below throws, the assignment to its field does not happen, the
            ' columns added before it stay in Me.Columns, and none after it are made. For example,
            ' a failure at the 100th column this method adds leaves 99 new entries from this call,
            ' and every later field keeps whatever it held before.
            Me.Columns.Add(Me._RGPO_AUSGDATUMColumn)
            
            ' RGPO contributes 36 columns, the first 36 this method adds: 16 String, 8 Decimal, 6
            ' Date, 5 Integer and 1 Double. COSTINDEX is the third, and despite the INDEX in its
            ' name it is built as String, not as a number type.
            Me._RGPO_COSTINDEXColumn = New ModelColumn(Of String, String)("RGPO_COSTINDEX", tRGPO.COSTINDEXColumn)
            Me.Columns.Add(Me._RGPO_COSTINDEXColumn)
            
            ' DATUMÄN1 to DATUMÄN3 come before DATUMZU, so the order in this listing treats Ä like
            ' A. Under a plain ordinal comparison Ä (U+00C4) sorts after Z, and these three would
            ' come last. The Ä here is one character. A decomposed A followed by a combining
            ' diaeresis is a different string under ordinal comparison, so re-encoding this file
            ' can silently change the column name.
            Me._RGPO_DATUMÄN1Column = New ModelColumn(Of Date, Date)("RGPO_DATUMÄN1", tRGPO.DATUMÄN1Column)
            Me.Columns.Add(Me._RGPO_DATUMÄN1Column)
            
            ' The digit after DATUMÄN sets the order: 1, 2, 3. A later DATUMÄN10 would sort
            ' between DATUMÄN1 and DATUMÄN2, because the names are compared character by character
            ' and DATUMÄN1 is a prefix of DATUMÄN10.
            Me._RGPO_DATUMÄN2Column = New ModelColumn(Of Date, Date)("RGPO_DATUMÄN2", tRGPO.DATUMÄN2Column)
            Me.Columns.Add(Me._RGPO_DATUMÄN2Column)
            
            Me._RGPO_DATUMÄN3Column = New ModelColumn(Of Date, Date)("RGPO_DATUMÄN3", tRGPO.DATUMÄN3Column)
            Me.Columns.Add(Me._RGPO_DATUMÄN3Column)
            
            ' In VB a Date variable cannot hold Nothing; assigning Nothing gives Date.MinValue.
            ' Code that copies this or any other Date column of the view into a plain Date
            ' variable therefore cannot tell Nothing from Date.MinValue once the value is in that
            ' variable.
            Me._RGPO_DATUMZUColumn = New ModelColumn(Of Date, Date)("RGPO_DATUMZU", tRGPO.DATUMZUColumn)
            Me.Columns.Add(Me._RGPO_DATUMZUColumn)
            
            ' Three names must agree in each pair of lines: the field _RGPO_GEBOBEZColumn, the
            ' literal "RGPO_GEBOBEZ" and the source member GEBOBEZColumn. The compiler checks the
            ' field and the member but not the text of the literal. A typo there still builds and
            ' yields a column whose view name no longer matches its field.
            Me._RGPO_GEBOBEZColumn = New ModelColumn(Of String, String)("RGPO_GEBOBEZ", tRGPO.GEBOBEZColumn)
            Me.Columns.Add(Me._RGPO_GEBOBEZColumn)
            
            ' GUTGESCHRIEBEN, STORNIERT and STORNO are Integer here. They keep Integer where they
            ' recur in RGKO__RGKO, and MAGE__MAGE_RGGUTGESCHRIEBEN is Integer as well.
            Me._RGPO_GUTGESCHRIEBENColumn = New ModelColumn(Of Integer, Integer)("RGPO_GUTGESCHRIEBEN", tRGPO.GUTGESCHRIEBENColumn)
            Me.Columns.Add(Me._RGPO_GUTGESCHRIEBENColumn)
            
            ' Every column here whose source name ends in KY is String: LKOSKY, TAXKY and VZREFKY
            ' in RGPO, OPKOKY, RECHKY and TAXKY in MAGE__MAGE, and OPKY in RGKO__RGKO.
            Me._RGPO_LKOSKYColumn = New ModelColumn(Of String, String)("RGPO_LKOSKY", tRGPO.LKOSKYColumn)
            Me.Columns.Add(Me._RGPO_LKOSKYColumn)
            
            ' The money columns of this view use Decimal, which holds 0.1 exactly. 0.1 + 0.2 is
            ' 0.3 in Decimal but 0.30000000000000004 in Double. Switching one of these columns to
            ' Double would let sums drift in their last digits.
            Me._RGPO_MWSTBETRAGColumn = New ModelColumn(Of Decimal, Decimal)("RGPO_MWSTBETRAG", tRGPO.MWSTBETRAGColumn)
            Me.Columns.Add(Me._RGPO_MWSTBETRAGColumn)
            
            ' NETTOSTFREI and NETTOSTPFL sit next to MWSTBETRAG with the same Decimal type. Code
            ' that adds them together stays in Decimal only while all three keep that type.
            Me._RGPO_NETTOSTFREIColumn = New ModelColumn(Of Decimal, Decimal)("RGPO_NETTOSTFREI", tRGPO.NETTOSTFREIColumn)
            Me.Columns.Add(Me._RGPO_NETTOSTFREIColumn)
            
            ' NETTOSTFREI precedes NETTOSTPFL because F sorts before P. Decimal also keeps
            ' trailing zeros that Double drops: 10.00D + 2.50D is 12.50D and is printed with two
            ' decimal places, while 10.0 + 2.5 as Double prints as 12.5. Formatted output of these
            ' sums therefore depends on the type chosen here.
            Me._RGPO_NETTOSTPFLColumn = New ModelColumn(Of Decimal, Decimal)("RGPO_NETTOSTPFL", tRGPO.NETTOSTPFLColumn)
            Me.Columns.Add(Me._RGPO_NETTOSTPFLColumn)
            
            ' OPERSTELLEN and OPERSTELLT are Integer, while the OP amount columns that follow are
            ' Decimal. The shared OP prefix does not imply a shared type.
            Me._RGPO_OPERSTELLENColumn = New ModelColumn(Of Integer, Integer)("RGPO_OPERSTELLEN", tRGPO.OPERSTELLENColumn)
            Me.Columns.Add(Me._RGPO_OPERSTELLENColumn)
            
            ' OPERSTELLEN precedes OPERSTELLT because the names first differ at E versus T. If
            ' code fills these Integer columns from Boolean values, note that CInt(True) is -1 in
            ' VB, not 1, and that CBool turns any nonzero Integer, 2 or -1 alike, into True.
            Me._RGPO_OPERSTELLTColumn = New ModelColumn(Of Integer, Integer)("RGPO_OPERSTELLT", tRGPO.OPERSTELLTColumn)
            Me.Columns.Add(Me._RGPO_OPERSTELLTColumn)
            
            ' OPMWSTBETRAG, OPNETTOSTFREI, OPNETTOSTPFL and OPPOSBETRAG mirror MWSTBETRAG,
            ' NETTOSTFREI, NETTOSTPFL and POSBETRAG by name. All eight are Decimal. A type change
            ' to one side of a pair leaves the other side on the old type.
            Me._RGPO_OPMWSTBETRAGColumn = New ModelColumn(Of Decimal, Decimal)("RGPO_OPMWSTBETRAG", tRGPO.OPMWSTBETRAGColumn)
            Me.Columns.Add(Me._RGPO_OPMWSTBETRAGColumn)
            
            Me._RGPO_OPNETTOSTFREIColumn = New ModelColumn(Of Decimal, Decimal)("RGPO_OPNETTOSTFREI", tRGPO.OPNETTOSTFREIColumn)
            Me.Columns.Add(Me._RGPO_OPNETTOSTFREIColumn)
            
            Me._RGPO_OPNETTOSTPFLColumn = New ModelColumn(Of Decimal, Decimal)("RGPO_OPNETTOSTPFL", tRGPO.OPNETTOSTPFLColumn)
            Me.Columns.Add(Me._RGPO_OPNETTOSTPFLColumn)
            
            ' OPPOSBETRAG closes the four OP amount columns, the 16th to 19th columns this method
            ' adds. PKEY follows because O sorts before P, so one column separates OPPOSBETRAG
            ' from POSBETRAG, its pair by name.
            Me._RGPO_OPPOSBETRAGColumn = New ModelColumn(Of Decimal, Decimal)("RGPO_OPPOSBETRAG", tRGPO.OPPOSBETRAGColumn)
            Me.Columns.Add(Me._RGPO_OPPOSBETRAGColumn)
            
            ' PKEY is mapped like any other String column: nothing in this method marks it as a
            ' key or moves it forward. It is the 20th column purely by text order, after
            ' OPPOSBETRAG and before POSBETRAG, because K sorts before O.
            Me._RGPO_PKEYColumn = New ModelColumn(Of String, String)("RGPO_PKEY", tRGPO.PKEYColumn)
            Me.Columns.Add(Me._RGPO_PKEYColumn)
            
            Me._RGPO_POSBETRAGColumn = New ModelColumn(Of Decimal, Decimal)("RGPO_POSBETRAG", tRGPO.POSBETRAGColumn)
            Me.Columns.Add(Me._RGPO_POSBETRAGColumn)
            
            Me._RGPO_POSTXTColumn = New ModelColumn(Of String, String)("RGPO_POSTXT", tRGPO.POSTXTColumn)
            Me.Columns.Add(Me._RGPO_POSTXTColumn)
            
            ' RGPO_RGKO is a String column. This method only maps columns and builds no link
            ' between it and the RGKO__ tables.
            Me._RGPO_RGKOColumn = New ModelColumn(Of String, String)("RGPO_RGKO", tRGPO.RGKOColumn)
            Me.Columns.Add(Me._RGPO_RGKOColumn)
            
            ' SECINFO is String and the 24th column this method adds. It sits between RGKO and
            ' STATUS because R sorts before S, and E before T.
            Me._RGPO_SECINFOColumn = New ModelColumn(Of String, String)("RGPO_SECINFO", tRGPO.SECINFOColumn)
            Me.Columns.Add(Me._RGPO_SECINFOColumn)
            
            ' RGPO_STATUS is String, while RGPO_STATUSDAT right after it is Date. RGKO__RGKO
            ' carries a STATUSDAT column but no STATUS column, so RGPO and RGKO__RGKO do not carry
            ' the same set of source columns.
            Me._RGPO_STATUSColumn = New ModelColumn(Of String, String)("RGPO_STATUS", tRGPO.STATUSColumn)
            Me.Columns.Add(Me._RGPO_STATUSColumn)
            
            ' STATUSDAT comes after STATUS because a name sorts right after any name it starts
            ' with. The same rule puts VALUE before VALUE1 in the lookup groups below.
            Me._RGPO_STATUSDATColumn = New ModelColumn(Of Date, Date)("RGPO_STATUSDAT", tRGPO.STATUSDATColumn)
            Me.Columns.Add(Me._RGPO_STATUSDATColumn)
            
            Me._RGPO_STORNIERTColumn = New ModelColumn(Of Integer, Integer)("RGPO_STORNIERT", tRGPO.STORNIERTColumn)
            Me.Columns.Add(Me._RGPO_STORNIERTColumn)
            
            Me._RGPO_STORNOColumn = New ModelColumn(Of Integer, Integer)("RGPO_STORNO", tRGPO.STORNOColumn)
            Me.Columns.Add(Me._RGPO_STORNOColumn)
            
            ' TAXANLASS precedes TAXKY because A sorts before K after TAX. Both are String.
            Me._RGPO_TAXANLASSColumn = New ModelColumn(Of String, String)("RGPO_TAXANLASS", tRGPO.TAXANLASSColumn)
            Me.Columns.Add(Me._RGPO_TAXANLASSColumn)
            
            Me._RGPO_TAXKYColumn = New ModelColumn(Of String, String)("RGPO_TAXKY", tRGPO.TAXKYColumn)
            Me.Columns.Add(Me._RGPO_TAXKYColumn)
            
            ' USERÄN1 to USERÄN3 come before USERZU by the same Ä-as-A ordering as the DATUMÄN
            ' columns. The Ä in these strings is subject to the same encoding rule.
            Me._RGPO_USERÄN1Column = New ModelColumn(Of String, String)("RGPO_USERÄN1", tRGPO.USERÄN1Column)
            Me.Columns.Add(Me._RGPO_USERÄN1Column)
            
            Me._RGPO_USERÄN2Column = New ModelColumn(Of String, String)("RGPO_USERÄN2", tRGPO.USERÄN2Column)
            Me.Columns.Add(Me._RGPO_USERÄN2Column)
            
            Me._RGPO_USERÄN3Column = New ModelColumn(Of String, String)("RGPO_USERÄN3", tRGPO.USERÄN3Column)
            Me.Columns.Add(Me._RGPO_USERÄN3Column)
            
            ' The USER columns are all String, while the DATUM columns with the same ÄN1, ÄN2, ÄN3
            ' and ZU endings are Date. A shared ending does not carry a shared type, in RGPO as in
            ' MAGE__MAGE and RGKO__RGKO.
            Me._RGPO_USERZUColumn = New ModelColumn(Of String, String)("RGPO_USERZU", tRGPO.USERZUColumn)
            Me.Columns.Add(Me._RGPO_USERZUColumn)
            
            ' VZREFKY is the 35th column this method adds. It follows USERZU because U sorts
            ' before V.
            Me._RGPO_VZREFKYColumn = New ModelColumn(Of String, String)("RGPO_VZREFKY", tRGPO.VZREFKYColumn)
            Me.Columns.Add(Me._RGPO_VZREFKYColumn)
            
            ' ZTRGICD is the last RGPO column, the 36th this method adds. The GEBONR block follows
            ' at the 37th, so the first lookup column comes directly after the last RGPO column.
            Me._RGPO_ZTRGICDColumn = New ModelColumn(Of String, String)("RGPO_ZTRGICD", tRGPO.ZTRGICDColumn)
            Me.Columns.Add(Me._RGPO_ZTRGICDColumn)
            
            ' Every lookup table has at least VALUE, VALUEDB, VALUEFIC, VALUEINFOCONDPARAM and
            ' VALUEQMODE, all String and always in that order. GEBONR is the first such group, and
            ' GRUID and MAGEKY follow with exactly these five. Tables with extra columns put them
            ' between VALUE and VALUEDB.
            Me._GEBONR_VALUEColumn = New ModelColumn(Of String, String)("GEBONR_VALUE", tGEBONR.VALUEColumn)
            Me.Columns.Add(Me._GEBONR_VALUEColumn)
            
            Me._GEBONR_VALUEDBColumn = New ModelColumn(Of String, String)("GEBONR_VALUEDB", tGEBONR.VALUEDBColumn)
            Me.Columns.Add(Me._GEBONR_VALUEDBColumn)
            
            Me._GEBONR_VALUEFICColumn = New ModelColumn(Of String, String)("GEBONR_VALUEFIC", tGEBONR.VALUEFICColumn)
            Me.Columns.Add(Me._GEBONR_VALUEFICColumn)
            
            Me._GEBONR_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("GEBONR_VALUEINFOCONDPARAM", tGEBONR.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(Me._GEBONR_VALUEINFOCONDPARAMColumn)
            
            Me._GEBONR_VALUEQMODEColumn = New ModelColumn(Of String, String)("GEBONR_VALUEQMODE", tGEBONR.VALUEQMODEColumn)
            Me.Columns.Add(Me._GEBONR_VALUEQMODEColumn)
            
            ' GRUID keeps the same five String columns as GEBONR, with only the prefix changed.
            Me._GRUID_VALUEColumn = New ModelColumn(Of String, String)("GRUID_VALUE", tGRUID.VALUEColumn)
            Me.Columns.Add(Me._GRUID_VALUEColumn)
            
            ' Every field here is named with an underscore, then the view column name, then
            ' Column: the view name GRUID_VALUEDB goes with the field _GRUID_VALUEDBColumn.
            ' Keeping that rule makes the field for any view column name predictable.
            Me._GRUID_VALUEDBColumn = New ModelColumn(Of String, String)("GRUID_VALUEDB", tGRUID.VALUEDBColumn)
            Me.Columns.Add(Me._GRUID_VALUEDBColumn)
            
            Me._GRUID_VALUEFICColumn = New ModelColumn(Of String, String)("GRUID_VALUEFIC", tGRUID.VALUEFICColumn)
            Me.Columns.Add(Me._GRUID_VALUEFICColumn)
            
            Me._GRUID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("GRUID_VALUEINFOCONDPARAM", tGRUID.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(Me._GRUID_VALUEINFOCONDPARAMColumn)
            
            Me._GRUID_VALUEQMODEColumn = New ModelColumn(Of String, String)("GRUID_VALUEQMODE", tGRUID.VALUEQMODEColumn)
            Me.Columns.Add(Me._GRUID_VALUEQMODEColumn)
            
            ' MAGEKY closes the plain-keyed lookups. Every table after it is keyed with a double
            ' underscore.
            Me._MAGEKY_VALUEColumn = New ModelColumn(Of String, String)("MAGEKY_VALUE", tMAGEKY.VALUEColumn)
            Me.Columns.Add(Me._MAGEKY_VALUEColumn)
            
            ' MAGEKY's five columns are the 47th to 51st this method adds. The first MAGE__MAGE
            ' column, AMTAZ, follows as the 52nd.
            Me._MAGEKY_VALUEDBColumn = New ModelColumn(Of String, String)("MAGEKY_VALUEDB", tMAGEKY.VALUEDBColumn)
            Me.Columns.Add(Me._MAGEKY_VALUEDBColumn)
            
            Me._MAGEKY_VALUEFICColumn = New ModelColumn(Of String, String)("MAGEKY_VALUEFIC", tMAGEKY.VALUEFICColumn)
            Me.Columns.Add(Me._MAGEKY_VALUEFICColumn)
            
            Me._MAGEKY_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("MAGEKY_VALUEINFOCONDPARAM", tMAGEKY.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(Me._MAGEKY_VALUEINFOCONDPARAMColumn)
            
            Me._MAGEKY_VALUEQMODEColumn = New ModelColumn(Of String, String)("MAGEKY_VALUEQMODE", tMAGEKY.VALUEQMODEColumn)
            Me.Columns.Add(Me._MAGEKY_VALUEQMODEColumn)
            
            ' Here the prefix is the full key MAGE__MAGE, so AMTAZ becomes MAGE__MAGE_AMTAZ. AMTAZ
            ' is String while the next column, AMTBETRAGGES, is Decimal. Types are set column by
            ' column, not by name pattern, so copying a neighbour's declaration can give the wrong
            ' type.
            Me._MAGE__MAGE_AMTAZColumn = New ModelColumn(Of String, String)("MAGE__MAGE_AMTAZ", tMAGE__MAGE.AMTAZColumn)
            Me.Columns.Add(Me._MAGE__MAGE_AMTAZColumn)
            
            ' MAGE__MAGE contributes 32 columns, the 52nd to 83rd this method adds: 13 String, 10
            ' Date, 8 Integer and this single Decimal. The similar key MAGE__AMTBETRAGBER names a
            ' separate lookup table whose five columns are all String.
            Me._MAGE__MAGE_AMTBETRAGGESColumn = New ModelColumn(Of Decimal, Decimal)("MAGE__MAGE_AMTBETRAGGES", tMAGE__MAGE.AMTBETRAGGESColumn)
            Me.Columns.Add(Me._MAGE__MAGE_AMTBETRAGGESColumn)
            
            ' AMTQUIDAT and AMTZHLDAT are Date, like the other names here that end in DAT:
            ' FREIGABEDAT, GEPFLLDAT, REGFLLDAT and SQLFLLDAT.
            Me._MAGE__MAGE_AMTQUIDATColumn = New ModelColumn(Of Date, Date)("MAGE__MAGE_AMTQUIDAT", tMAGE__MAGE.AMTQUIDATColumn)
            Me.Columns.Add(Me._MAGE__MAGE_AMTQUIDATColumn)
            
            ' AMTQUIDAT precedes AMTZHLDAT because Q sorts before Z after AMT. Both are Date.
            Me._MAGE__MAGE_AMTZHLDATColumn = New ModelColumn(Of Date, Date)("MAGE__MAGE_AMTZHLDAT", tMAGE__MAGE.AMTZHLDATColumn)
            Me.Columns.Add(Me._MAGE__MAGE_AMTZHLDATColumn)
            
            ' AUSDIREKT, AUSRECH and AUSTAX are Integer. So are ISMUSTERMASKE, QUIERSTELLEN,
            ' RGGUTGESCHRIEBEN, RGSTORNIERT and SAMMELZHL further down this table.
            Me._MAGE__MAGE_AUSDIREKTColumn = New ModelColumn(Of Integer, Integer)("MAGE__MAGE_AUSDIREKT", tMAGE__MAGE.AUSDIREKTColumn)
            Me.Columns.Add(Me._MAGE__MAGE_AUSDIREKTColumn)
            
            Me._MAGE__MAGE_AUSRECHColumn = New ModelColumn(Of Integer, Integer)("MAGE__MAGE_AUSRECH", tMAGE__MAGE.AUSRECHColumn)
            Me.Columns.Add(Me._MAGE__MAGE_AUSRECHColumn)
            
            Me._MAGE__MAGE_AUSTAXColumn = New ModelColumn(Of Integer, Integer)("MAGE__MAGE_AUSTAX", tMAGE__MAGE.AUSTAXColumn)
            Me.Columns.Add(Me._MAGE__MAGE_AUSTAXColumn)
            
            ' BEMERKUNG, a String, sits between the Integer AUS columns and the Date DATUM columns
            ' because B sorts between A and D. A column's type has no part in where it is placed.
            Me._MAGE__MAGE_BEMERKUNGColumn = New ModelColumn(Of String, String)("MAGE__MAGE_BEMERKUNG", tMAGE__MAGE.BEMERKUNGColumn)
            Me.Columns.Add(Me._MAGE__MAGE_BEMERKUNGColumn)
            
            ' DATUMÄN1 recurs in RGPO, MAGE__MAGE and RGKO__RGKO, always as Date. The table prefix
            ' keeps the three view names distinct: RGPO_DATUMÄN1, MAGE__MAGE_DATUMÄN1 and
            ' RGKO__RGKO_DATUMÄN1. Dropping a prefix would make two columns share one name.
            Me._MAGE__MAGE_DATUMÄN1Column = New ModelColumn(Of Date, Date)("MAGE__MAGE_DATUMÄN1", tMAGE__MAGE.DATUMÄN1Column)
            Me.Columns.Add(Me._MAGE__MAGE_DATUMÄN1Column)
            
            Me._MAGE__MAGE_DATUMÄN2Column = New ModelColumn(Of Date, Date)("MAGE__MAGE_DATUMÄN2", tMAGE__MAGE.DATUMÄN2Column)
            Me.Columns.Add(Me._MAGE__MAGE_DATUMÄN2Column)
            
            Me._MAGE__MAGE_DATUMÄN3Column = New ModelColumn(Of Date, Date)("MAGE__MAGE_DATUMÄN3", tMAGE__MAGE.DATUMÄN3Column)
            Me.Columns.Add(Me._MAGE__MAGE_DATUMÄN3Column)
            
            Me._MAGE__MAGE_DATUMZUColumn = New ModelColumn(Of Date, Date)("MAGE__MAGE_DATUMZU", tMAGE__MAGE.DATUMZUColumn)
            Me.Columns.Add(Me._MAGE__MAGE_DATUMZUColumn)
            
            Me._MAGE__MAGE_FREIGABEDATColumn = New ModelColumn(Of Date, Date)("MAGE__MAGE_FREIGABEDAT", tMAGE__MAGE.FREIGABEDATColumn)
            Me.Columns.Add(Me._MAGE__MAGE_FREIGABEDATColumn)
            
            ' FREIGABEUID is String although FREIGABEDAT before it is Date. The pair shares a stem
            ' but not a type.
            Me._MAGE__MAGE_FREIGABEUIDColumn = New ModelColumn(Of String, String)("MAGE__MAGE_FREIGABEUID", tMAGE__MAGE.FREIGABEUIDColumn)
            Me.Columns.Add(Me._MAGE__MAGE_FREIGABEUIDColumn)
            
            ' GEPFLLDAT, REGFLLDAT and SQLFLLDAT share the FLLDAT ending and are all Date, as is
            ' ZHLFLLDAT in RGKO__RGKO. They are spread through the table because placement follows
            ' the whole name, so finding every FLLDAT column means searching by ending, not by
            ' position.
            Me._MAGE__MAGE_GEPFLLDATColumn = New ModelColumn(Of Date, Date)("MAGE__MAGE_GEPFLLDAT", tMAGE__MAGE.GEPFLLDATColumn)
            Me.Columns.Add(Me._MAGE__MAGE_GEPFLLDATColumn)
            
            ' ISMUSTERMASKE is Integer, while MUSTERBEZEICHNUNG after it is String, although both
            ' contain MUSTER. ISMUSTERMASKE comes after GEPFLLDAT because G sorts before I.
            Me._MAGE__MAGE_ISMUSTERMASKEColumn = New ModelColumn(Of Integer, Integer)("MAGE__MAGE_ISMUSTERMASKE", tMAGE__MAGE.ISMUSTERMASKEColumn)
            Me.Columns.Add(Me._MAGE__MAGE_ISMUSTERMASKEColumn)
            
            Me._MAGE__MAGE_MUSTERBEZEICHNUNGColumn = New ModelColumn(Of String, String)("MAGE__MAGE_MUSTERBEZEICHNUNG", tMAGE__MAGE.MUSTERBEZEICHNUNGColumn)
            Me.Columns.Add(Me._MAGE__MAGE_MUSTERBEZEICHNUNGColumn)
            
            ' OPKOKY is String. It follows MUSTERBEZEICHNUNG because M sorts before O, and
            ' QUIERSTELLEN follows it because O sorts before Q.
            Me._MAGE__MAGE_OPKOKYColumn = New ModelColumn(Of String, String)("MAGE__MAGE_OPKOKY", tMAGE__MAGE.OPKOKYColumn)
            Me.Columns.Add(Me._MAGE__MAGE_OPKOKYColumn)
            
            Me._MAGE__MAGE_QUIERSTELLENColumn = New ModelColumn(Of Integer, Integer)("MAGE__MAGE_QUIERSTELLEN", tMAGE__MAGE.QUIERSTELLENColumn)
            Me.Columns.Add(Me._MAGE__MAGE_QUIERSTELLENColumn)
            
            ' RECHKY precedes REGFLLDAT because the names first differ at C versus G. Both precede
            ' RGGUTGESCHRIEBEN because E sorts before G at the second letter.
            Me._MAGE__MAGE_RECHKYColumn = New ModelColumn(Of String, String)("MAGE__MAGE_RECHKY", tMAGE__MAGE.RECHKYColumn)
            Me.Columns.Add(Me._MAGE__MAGE_RECHKYColumn)
            
            Me._MAGE__MAGE_REGFLLDATColumn = New ModelColumn(Of Date, Date)("MAGE__MAGE_REGFLLDAT", tMAGE__MAGE.REGFLLDATColumn)
            Me.Columns.Add(Me._MAGE__MAGE_REGFLLDATColumn)
            
            ' This name carries RG in front of GUTGESCHRIEBEN, so it sorts under R here rather
            ' than under G as in RGPO and RGKO__RGKO. RGSTORNIERT follows with the same RG in
            ' front of STORNIERT. Both stay Integer like their unprefixed namesakes.
            Me._MAGE__MAGE_RGGUTGESCHRIEBENColumn = New ModelColumn(Of Integer, Integer)("MAGE__MAGE_RGGUTGESCHRIEBEN", tMAGE__MAGE.RGGUTGESCHRIEBENColumn)
            Me.Columns.Add(Me._MAGE__MAGE_RGGUTGESCHRIEBENColumn)
            
            Me._MAGE__MAGE_RGSTORNIERTColumn = New ModelColumn(Of Integer, Integer)("MAGE__MAGE_RGSTORNIERT", tMAGE__MAGE.RGSTORNIERTColumn)
            Me.Columns.Add(Me._MAGE__MAGE_RGSTORNIERTColumn)
            
            ' SAMMELZHL is Integer and precedes SQLFLLDAT because A sorts before Q.
            Me._MAGE__MAGE_SAMMELZHLColumn = New ModelColumn(Of Integer, Integer)("MAGE__MAGE_SAMMELZHL", tMAGE__MAGE.SAMMELZHLColumn)
            Me.Columns.Add(Me._MAGE__MAGE_SAMMELZHLColumn)
            
            Me._MAGE__MAGE_SQLFLLDATColumn = New ModelColumn(Of Date, Date)("MAGE__MAGE_SQLFLLDAT", tMAGE__MAGE.SQLFLLDATColumn)
            Me.Columns.Add(Me._MAGE__MAGE_SQLFLLDATColumn)
            
            ' MAGE__MAGE_TAXKY and RGPO_TAXKY are both String. RGKO__TAXKY further down is a
            ' separate lookup table with its own five-column group.
            Me._MAGE__MAGE_TAXKYColumn = New ModelColumn(Of String, String)("MAGE__MAGE_TAXKY", tMAGE__MAGE.TAXKYColumn)
            Me.Columns.Add(Me._MAGE__MAGE_TAXKYColumn)
            
            Me._MAGE__MAGE_USERÄN1Column = New ModelColumn(Of String, String)("MAGE__MAGE_USERÄN1", tMAGE__MAGE.USERÄN1Column)
            Me.Columns.Add(Me._MAGE__MAGE_USERÄN1Column)
            
            Me._MAGE__MAGE_USERÄN2Column = New ModelColumn(Of String, String)("MAGE__MAGE_USERÄN2", tMAGE__MAGE.USERÄN2Column)
            Me.Columns.Add(Me._MAGE__MAGE_USERÄN2Column)
            
            Me._MAGE__MAGE_USERÄN3Column = New ModelColumn(Of String, String)("MAGE__MAGE_USERÄN3", tMAGE__MAGE.USERÄN3Column)
            Me.Columns.Add(Me._MAGE__MAGE_USERÄN3Column)
            
            Me._MAGE__MAGE_USERZUColumn = New ModelColumn(Of String, String)("MAGE__MAGE_USERZU", tMAGE__MAGE.USERZUColumn)
            Me.Columns.Add(Me._MAGE__MAGE_USERZUColumn)
            
            ' WÄHRSL sorts under W, so it follows USERZU whether Ä counts as A or not. Its place
            ' here does not test the Ä ordering.
            Me._MAGE__MAGE_WÄHRSLColumn = New ModelColumn(Of String, String)("MAGE__MAGE_WÄHRSL", tMAGE__MAGE.WÄHRSLColumn)
            Me.Columns.Add(Me._MAGE__MAGE_WÄHRSLColumn)
            
            ' ZHLLISTNR, a String, is the last MAGE__MAGE column and the 83rd this method adds.
            ' The MAGE__ lookup blocks that follow start at the 84th.
            Me._MAGE__MAGE_ZHLLISTNRColumn = New ModelColumn(Of String, String)("MAGE__MAGE_ZHLLISTNR", tMAGE__MAGE.ZHLLISTNRColumn)
            Me.Columns.Add(Me._MAGE__MAGE_ZHLLISTNRColumn)
            
            ' MAGE__AMTBETRAGBER starts the lookup tables reached under the MAGE__ prefix. Each of
            ' them carries at least the five standard String columns.
            Me._MAGE__AMTBETRAGBER_VALUEColumn = New ModelColumn(Of String, String)("MAGE__AMTBETRAGBER_VALUE", tMAGE__AMTBETRAGBER.VALUEColumn)
            Me.Columns.Add(Me._MAGE__AMTBETRAGBER_VALUEColumn)
            
            ' The AMTBETRAGBER block holds the 84th to 88th columns this method adds. Like every
            ' lookup block, its view names differ only in the suffix after the key, so finding one
            ' of them by name needs both the key and the suffix.
            Me._MAGE__AMTBETRAGBER_VALUEDBColumn = New ModelColumn(Of String, String)("MAGE__AMTBETRAGBER_VALUEDB", tMAGE__AMTBETRAGBER.VALUEDBColumn)
            Me.Columns.Add(Me._MAGE__AMTBETRAGBER_VALUEDBColumn)
            
            Me._MAGE__AMTBETRAGBER_VALUEFICColumn = New ModelColumn(Of String, String)("MAGE__AMTBETRAGBER_VALUEFIC", tMAGE__AMTBETRAGBER.VALUEFICColumn)
            Me.Columns.Add(Me._MAGE__AMTBETRAGBER_VALUEFICColumn)
            
            Me._MAGE__AMTBETRAGBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("MAGE__AMTBETRAGBER_VALUEINFOCONDPARAM", tMAGE__AMTBETRAGBER.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(Me._MAGE__AMTBETRAGBER_VALUEINFOCONDPARAMColumn)
            
            Me._MAGE__AMTBETRAGBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("MAGE__AMTBETRAGBER_VALUEQMODE", tMAGE__AMTBETRAGBER.VALUEQMODEColumn)
            Me.Columns.Add(Me._MAGE__AMTBETRAGBER_VALUEQMODEColumn)
            
            Me._MAGE__AMTCODEBER_VALUEColumn = New ModelColumn(Of String, String)("MAGE__AMTCODEBER_VALUE", tMAGE__AMTCODEBER.VALUEColumn)
            Me.Columns.Add(Me._MAGE__AMTCODEBER_VALUEColumn)
            
            Me._MAGE__AMTCODEBER_VALUEDBColumn = New ModelColumn(Of String, String)("MAGE__AMTCODEBER_VALUEDB", tMAGE__AMTCODEBER.VALUEDBColumn)
            Me.Columns.Add(Me._MAGE__AMTCODEBER_VALUEDBColumn)
            
            Me._MAGE__AMTCODEBER_VALUEFICColumn = New ModelColumn(Of String, String)("MAGE__AMTCODEBER_VALUEFIC", tMAGE__AMTCODEBER.VALUEFICColumn)
            Me.Columns.Add(Me._MAGE__AMTCODEBER_VALUEFICColumn)
            
            Me._MAGE__AMTCODEBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("MAGE__AMTCODEBER_VALUEINFOCONDPARAM", tMAGE__AMTCODEBER.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(Me._MAGE__AMTCODEBER_VALUEINFOCONDPARAMColumn)
            
            Me._MAGE__AMTCODEBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("MAGE__AMTCODEBER_VALUEQMODE", tMAGE__AMTCODEBER.VALUEQMODEColumn)
            Me.Columns.Add(Me._MAGE__AMTCODEBER_VALUEQMODEColumn)
            
            Me._MAGE__AMTFAKTORBER_VALUEColumn = New ModelColumn(Of String, String)("MAGE__AMTFAKTORBER_VALUE", tMAGE__AMTFAKTORBER.VALUEColumn)
            Me.Columns.Add(Me._MAGE__AMTFAKTORBER_VALUEColumn)
            
            Me._MAGE__AMTFAKTORBER_VALUEDBColumn = New ModelColumn(Of String, String)("MAGE__AMTFAKTORBER_VALUEDB", tMAGE__AMTFAKTORBER.VALUEDBColumn)
            Me.Columns.Add(Me._MAGE__AMTFAKTORBER_VALUEDBColumn)
            
            Me._MAGE__AMTFAKTORBER_VALUEFICColumn = New ModelColumn(Of String, String)("MAGE__AMTFAKTORBER_VALUEFIC", tMAGE__AMTFAKTORBER.VALUEFICColumn)
            Me.Columns.Add(Me._MAGE__AMTFAKTORBER_VALUEFICColumn)
            
            Me._MAGE__AMTFAKTORBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("MAGE__AMTFAKTORBER_VALUEINFOCONDPARAM", tMAGE__AMTFAKTORBER.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(Me._MAGE__AMTFAKTORBER_VALUEINFOCONDPARAMColumn)
            
            Me._MAGE__AMTFAKTORBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("MAGE__AMTFAKTORBER_VALUEQMODE", tMAGE__AMTFAKTORBER.VALUEQMODEColumn)
            Me.Columns.Add(Me._MAGE__AMTFAKTORBER_VALUEQMODEColumn)
            
            ' The AMTID block holds the 99th to 103rd columns this method adds. It is the last
            ' five-column block before the six columns of AMTQUIUID.
            Me._MAGE__AMTID_VALUEColumn = New ModelColumn(Of String, String)("MAGE__AMTID_VALUE", tMAGE__AMTID.VALUEColumn)
            Me.Columns.Add(Me._MAGE__AMTID_VALUEColumn)
            
            Me._MAGE__AMTID_VALUEDBColumn = New ModelColumn(Of String, String)("MAGE__AMTID_VALUEDB", tMAGE__AMTID.VALUEDBColumn)
            Me.Columns.Add(Me._MAGE__AMTID_VALUEDBColumn)
            
            Me._MAGE__AMTID_VALUEFICColumn = New ModelColumn(Of String, String)("MAGE__AMTID_VALUEFIC", tMAGE__AMTID.VALUEFICColumn)
            Me.Columns.Add(Me._MAGE__AMTID_VALUEFICColumn)
            
            Me._MAGE__AMTID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("MAGE__AMTID_VALUEINFOCONDPARAM", tMAGE__AMTID.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(Me._MAGE__AMTID_VALUEINFOCONDPARAMColumn)
            
            Me._MAGE__AMTID_VALUEQMODEColumn = New ModelColumn(Of String, String)("MAGE__AMTID_VALUEQMODE", tMAGE__AMTID.VALUEQMODEColumn)
            Me.Columns.Add(Me._MAGE__AMTID_VALUEQMODEColumn)
            
            ' AMTQUIUID has one extra column, VALUE1, giving six in all. VALUE1 sits between VALUE
            ' and VALUEDB because the digit 1 sorts before the letter D.
            Me._MAGE__AMTQUIUID_VALUEColumn = New ModelColumn(Of String, String)("MAGE__AMTQUIUID_VALUE", tMAGE__AMTQUIUID.VALUEColumn)
            Me.Columns.Add(Me._MAGE__AMTQUIUID_VALUEColumn)
            
            ' VALUE1 is String here. Extra VALUEn columns are not always String:
            ' RGKO__MWSTSL_VALUE1 and RGKO__VORAUSZHLMWSTSL_VALUE1 below are Double.
            Me._MAGE__AMTQUIUID_VALUE1Column = New ModelColumn(Of String, String)("MAGE__AMTQUIUID_VALUE1", tMAGE__AMTQUIUID.VALUE1Column)
            Me.Columns.Add(Me._MAGE__AMTQUIUID_VALUE1Column)
            
            ' Because VALUE1 comes before it, VALUEDB is the third column of this block and the
            ' 106th this method adds, not the second as in a five-column block. Code that read
            ' lookup columns by offset from VALUE would get VALUE1 at offset 1 here instead of
            ' VALUEDB.
            Me._MAGE__AMTQUIUID_VALUEDBColumn = New ModelColumn(Of String, String)("MAGE__AMTQUIUID_VALUEDB", tMAGE__AMTQUIUID.VALUEDBColumn)
            Me.Columns.Add(Me._MAGE__AMTQUIUID_VALUEDBColumn)
            
            Me._MAGE__AMTQUIUID_VALUEFICColumn = New ModelColumn(Of String, String)("MAGE__AMTQUIUID_VALUEFIC", tMAGE__AMTQUIUID.VALUEFICColumn)
            Me.Columns.Add(Me._MAGE__AMTQUIUID_VALUEFICColumn)
            
            Me._MAGE__AMTQUIUID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("MAGE__AMTQUIUID_VALUEINFOCONDPARAM", tMAGE__AMTQUIUID.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(Me._MAGE__AMTQUIUID_VALUEINFOCONDPARAMColumn)
            
            Me._MAGE__AMTQUIUID_VALUEQMODEColumn = New ModelColumn(Of String, String)("MAGE__AMTQUIUID_VALUEQMODE", tMAGE__AMTQUIUID.VALUEQMODEColumn)
            Me.Columns.Add(Me._MAGE__AMTQUIUID_VALUEQMODEColumn)
            
            ' AMTZHLART returns to the five-column shape and holds the 110th to 114th columns this
            ' method adds.
            Me._MAGE__AMTZHLART_VALUEColumn = New ModelColumn(Of String, String)("MAGE__AMTZHLART_VALUE", tMAGE__AMTZHLART.VALUEColumn)
            Me.Columns.Add(Me._MAGE__AMTZHLART_VALUEColumn)
            
            Me._MAGE__AMTZHLART_VALUEDBColumn = New ModelColumn(Of String, String)("MAGE__AMTZHLART_VALUEDB", tMAGE__AMTZHLART.VALUEDBColumn)
            Me.Columns.Add(Me._MAGE__AMTZHLART_VALUEDBColumn)
            
            Me._MAGE__AMTZHLART_VALUEFICColumn = New ModelColumn(Of String, String)("MAGE__AMTZHLART_VALUEFIC", tMAGE__AMTZHLART.VALUEFICColumn)
            Me.Columns.Add(Me._MAGE__AMTZHLART_VALUEFICColumn)
            
            Me._MAGE__AMTZHLART_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("MAGE__AMTZHLART_VALUEINFOCONDPARAM", tMAGE__AMTZHLART.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(Me._MAGE__AMTZHLART_VALUEINFOCONDPARAMColumn)
            
            Me._MAGE__AMTZHLART_VALUEQMODEColumn = New ModelColumn(Of String, String)("MAGE__AMTZHLART_VALUEQMODE", tMAGE__AMTZHLART.VALUEQMODEColumn)
            Me.Columns.Add(Me._MAGE__AMTZHLART_VALUEQMODEColumn)
            
            Me._MAGE__AMTZHLFREIGABE_VALUEColumn = New ModelColumn(Of String, String)("MAGE__AMTZHLFREIGABE_VALUE", tMAGE__AMTZHLFREIGABE.VALUEColumn)
            Me.Columns.Add(Me._MAGE__AMTZHLFREIGABE_VALUEColumn)
            
            Me._MAGE__AMTZHLFREIGABE_VALUEDBColumn = New ModelColumn(Of String, String)("MAGE__AMTZHLFREIGABE_VALUEDB", tMAGE__AMTZHLFREIGABE.VALUEDBColumn)
            Me.Columns.Add(Me._MAGE__AMTZHLFREIGABE_VALUEDBColumn)
            
            Me._MAGE__AMTZHLFREIGABE_VALUEFICColumn = New ModelColumn(Of String, String)("MAGE__AMTZHLFREIGABE_VALUEFIC", tMAGE__AMTZHLFREIGABE.VALUEFICColumn)
            Me.Columns.Add(Me._MAGE__AMTZHLFREIGABE_VALUEFICColumn)
            
            Me._MAGE__AMTZHLFREIGABE_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("MAGE__AMTZHLFREIGABE_VALUEINFOCONDPARAM", tMAGE__AMTZHLFREIGABE.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(Me._MAGE__AMTZHLFREIGABE_VALUEINFOCONDPARAMColumn)
            
            Me._MAGE__AMTZHLFREIGABE_VALUEQMODEColumn = New ModelColumn(Of String, String)("MAGE__AMTZHLFREIGABE_VALUEQMODE", tMAGE__AMTZHLFREIGABE.VALUEQMODEColumn)
            Me.Columns.Add(Me._MAGE__AMTZHLFREIGABE_VALUEQMODEColumn)
            
            ' AMTZHLUID has the same six-column shape as AMTQUIUID, including VALUE1 between VALUE
            ' and VALUEDB.
            Me._MAGE__AMTZHLUID_VALUEColumn = New ModelColumn(Of String, String)("MAGE__AMTZHLUID_VALUE", tMAGE__AMTZHLUID.VALUEColumn)
            Me.Columns.Add(Me._MAGE__AMTZHLUID_VALUEColumn)
            
            ' VALUE1 here is String, as in AMTQUIUID. These two are the only six-column blocks
            ' among the MAGE__ lookups, and AMTZHLUID holds the 120th to 125th columns.
            Me._MAGE__AMTZHLUID_VALUE1Column = New ModelColumn(Of String, String)("MAGE__AMTZHLUID_VALUE1", tMAGE__AMTZHLUID.VALUE1Column)
            Me.Columns.Add(Me._MAGE__AMTZHLUID_VALUE1Column)
            
            Me._MAGE__AMTZHLUID_VALUEDBColumn = New ModelColumn(Of String, String)("MAGE__AMTZHLUID_VALUEDB", tMAGE__AMTZHLUID.VALUEDBColumn)
            Me.Columns.Add(Me._MAGE__AMTZHLUID_VALUEDBColumn)
            
            Me._MAGE__AMTZHLUID_VALUEFICColumn = New ModelColumn(Of String, String)("MAGE__AMTZHLUID_VALUEFIC", tMAGE__AMTZHLUID.VALUEFICColumn)
            Me.Columns.Add(Me._MAGE__AMTZHLUID_VALUEFICColumn)
            
            Me._MAGE__AMTZHLUID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("MAGE__AMTZHLUID_VALUEINFOCONDPARAM", tMAGE__AMTZHLUID.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(Me._MAGE__AMTZHLUID_VALUEINFOCONDPARAMColumn)
            
            Me._MAGE__AMTZHLUID_VALUEQMODEColumn = New ModelColumn(Of String, String)("MAGE__AMTZHLUID_VALUEQMODE", tMAGE__AMTZHLUID.VALUEQMODEColumn)
            Me.Columns.Add(Me._MAGE__AMTZHLUID_VALUEQMODEColumn)
            
            ' GEPABRSTUFE and REGABRSTUFE both have only the five standard columns.
            Me._MAGE__GEPABRSTUFE_VALUEColumn = New ModelColumn(Of String, String)("MAGE__GEPABRSTUFE_VALUE", tMAGE__GEPABRSTUFE.VALUEColumn)
            Me.Columns.Add(Me._MAGE__GEPABRSTUFE_VALUEColumn)
            
            Me._MAGE__GEPABRSTUFE_VALUEDBColumn = New ModelColumn(Of String, String)("MAGE__GEPABRSTUFE_VALUEDB", tMAGE__GEPABRSTUFE.VALUEDBColumn)
            Me.Columns.Add(Me._MAGE__GEPABRSTUFE_VALUEDBColumn)
            
            Me._MAGE__GEPABRSTUFE_VALUEFICColumn = New ModelColumn(Of String, String)("MAGE__GEPABRSTUFE_VALUEFIC", tMAGE__GEPABRSTUFE.VALUEFICColumn)
            Me.Columns.Add(Me._MAGE__GEPABRSTUFE_VALUEFICColumn)
            
            Me._MAGE__GEPABRSTUFE_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("MAGE__GEPABRSTUFE_VALUEINFOCONDPARAM", tMAGE__GEPABRSTUFE.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(Me._MAGE__GEPABRSTUFE_VALUEINFOCONDPARAMColumn)
            
            Me._MAGE__GEPABRSTUFE_VALUEQMODEColumn = New ModelColumn(Of String, String)("MAGE__GEPABRSTUFE_VALUEQMODE", tMAGE__GEPABRSTUFE.VALUEQMODEColumn)
            Me.Columns.Add(Me._MAGE__GEPABRSTUFE_VALUEQMODEColumn)
            
            Me._MAGE__REGABRSTUFE_VALUEColumn = New ModelColumn(Of String, String)("MAGE__REGABRSTUFE_VALUE", tMAGE__REGABRSTUFE.VALUEColumn)
            Me.Columns.Add(Me._MAGE__REGABRSTUFE_VALUEColumn)
            
            Me._MAGE__REGABRSTUFE_VALUEDBColumn = New ModelColumn(Of String, String)("MAGE__REGABRSTUFE_VALUEDB", tMAGE__REGABRSTUFE.VALUEDBColumn)
            Me.Columns.Add(Me._MAGE__REGABRSTUFE_VALUEDBColumn)
            
            Me._MAGE__REGABRSTUFE_VALUEFICColumn = New ModelColumn(Of String, String)("MAGE__REGABRSTUFE_VALUEFIC", tMAGE__REGABRSTUFE.VALUEFICColumn)
            Me.Columns.Add(Me._MAGE__REGABRSTUFE_VALUEFICColumn)
            
            Me._MAGE__REGABRSTUFE_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("MAGE__REGABRSTUFE_VALUEINFOCONDPARAM", tMAGE__REGABRSTUFE.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(Me._MAGE__REGABRSTUFE_VALUEINFOCONDPARAMColumn)
            
            Me._MAGE__REGABRSTUFE_VALUEQMODEColumn = New ModelColumn(Of String, String)("MAGE__REGABRSTUFE_VALUEQMODE", tMAGE__REGABRSTUFE.VALUEQMODEColumn)
            Me.Columns.Add(Me._MAGE__REGABRSTUFE_VALUEQMODEColumn)
            
            ' USERDATAENIDBER has two groups, ID and VALUE, each with the DB, FIC, INFOCONDPARAM
            ' and QMODE suffixes, for ten String columns. ID sorts before VALUE, so the five ID
            ' columns come first.
            Me._MAGE__USERDATAENIDBER_IDColumn = New ModelColumn(Of String, String)("MAGE__USERDATAENIDBER_ID", tMAGE__USERDATAENIDBER.IDColumn)
            Me.Columns.Add(Me._MAGE__USERDATAENIDBER_IDColumn)
            
            ' The ID group repeats the standard suffixes with ID in place of VALUE: IDDB, IDFIC,
            ' IDINFOCONDPARAM and IDQMODE, in D, F, I, Q order for the same reason. ID itself
            ' leads because it is a prefix of the other four.
            Me._MAGE__USERDATAENIDBER_IDDBColumn = New ModelColumn(Of String, String)("MAGE__USERDATAENIDBER_IDDB", tMAGE__USERDATAENIDBER.IDDBColumn)
            Me.Columns.Add(Me._MAGE__USERDATAENIDBER_IDDBColumn)
            
            Me._MAGE__USERDATAENIDBER_IDFICColumn = New ModelColumn(Of String, String)("MAGE__USERDATAENIDBER_IDFIC", tMAGE__USERDATAENIDBER.IDFICColumn)
            Me.Columns.Add(Me._MAGE__USERDATAENIDBER_IDFICColumn)
            
            Me._MAGE__USERDATAENIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("MAGE__USERDATAENIDBER_IDINFOCONDPARAM", tMAGE__USERDATAENIDBER.IDINFOCONDPARAMColumn)
            Me.Columns.Add(Me._MAGE__USERDATAENIDBER_IDINFOCONDPARAMColumn)
            
            Me._MAGE__USERDATAENIDBER_IDQMODEColumn = New ModelColumn(Of String, String)("MAGE__USERDATAENIDBER_IDQMODE", tMAGE__USERDATAENIDBER.IDQMODEColumn)
            Me.Columns.Add(Me._MAGE__USERDATAENIDBER_IDQMODEColumn)
            
            ' The VALUE half of this table repeats the suffix order of the ID half exactly. Both
            ' halves must change together to keep the shape matching the other two-group tables.
            Me._MAGE__USERDATAENIDBER_VALUEColumn = New ModelColumn(Of String, String)("MAGE__USERDATAENIDBER_VALUE", tMAGE__USERDATAENIDBER.VALUEColumn)
            Me.Columns.Add(Me._MAGE__USERDATAENIDBER_VALUEColumn)
            
            Me._MAGE__USERDATAENIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("MAGE__USERDATAENIDBER_VALUEDB", tMAGE__USERDATAENIDBER.VALUEDBColumn)
            Me.Columns.Add(Me._MAGE__USERDATAENIDBER_VALUEDBColumn)
            
            Me._MAGE__USERDATAENIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("MAGE__USERDATAENIDBER_VALUEFIC", tMAGE__USERDATAENIDBER.VALUEFICColumn)
            Me.Columns.Add(Me._MAGE__USERDATAENIDBER_VALUEFICColumn)
            
            Me._MAGE__USERDATAENIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("MAGE__USERDATAENIDBER_VALUEINFOCONDPARAM", tMAGE__USERDATAENIDBER.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(Me._MAGE__USERDATAENIDBER_VALUEINFOCONDPARAMColumn)
            
            Me._MAGE__USERDATAENIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("MAGE__USERDATAENIDBER_VALUEQMODE", tMAGE__USERDATAENIDBER.VALUEQMODEColumn)
            Me.Columns.Add(Me._MAGE__USERDATAENIDBER_VALUEQMODEColumn)
            
            ' USERDATZUIDBER has the same ten-column shape as USERDATAENIDBER. The two RGKO__
            ' tables of the same names below repeat it under the RGKO__ prefix.
            Me._MAGE__USERDATZUIDBER_IDColumn = New ModelColumn(Of String, String)("MAGE__USERDATZUIDBER_ID", tMAGE__USERDATZUIDBER.IDColumn)
            Me.Columns.Add(Me._MAGE__USERDATZUIDBER_IDColumn)
            
            ' The MAGE__USERDATZUIDBER block holds the 146th to 155th columns this method adds and
            ' is the last MAGE__ block. RGKO__RGKO_ADRSSZ follows as the 156th.
            Me._MAGE__USERDATZUIDBER_IDDBColumn = New ModelColumn(Of String, String)("MAGE__USERDATZUIDBER_IDDB", tMAGE__USERDATZUIDBER.IDDBColumn)
            Me.Columns.Add(Me._MAGE__USERDATZUIDBER_IDDBColumn)
            
            Me._MAGE__USERDATZUIDBER_IDFICColumn = New ModelColumn(Of String, String)("MAGE__USERDATZUIDBER_IDFIC", tMAGE__USERDATZUIDBER.IDFICColumn)
            Me.Columns.Add(Me._MAGE__USERDATZUIDBER_IDFICColumn)
            
            Me._MAGE__USERDATZUIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("MAGE__USERDATZUIDBER_IDINFOCONDPARAM", tMAGE__USERDATZUIDBER.IDINFOCONDPARAMColumn)
            Me.Columns.Add(Me._MAGE__USERDATZUIDBER_IDINFOCONDPARAMColumn)
            
            Me._MAGE__USERDATZUIDBER_IDQMODEColumn = New ModelColumn(Of String, String)("MAGE__USERDATZUIDBER_IDQMODE", tMAGE__USERDATZUIDBER.IDQMODEColumn)
            Me.Columns.Add(Me._MAGE__USERDATZUIDBER_IDQMODEColumn)
            
            Me._MAGE__USERDATZUIDBER_VALUEColumn = New ModelColumn(Of String, String)("MAGE__USERDATZUIDBER_VALUE", tMAGE__USERDATZUIDBER.VALUEColumn)
            Me.Columns.Add(Me._MAGE__USERDATZUIDBER_VALUEColumn)
            
            Me._MAGE__USERDATZUIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("MAGE__USERDATZUIDBER_VALUEDB", tMAGE__USERDATZUIDBER.VALUEDBColumn)
            Me.Columns.Add(Me._MAGE__USERDATZUIDBER_VALUEDBColumn)
            
            Me._MAGE__USERDATZUIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("MAGE__USERDATZUIDBER_VALUEFIC", tMAGE__USERDATZUIDBER.VALUEFICColumn)
            Me.Columns.Add(Me._MAGE__USERDATZUIDBER_VALUEFICColumn)
            
            Me._MAGE__USERDATZUIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("MAGE__USERDATZUIDBER_VALUEINFOCONDPARAM", tMAGE__USERDATZUIDBER.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(Me._MAGE__USERDATZUIDBER_VALUEINFOCONDPARAMColumn)
            
            Me._MAGE__USERDATZUIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("MAGE__USERDATZUIDBER_VALUEQMODE", tMAGE__USERDATZUIDBER.VALUEQMODEColumn)
            Me.Columns.Add(Me._MAGE__USERDATZUIDBER_VALUEQMODEColumn)
            
            ' RGKO__RGKO holds the header columns that are repeated on every row of this view. The
            ' prefix is the full key, so ADRSSZ becomes RGKO__RGKO_ADRSSZ.
            Me._RGKO__RGKO_ADRSSZColumn = New ModelColumn(Of String, String)("RGKO__RGKO_ADRSSZ", tRGKO__RGKO.ADRSSZColumn)
            Me.Columns.Add(Me._RGKO__RGKO_ADRSSZColumn)
            
            ' ANTEIL is Decimal. MWSTPZ below is Decimal too, while the rate and factor columns
            ' near EXTRG and RG are Double.
            Me._RGKO__RGKO_ANTEILColumn = New ModelColumn(Of Decimal, Decimal)("RGKO__RGKO_ANTEIL", tRGKO__RGKO.ANTEILColumn)
            Me.Columns.Add(Me._RGKO__RGKO_ANTEILColumn)
            
            ' BEZDATSEG contains DAT but is String, the reverse of BUPER just below. Neither the
            ' presence nor the absence of DAT in a name fixes the type; only the type arguments
            ' written here do.
            Me._RGKO__RGKO_BEZDATSEGColumn = New ModelColumn(Of String, String)("RGKO__RGKO_BEZDATSEG", tRGKO__RGKO.BEZDATSEGColumn)
            Me.Columns.Add(Me._RGKO__RGKO_BEZDATSEGColumn)
            
            ' BUPER is Date even though its name has no DAT, so the type cannot be inferred from
            ' the name.
            Me._RGKO__RGKO_BUPERColumn = New ModelColumn(Of Date, Date)("RGKO__RGKO_BUPER", tRGKO__RGKO.BUPERColumn)
            Me.Columns.Add(Me._RGKO__RGKO_BUPERColumn)
            
            Me._RGKO__RGKO_DATUMÄN1Column = New ModelColumn(Of Date, Date)("RGKO__RGKO_DATUMÄN1", tRGKO__RGKO.DATUMÄN1Column)
            Me.Columns.Add(Me._RGKO__RGKO_DATUMÄN1Column)
            
            Me._RGKO__RGKO_DATUMÄN2Column = New ModelColumn(Of Date, Date)("RGKO__RGKO_DATUMÄN2", tRGKO__RGKO.DATUMÄN2Column)
            Me.Columns.Add(Me._RGKO__RGKO_DATUMÄN2Column)
            
            Me._RGKO__RGKO_DATUMÄN3Column = New ModelColumn(Of Date, Date)("RGKO__RGKO_DATUMÄN3", tRGKO__RGKO.DATUMÄN3Column)
            Me.Columns.Add(Me._RGKO__RGKO_DATUMÄN3Column)
            
            Me._RGKO__RGKO_DATUMZUColumn = New ModelColumn(Of Date, Date)("RGKO__RGKO_DATUMZU", tRGKO__RGKO.DATUMZUColumn)
            Me.Columns.Add(Me._RGKO__RGKO_DATUMZUColumn)
            
            ' EXTRGBETRAG is Decimal, but the four EXTRG factor and rate columns after it are
            ' Double. In VB, a Decimal multiplied by a Double gives a Double. For example, 100.10D
            ' * 1.5R yields a Double, so a product of this amount and one of those rates leaves
            ' Decimal unless the rate is converted to Decimal first.
            Me._RGKO__RGKO_EXTRGBETRAGColumn = New ModelColumn(Of Decimal, Decimal)("RGKO__RGKO_EXTRGBETRAG", tRGKO__RGKO.EXTRGBETRAGColumn)
            Me.Columns.Add(Me._RGKO__RGKO_EXTRGBETRAGColumn)
            
            ' FAKTNACHEURO, FAKTVONEURO, KURSNACHEURO and KURSVONEURO sort in that order because
            ' FAKT comes before KURS and NACH before VON. The RGFAKTOR and RGKURS columns below
            ' follow the same pattern.
            Me._RGKO__RGKO_EXTRGFAKTNACHEUROColumn = New ModelColumn(Of Double, Double)("RGKO__RGKO_EXTRGFAKTNACHEURO", tRGKO__RGKO.EXTRGFAKTNACHEUROColumn)
            Me.Columns.Add(Me._RGKO__RGKO_EXTRGFAKTNACHEUROColumn)
            
            ' The EXTRG factor columns use FAKT, while the matching RG columns further down use
            ' FAKTOR: EXTRGFAKTVONEURO against RGFAKTORVONEURO. Swapping EXTRG for RG gives no
            ' existing name for the factor columns. It does work for the KURS columns, as with
            ' EXTRGKURSVONEURO and RGKURSVONEURO.
            Me._RGKO__RGKO_EXTRGFAKTVONEUROColumn = New ModelColumn(Of Double, Double)("RGKO__RGKO_EXTRGFAKTVONEURO", tRGKO__RGKO.EXTRGFAKTVONEUROColumn)
            Me.Columns.Add(Me._RGKO__RGKO_EXTRGFAKTVONEUROColumn)
            
            Me._RGKO__RGKO_EXTRGKURSNACHEUROColumn = New ModelColumn(Of Double, Double)("RGKO__RGKO_EXTRGKURSNACHEURO", tRGKO__RGKO.EXTRGKURSNACHEUROColumn)
            Me.Columns.Add(Me._RGKO__RGKO_EXTRGKURSNACHEUROColumn)
            
            Me._RGKO__RGKO_EXTRGKURSVONEUROColumn = New ModelColumn(Of Double, Double)("RGKO__RGKO_EXTRGKURSVONEURO", tRGKO__RGKO.EXTRGKURSVONEUROColumn)
            Me.Columns.Add(Me._RGKO__RGKO_EXTRGKURSVONEUROColumn)
            
            ' EXTRGWÄHRSL sorts under W after EXTRGKURSVONEURO. As with MAGE__MAGE_WÄHRSL, its
            ' place does not depend on how Ä is ordered.
            Me._RGKO__RGKO_EXTRGWÄHRSLColumn = New ModelColumn(Of String, String)("RGKO__RGKO_EXTRGWÄHRSL", tRGKO__RGKO.EXTRGWÄHRSLColumn)
            Me.Columns.Add(Me._RGKO__RGKO_EXTRGWÄHRSLColumn)
            
            ' FAKTNR is String and the 170th column this method adds. As a String it compares as
            ' text, so a value 10 sorts before 9 unless it is converted first.
            Me._RGKO__RGKO_FAKTNRColumn = New ModelColumn(Of String, String)("RGKO__RGKO_FAKTNR", tRGKO__RGKO.FAKTNRColumn)
            Me.Columns.Add(Me._RGKO__RGKO_FAKTNRColumn)
            
            Me._RGKO__RGKO_GUTGESCHRIEBENColumn = New ModelColumn(Of Integer, Integer)("RGKO__RGKO_GUTGESCHRIEBEN", tRGKO__RGKO.GUTGESCHRIEBENColumn)
            Me.Columns.Add(Me._RGKO__RGKO_GUTGESCHRIEBENColumn)
            
            ' ISTKNDCDRG, ISTTAX, ISTUEBW and ISTZTABR are Integer, as are MANVERRECHNET,
            ' MITRABATT and RABATTDEAKTIVIEREN below.
            Me._RGKO__RGKO_ISTKNDCDRGColumn = New ModelColumn(Of Integer, Integer)("RGKO__RGKO_ISTKNDCDRG", tRGKO__RGKO.ISTKNDCDRGColumn)
            Me.Columns.Add(Me._RGKO__RGKO_ISTKNDCDRGColumn)
            
            ' The four IST columns run KNDCDRG, TAX, UEBW, ZTABR because the letter after IST is
            ' K, T, U and Z.
            Me._RGKO__RGKO_ISTTAXColumn = New ModelColumn(Of Integer, Integer)("RGKO__RGKO_ISTTAX", tRGKO__RGKO.ISTTAXColumn)
            Me.Columns.Add(Me._RGKO__RGKO_ISTTAXColumn)
            
            Me._RGKO__RGKO_ISTUEBWColumn = New ModelColumn(Of Integer, Integer)("RGKO__RGKO_ISTUEBW", tRGKO__RGKO.ISTUEBWColumn)
            Me.Columns.Add(Me._RGKO__RGKO_ISTUEBWColumn)
            
            Me._RGKO__RGKO_ISTZTABRColumn = New ModelColumn(Of Integer, Integer)("RGKO__RGKO_ISTZTABR", tRGKO__RGKO.ISTZTABRColumn)
            Me.Columns.Add(Me._RGKO__RGKO_ISTZTABRColumn)
            
            Me._RGKO__RGKO_KRZNAMEColumn = New ModelColumn(Of String, String)("RGKO__RGKO_KRZNAME", tRGKO__RGKO.KRZNAMEColumn)
            Me.Columns.Add(Me._RGKO__RGKO_KRZNAMEColumn)
            
            ' LZTPOSNR is Double, not Integer, and so is RGPOSANZ below. Reading either into an
            ' Integer needs a conversion. CInt rounds halves to even, so 2.5 becomes 2 and 3.5
            ' becomes 4.
            Me._RGKO__RGKO_LZTPOSNRColumn = New ModelColumn(Of Double, Double)("RGKO__RGKO_LZTPOSNR", tRGKO__RGKO.LZTPOSNRColumn)
            Me.Columns.Add(Me._RGKO__RGKO_LZTPOSNRColumn)
            
            ' MANVERRECHNET, MAXPREISST, MITRABATT and the two MWST columns all start with M and
            ' run by the letters that follow. MAN comes before MAX because N sorts before X, then
            ' MI, then MW.
            Me._RGKO__RGKO_MANVERRECHNETColumn = New ModelColumn(Of Integer, Integer)("RGKO__RGKO_MANVERRECHNET", tRGKO__RGKO.MANVERRECHNETColumn)
            Me.Columns.Add(Me._RGKO__RGKO_MANVERRECHNETColumn)
            
            ' MAXPREISST is String, not a number type. Comparing it to a number needs an explicit
            ' conversion.
            Me._RGKO__RGKO_MAXPREISSTColumn = New ModelColumn(Of String, String)("RGKO__RGKO_MAXPREISST", tRGKO__RGKO.MAXPREISSTColumn)
            Me.Columns.Add(Me._RGKO__RGKO_MAXPREISSTColumn)
            
            Me._RGKO__RGKO_MITRABATTColumn = New ModelColumn(Of Integer, Integer)("RGKO__RGKO_MITRABATT", tRGKO__RGKO.MITRABATTColumn)
            Me.Columns.Add(Me._RGKO__RGKO_MITRABATTColumn)
            
            ' RGKO__RGKO_MWSTBETRAG and RGPO_MWSTBETRAG share the source name MWSTBETRAG and the
            ' Decimal type but are separate columns, the 181st and the 11th this method adds.
            ' Their view names differ only in the prefix, so code that stripped prefixes would see
            ' the same name twice.
            Me._RGKO__RGKO_MWSTBETRAGColumn = New ModelColumn(Of Decimal, Decimal)("RGKO__RGKO_MWSTBETRAG", tRGKO__RGKO.MWSTBETRAGColumn)
            Me.Columns.Add(Me._RGKO__RGKO_MWSTBETRAGColumn)
            
            ' MWSTPZ is Decimal, while RGKO__MWSTSL_VALUE1 and RGKO__VORAUSZHLMWSTSL_VALUE1
            ' further down are Double. An equality test between MWSTPZ and either of them mixes
            ' Decimal and Double.
            Me._RGKO__RGKO_MWSTPZColumn = New ModelColumn(Of Decimal, Decimal)("RGKO__RGKO_MWSTPZ", tRGKO__RGKO.MWSTPZColumn)
            Me.Columns.Add(Me._RGKO__RGKO_MWSTPZColumn)
            
            Me._RGKO__RGKO_NETTOSTFREIColumn = New ModelColumn(Of Decimal, Decimal)("RGKO__RGKO_NETTOSTFREI", tRGKO__RGKO.NETTOSTFREIColumn)
            Me.Columns.Add(Me._RGKO__RGKO_NETTOSTFREIColumn)
            
            Me._RGKO__RGKO_NETTOSTPFLColumn = New ModelColumn(Of Decimal, Decimal)("RGKO__RGKO_NETTOSTPFL", tRGKO__RGKO.NETTOSTPFLColumn)
            Me.Columns.Add(Me._RGKO__RGKO_NETTOSTPFLColumn)
            
            ' RGKO__RGKO repeats OPERSTELLEN, OPERSTELLT and the OP amount columns of RGPO with
            ' the same types. OPRGBETRAG and OPVORAUSZHLBTR appear only at this level.
            Me._RGKO__RGKO_OPERSTELLENColumn = New ModelColumn(Of Integer, Integer)("RGKO__RGKO_OPERSTELLEN", tRGKO__RGKO.OPERSTELLENColumn)
            Me.Columns.Add(Me._RGKO__RGKO_OPERSTELLENColumn)
            
            Me._RGKO__RGKO_OPERSTELLTColumn = New ModelColumn(Of Integer, Integer)("RGKO__RGKO_OPERSTELLT", tRGKO__RGKO.OPERSTELLTColumn)
            Me.Columns.Add(Me._RGKO__RGKO_OPERSTELLTColumn)
            
            ' OPKY is a String between the Integer OPERSTELLT and the Decimal OPMWSTBETRAG. It
            ' sorts there because K falls between E and M, and it is the 187th column this method
            ' adds.
            Me._RGKO__RGKO_OPKYColumn = New ModelColumn(Of String, String)("RGKO__RGKO_OPKY", tRGKO__RGKO.OPKYColumn)
            Me.Columns.Add(Me._RGKO__RGKO_OPKYColumn)
            
            Me._RGKO__RGKO_OPMWSTBETRAGColumn = New ModelColumn(Of Decimal, Decimal)("RGKO__RGKO_OPMWSTBETRAG", tRGKO__RGKO.OPMWSTBETRAGColumn)
            Me.Columns.Add(Me._RGKO__RGKO_OPMWSTBETRAGColumn)
            
            Me._RGKO__RGKO_OPNETTOSTFREIColumn = New ModelColumn(Of Decimal, Decimal)("RGKO__RGKO_OPNETTOSTFREI", tRGKO__RGKO.OPNETTOSTFREIColumn)
            Me.Columns.Add(Me._RGKO__RGKO_OPNETTOSTFREIColumn)
            
            Me._RGKO__RGKO_OPNETTOSTPFLColumn = New ModelColumn(Of Decimal, Decimal)("RGKO__RGKO_OPNETTOSTPFL", tRGKO__RGKO.OPNETTOSTPFLColumn)
            Me.Columns.Add(Me._RGKO__RGKO_OPNETTOSTPFLColumn)
            
            Me._RGKO__RGKO_OPRGBETRAGColumn = New ModelColumn(Of Decimal, Decimal)("RGKO__RGKO_OPRGBETRAG", tRGKO__RGKO.OPRGBETRAGColumn)
            Me.Columns.Add(Me._RGKO__RGKO_OPRGBETRAGColumn)
            
            Me._RGKO__RGKO_OPVORAUSZHLBTRColumn = New ModelColumn(Of Decimal, Decimal)("RGKO__RGKO_OPVORAUSZHLBTR", tRGKO__RGKO.OPVORAUSZHLBTRColumn)
            Me.Columns.Add(Me._RGKO__RGKO_OPVORAUSZHLBTRColumn)
            
            ' OPWÄHRSL sorts under W, after OPVORAUSZHLBTR, with V before W.
            Me._RGKO__RGKO_OPWÄHRSLColumn = New ModelColumn(Of String, String)("RGKO__RGKO_OPWÄHRSL", tRGKO__RGKO.OPWÄHRSLColumn)
            Me.Columns.Add(Me._RGKO__RGKO_OPWÄHRSLColumn)
            
            ' RABATTDEAKTIVIEREN is Integer and leads the R columns because A sorts before G,
            ' which places it before RGBETRAG.
            Me._RGKO__RGKO_RABATTDEAKTIVIERENColumn = New ModelColumn(Of Integer, Integer)("RGKO__RGKO_RABATTDEAKTIVIEREN", tRGKO__RGKO.RABATTDEAKTIVIERENColumn)
            Me.Columns.Add(Me._RGKO__RGKO_RABATTDEAKTIVIERENColumn)
            
            ' RGBETRAG is Decimal like the other amounts. RGDATUM after it is Date.
            Me._RGKO__RGKO_RGBETRAGColumn = New ModelColumn(Of Decimal, Decimal)("RGKO__RGKO_RGBETRAG", tRGKO__RGKO.RGBETRAGColumn)
            Me.Columns.Add(Me._RGKO__RGKO_RGBETRAGColumn)
            
            ' RGBETRAG, RGDATUM, the RGFAKTOR pair, the RGKURS pair, RGPOSANZ and RGWÄHRSL run by
            ' the letter after RG: B, D, F, K, P and W. RGDATUM is Date.
            Me._RGKO__RGKO_RGDATUMColumn = New ModelColumn(Of Date, Date)("RGKO__RGKO_RGDATUM", tRGKO__RGKO.RGDATUMColumn)
            Me.Columns.Add(Me._RGKO__RGKO_RGDATUMColumn)
            
            ' RGFAKTORNACHEURO, RGFAKTORVONEURO, RGKURSNACHEURO and RGKURSVONEURO are Double, the
            ' same as their EXTRG counterparts. The Decimal-times-Double rule for EXTRGBETRAG
            ' applies to RGBETRAG as well.
            Me._RGKO__RGKO_RGFAKTORNACHEUROColumn = New ModelColumn(Of Double, Double)("RGKO__RGKO_RGFAKTORNACHEURO", tRGKO__RGKO.RGFAKTORNACHEUROColumn)
            Me.Columns.Add(Me._RGKO__RGKO_RGFAKTORNACHEUROColumn)
            
            Me._RGKO__RGKO_RGFAKTORVONEUROColumn = New ModelColumn(Of Double, Double)("RGKO__RGKO_RGFAKTORVONEURO", tRGKO__RGKO.RGFAKTORVONEUROColumn)
            Me.Columns.Add(Me._RGKO__RGKO_RGFAKTORVONEUROColumn)
            
            Me._RGKO__RGKO_RGKURSNACHEUROColumn = New ModelColumn(Of Double, Double)("RGKO__RGKO_RGKURSNACHEURO", tRGKO__RGKO.RGKURSNACHEUROColumn)
            Me.Columns.Add(Me._RGKO__RGKO_RGKURSNACHEUROColumn)
            
            Me._RGKO__RGKO_RGKURSVONEUROColumn = New ModelColumn(Of Double, Double)("RGKO__RGKO_RGKURSVONEURO", tRGKO__RGKO.RGKURSVONEUROColumn)
            Me.Columns.Add(Me._RGKO__RGKO_RGKURSVONEUROColumn)
            
            ' RGPOSANZ is Double, like LZTPOSNR.
            Me._RGKO__RGKO_RGPOSANZColumn = New ModelColumn(Of Double, Double)("RGKO__RGKO_RGPOSANZ", tRGKO__RGKO.RGPOSANZColumn)
            Me.Columns.Add(Me._RGKO__RGKO_RGPOSANZColumn)
            
            ' The view has four WÄHRSL columns: MAGE__MAGE_WÄHRSL and the EXTRG, OP and RG
            ' variants in RGKO__RGKO. All four are String.
            Me._RGKO__RGKO_RGWÄHRSLColumn = New ModelColumn(Of String, String)("RGKO__RGKO_RGWÄHRSL", tRGKO__RGKO.RGWÄHRSLColumn)
            Me.Columns.Add(Me._RGKO__RGKO_RGWÄHRSLColumn)
            
            ' The source name RT_VERRBTR contains an underscore of its own. The view name
            ' RGKO__RGKO_RT_VERRBTR therefore splits correctly at neither its first nor its last
            ' "_". Only the known prefix RGKO__RGKO_ separates it reliably.
            Me._RGKO__RGKO_RT_VERRBTRColumn = New ModelColumn(Of Decimal, Decimal)("RGKO__RGKO_RT_VERRBTR", tRGKO__RGKO.RT_VERRBTRColumn)
            Me.Columns.Add(Me._RGKO__RGKO_RT_VERRBTRColumn)
            
            ' RT_VERRBTR sorts before STATUSDAT because R sorts before S, so the underscore inside
            ' RT_VERRBTR has no effect on its place. STATUSDAT is Date, as in RGPO.
            Me._RGKO__RGKO_STATUSDATColumn = New ModelColumn(Of Date, Date)("RGKO__RGKO_STATUSDAT", tRGKO__RGKO.STATUSDATColumn)
            Me.Columns.Add(Me._RGKO__RGKO_STATUSDATColumn)
            
            Me._RGKO__RGKO_STORNIERTColumn = New ModelColumn(Of Integer, Integer)("RGKO__RGKO_STORNIERT", tRGKO__RGKO.STORNIERTColumn)
            Me.Columns.Add(Me._RGKO__RGKO_STORNIERTColumn)
            
            Me._RGKO__RGKO_STORNOColumn = New ModelColumn(Of Integer, Integer)("RGKO__RGKO_STORNO", tRGKO__RGKO.STORNOColumn)
            Me.Columns.Add(Me._RGKO__RGKO_STORNOColumn)
            
            ' SUBSTART precedes SUBSTTEIL because the names match up to SUBST and then differ at A
            ' versus T. Both are String.
            Me._RGKO__RGKO_SUBSTARTColumn = New ModelColumn(Of String, String)("RGKO__RGKO_SUBSTART", tRGKO__RGKO.SUBSTARTColumn)
            Me.Columns.Add(Me._RGKO__RGKO_SUBSTARTColumn)
            
            Me._RGKO__RGKO_SUBSTTEILColumn = New ModelColumn(Of String, String)("RGKO__RGKO_SUBSTTEIL", tRGKO__RGKO.SUBSTTEILColumn)
            Me.Columns.Add(Me._RGKO__RGKO_SUBSTTEILColumn)
            
            Me._RGKO__RGKO_USERÄN1Column = New ModelColumn(Of String, String)("RGKO__RGKO_USERÄN1", tRGKO__RGKO.USERÄN1Column)
            Me.Columns.Add(Me._RGKO__RGKO_USERÄN1Column)
            
            Me._RGKO__RGKO_USERÄN2Column = New ModelColumn(Of String, String)("RGKO__RGKO_USERÄN2", tRGKO__RGKO.USERÄN2Column)
            Me.Columns.Add(Me._RGKO__RGKO_USERÄN2Column)
            
            Me._RGKO__RGKO_USERÄN3Column = New ModelColumn(Of String, String)("RGKO__RGKO_USERÄN3", tRGKO__RGKO.USERÄN3Column)
            Me.Columns.Add(Me._RGKO__RGKO_USERÄN3Column)
            
            Me._RGKO__RGKO_USERZUColumn = New ModelColumn(Of String, String)("RGKO__RGKO_USERZU", tRGKO__RGKO.USERZUColumn)
            Me.Columns.Add(Me._RGKO__RGKO_USERZUColumn)
            
            ' VORAUSZHLBTR is Decimal and VORAUSZHLDAT is Date. OPVORAUSZHLBTR above keeps the
            ' same Decimal type.
            Me._RGKO__RGKO_VORAUSZHLBTRColumn = New ModelColumn(Of Decimal, Decimal)("RGKO__RGKO_VORAUSZHLBTR", tRGKO__RGKO.VORAUSZHLBTRColumn)
            Me.Columns.Add(Me._RGKO__RGKO_VORAUSZHLBTRColumn)
            
            ' VORAUSZHLDAT follows VORAUSZHLBTR because B sorts before D. The same VORAUSZHL stem
            ' also names the lookup table RGKO__VORAUSZHLMWSTSL, whose columns come from a
            ' separate table variable.
            Me._RGKO__RGKO_VORAUSZHLDATColumn = New ModelColumn(Of Date, Date)("RGKO__RGKO_VORAUSZHLDAT", tRGKO__RGKO.VORAUSZHLDATColumn)
            Me.Columns.Add(Me._RGKO__RGKO_VORAUSZHLDATColumn)
            
            ' ZHLFLLDAT is Date and the 215th column this method adds. ZTABRBIS follows because H
            ' sorts before T.
            Me._RGKO__RGKO_ZHLFLLDATColumn = New ModelColumn(Of Date, Date)("RGKO__RGKO_ZHLFLLDAT", tRGKO__RGKO.ZHLFLLDATColumn)
            Me.Columns.Add(Me._RGKO__RGKO_ZHLFLLDATColumn)
            
            ' ZTABRBIS, ZTABRMAN and ZTABRVON are in text order: BIS, MAN, VON. ZTABRMAN is
            ' Integer between two Date columns.
            Me._RGKO__RGKO_ZTABRBISColumn = New ModelColumn(Of Date, Date)("RGKO__RGKO_ZTABRBIS", tRGKO__RGKO.ZTABRBISColumn)
            Me.Columns.Add(Me._RGKO__RGKO_ZTABRBISColumn)
            
            Me._RGKO__RGKO_ZTABRMANColumn = New ModelColumn(Of Integer, Integer)("RGKO__RGKO_ZTABRMAN", tRGKO__RGKO.ZTABRMANColumn)
            Me.Columns.Add(Me._RGKO__RGKO_ZTABRMANColumn)
            
            ' ZTABRVON is the last RGKO__RGKO column, the 218th this method adds. RGKO__RGKO
            ' contributes 63 columns, the largest block in this method, and the RGKO__ lookup
            ' blocks start with ADRSAP at the 219th.
            Me._RGKO__RGKO_ZTABRVONColumn = New ModelColumn(Of Date, Date)("RGKO__RGKO_ZTABRVON", tRGKO__RGKO.ZTABRVONColumn)
            Me.Columns.Add(Me._RGKO__RGKO_ZTABRVONColumn)
            
            ' The RGKO__ lookup tables start here. ADRSAP has only the five standard String
            ' columns.
            Me._RGKO__ADRSAP_VALUEColumn = New ModelColumn(Of String, String)("RGKO__ADRSAP_VALUE", tRGKO__ADRSAP.VALUEColumn)
            Me.Columns.Add(Me._RGKO__ADRSAP_VALUEColumn)
            
            Me._RGKO__ADRSAP_VALUEDBColumn = New ModelColumn(Of String, String)("RGKO__ADRSAP_VALUEDB", tRGKO__ADRSAP.VALUEDBColumn)
            Me.Columns.Add(Me._RGKO__ADRSAP_VALUEDBColumn)
            
            Me._RGKO__ADRSAP_VALUEFICColumn = New ModelColumn(Of String, String)("RGKO__ADRSAP_VALUEFIC", tRGKO__ADRSAP.VALUEFICColumn)
            Me.Columns.Add(Me._RGKO__ADRSAP_VALUEFICColumn)
            
            Me._RGKO__ADRSAP_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("RGKO__ADRSAP_VALUEINFOCONDPARAM", tRGKO__ADRSAP.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(Me._RGKO__ADRSAP_VALUEINFOCONDPARAMColumn)
            
            Me._RGKO__ADRSAP_VALUEQMODEColumn = New ModelColumn(Of String, String)("RGKO__ADRSAP_VALUEQMODE", tRGKO__ADRSAP.VALUEQMODEColumn)
            Me.Columns.Add(Me._RGKO__ADRSAP_VALUEQMODEColumn)
            
            ' ADRSNR adds VALUE1 and VALUE2 between VALUE and VALUEDB, for seven columns.
            Me._RGKO__ADRSNR_VALUEColumn = New ModelColumn(Of String, String)("RGKO__ADRSNR_VALUE", tRGKO__ADRSNR.VALUEColumn)
            Me.Columns.Add(Me._RGKO__ADRSNR_VALUEColumn)
            
            ' VALUE1 and VALUE2 follow VALUE in digit order, then VALUEDB, because digits sort
            ' before letters. The ADRSNR block holds the 224th to 230th columns this method adds,
            ' after the five of ADRSAP.
            Me._RGKO__ADRSNR_VALUE1Column = New ModelColumn(Of String, String)("RGKO__ADRSNR_VALUE1", tRGKO__ADRSNR.VALUE1Column)
            Me.Columns.Add(Me._RGKO__ADRSNR_VALUE1Column)
            
            Me._RGKO__ADRSNR_VALUE2Column = New ModelColumn(Of String, String)("RGKO__ADRSNR_VALUE2", tRGKO__ADRSNR.VALUE2Column)
            Me.Columns.Add(Me._RGKO__ADRSNR_VALUE2Column)
            
            Me._RGKO__ADRSNR_VALUEDBColumn = New ModelColumn(Of String, String)("RGKO__ADRSNR_VALUEDB", tRGKO__ADRSNR.VALUEDBColumn)
            Me.Columns.Add(Me._RGKO__ADRSNR_VALUEDBColumn)
            
            Me._RGKO__ADRSNR_VALUEFICColumn = New ModelColumn(Of String, String)("RGKO__ADRSNR_VALUEFIC", tRGKO__ADRSNR.VALUEFICColumn)
            Me.Columns.Add(Me._RGKO__ADRSNR_VALUEFICColumn)
            
            Me._RGKO__ADRSNR_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("RGKO__ADRSNR_VALUEINFOCONDPARAM", tRGKO__ADRSNR.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(Me._RGKO__ADRSNR_VALUEINFOCONDPARAMColumn)
            
            Me._RGKO__ADRSNR_VALUEQMODEColumn = New ModelColumn(Of String, String)("RGKO__ADRSNR_VALUEQMODE", tRGKO__ADRSNR.VALUEQMODEColumn)
            Me.Columns.Add(Me._RGKO__ADRSNR_VALUEQMODEColumn)
            
            ' AUFBREGSL and BERSL return to five columns each: the 231st to 235th and the 236th to
            ' 240th columns this method adds.
            Me._RGKO__AUFBREGSL_VALUEColumn = New ModelColumn(Of String, String)("RGKO__AUFBREGSL_VALUE", tRGKO__AUFBREGSL.VALUEColumn)
            Me.Columns.Add(Me._RGKO__AUFBREGSL_VALUEColumn)
            
            Me._RGKO__AUFBREGSL_VALUEDBColumn = New ModelColumn(Of String, String)("RGKO__AUFBREGSL_VALUEDB", tRGKO__AUFBREGSL.VALUEDBColumn)
            Me.Columns.Add(Me._RGKO__AUFBREGSL_VALUEDBColumn)
            
            Me._RGKO__AUFBREGSL_VALUEFICColumn = New ModelColumn(Of String, String)("RGKO__AUFBREGSL_VALUEFIC", tRGKO__AUFBREGSL.VALUEFICColumn)
            Me.Columns.Add(Me._RGKO__AUFBREGSL_VALUEFICColumn)
            
            Me._RGKO__AUFBREGSL_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("RGKO__AUFBREGSL_VALUEINFOCONDPARAM", tRGKO__AUFBREGSL.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(Me._RGKO__AUFBREGSL_VALUEINFOCONDPARAMColumn)
            
            Me._RGKO__AUFBREGSL_VALUEQMODEColumn = New ModelColumn(Of String, String)("RGKO__AUFBREGSL_VALUEQMODE", tRGKO__AUFBREGSL.VALUEQMODEColumn)
            Me.Columns.Add(Me._RGKO__AUFBREGSL_VALUEQMODEColumn)
            
            Me._RGKO__BERSL_VALUEColumn = New ModelColumn(Of String, String)("RGKO__BERSL_VALUE", tRGKO__BERSL.VALUEColumn)
            Me.Columns.Add(Me._RGKO__BERSL_VALUEColumn)
            
            Me._RGKO__BERSL_VALUEDBColumn = New ModelColumn(Of String, String)("RGKO__BERSL_VALUEDB", tRGKO__BERSL.VALUEDBColumn)
            Me.Columns.Add(Me._RGKO__BERSL_VALUEDBColumn)
            
            Me._RGKO__BERSL_VALUEFICColumn = New ModelColumn(Of String, String)("RGKO__BERSL_VALUEFIC", tRGKO__BERSL.VALUEFICColumn)
            Me.Columns.Add(Me._RGKO__BERSL_VALUEFICColumn)
            
            Me._RGKO__BERSL_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("RGKO__BERSL_VALUEINFOCONDPARAM", tRGKO__BERSL.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(Me._RGKO__BERSL_VALUEINFOCONDPARAMColumn)
            
            Me._RGKO__BERSL_VALUEQMODEColumn = New ModelColumn(Of String, String)("RGKO__BERSL_VALUEQMODE", tRGKO__BERSL.VALUEQMODEColumn)
            Me.Columns.Add(Me._RGKO__BERSL_VALUEQMODEColumn)
            
            ' BEZFAKTNR has thirteen extra columns, for eighteen in all. They follow text order,
            ' not numeric order: VALUE, VALUE1, VALUE10 to VALUE13, then VALUE2 to VALUE9, then
            ' the four standard suffixes.
            Me._RGKO__BEZFAKTNR_VALUEColumn = New ModelColumn(Of String, String)("RGKO__BEZFAKTNR_VALUE", tRGKO__BEZFAKTNR.VALUEColumn)
            Me.Columns.Add(Me._RGKO__BEZFAKTNR_VALUEColumn)
            
            ' The BEZFAKTNR block starts at the 241st column this method adds. VALUE1 is the
            ' 242nd, and VALUE10 to VALUE13 are the 243rd to 246th.
            Me._RGKO__BEZFAKTNR_VALUE1Column = New ModelColumn(Of String, String)("RGKO__BEZFAKTNR_VALUE1", tRGKO__BEZFAKTNR.VALUE1Column)
            Me.Columns.Add(Me._RGKO__BEZFAKTNR_VALUE1Column)
            
            ' VALUE10 sits right after VALUE1 because the two strings match up to the "0", and the
            ' shorter VALUE1 sorts first.
            Me._RGKO__BEZFAKTNR_VALUE10Column = New ModelColumn(Of String, String)("RGKO__BEZFAKTNR_VALUE10", tRGKO__BEZFAKTNR.VALUE10Column)
            Me.Columns.Add(Me._RGKO__BEZFAKTNR_VALUE10Column)
            
            ' VALUE11 is Double, while VALUE10, VALUE12 and VALUE13 around it are String.
            Me._RGKO__BEZFAKTNR_VALUE11Column = New ModelColumn(Of Double, Double)("RGKO__BEZFAKTNR_VALUE11", tRGKO__BEZFAKTNR.VALUE11Column)
            Me.Columns.Add(Me._RGKO__BEZFAKTNR_VALUE11Column)
            
            Me._RGKO__BEZFAKTNR_VALUE12Column = New ModelColumn(Of String, String)("RGKO__BEZFAKTNR_VALUE12", tRGKO__BEZFAKTNR.VALUE12Column)
            Me.Columns.Add(Me._RGKO__BEZFAKTNR_VALUE12Column)
            
            Me._RGKO__BEZFAKTNR_VALUE13Column = New ModelColumn(Of String, String)("RGKO__BEZFAKTNR_VALUE13", tRGKO__BEZFAKTNR.VALUE13Column)
            Me.Columns.Add(Me._RGKO__BEZFAKTNR_VALUE13Column)
            
            ' In numeric order VALUE2 would be the third column of this block. Here it is the
            ' seventh, the 247th this method adds, after VALUE10 to VALUE13. VALUE3 to VALUE8
            ' follow in digit order.
            Me._RGKO__BEZFAKTNR_VALUE2Column = New ModelColumn(Of String, String)("RGKO__BEZFAKTNR_VALUE2", tRGKO__BEZFAKTNR.VALUE2Column)
            Me.Columns.Add(Me._RGKO__BEZFAKTNR_VALUE2Column)
            
            Me._RGKO__BEZFAKTNR_VALUE3Column = New ModelColumn(Of String, String)("RGKO__BEZFAKTNR_VALUE3", tRGKO__BEZFAKTNR.VALUE3Column)
            Me.Columns.Add(Me._RGKO__BEZFAKTNR_VALUE3Column)
            
            Me._RGKO__BEZFAKTNR_VALUE4Column = New ModelColumn(Of String, String)("RGKO__BEZFAKTNR_VALUE4", tRGKO__BEZFAKTNR.VALUE4Column)
            Me.Columns.Add(Me._RGKO__BEZFAKTNR_VALUE4Column)
            
            Me._RGKO__BEZFAKTNR_VALUE5Column = New ModelColumn(Of String, String)("RGKO__BEZFAKTNR_VALUE5", tRGKO__BEZFAKTNR.VALUE5Column)
            Me.Columns.Add(Me._RGKO__BEZFAKTNR_VALUE5Column)
            
            Me._RGKO__BEZFAKTNR_VALUE6Column = New ModelColumn(Of String, String)("RGKO__BEZFAKTNR_VALUE6", tRGKO__BEZFAKTNR.VALUE6Column)
            Me.Columns.Add(Me._RGKO__BEZFAKTNR_VALUE6Column)
            
            Me._RGKO__BEZFAKTNR_VALUE7Column = New ModelColumn(Of String, String)("RGKO__BEZFAKTNR_VALUE7", tRGKO__BEZFAKTNR.VALUE7Column)
            Me.Columns.Add(Me._RGKO__BEZFAKTNR_VALUE7Column)
            
            Me._RGKO__BEZFAKTNR_VALUE8Column = New ModelColumn(Of String, String)("RGKO__BEZFAKTNR_VALUE8", tRGKO__BEZFAKTNR.VALUE8Column)
            Me.Columns.Add(Me._RGKO__BEZFAKTNR_VALUE8Column)
            
            ' VALUE9 is Double, like VALUE11. All the other BEZFAKTNR columns are String.
            Me._RGKO__BEZFAKTNR_VALUE9Column = New ModelColumn(Of Double, Double)("RGKO__BEZFAKTNR_VALUE9", tRGKO__BEZFAKTNR.VALUE9Column)
            Me.Columns.Add(Me._RGKO__BEZFAKTNR_VALUE9Column)
            
            ' VALUEDB is the fifteenth column of this block and the 255th this method adds. The
            ' standard suffixes therefore sit thirteen places later than in a five-column block,
            ' where VALUEDB is second.
            Me._RGKO__BEZFAKTNR_VALUEDBColumn = New ModelColumn(Of String, String)("RGKO__BEZFAKTNR_VALUEDB", tRGKO__BEZFAKTNR.VALUEDBColumn)
            Me.Columns.Add(Me._RGKO__BEZFAKTNR_VALUEDBColumn)
            
            Me._RGKO__BEZFAKTNR_VALUEFICColumn = New ModelColumn(Of String, String)("RGKO__BEZFAKTNR_VALUEFIC", tRGKO__BEZFAKTNR.VALUEFICColumn)
            Me.Columns.Add(Me._RGKO__BEZFAKTNR_VALUEFICColumn)
            
            Me._RGKO__BEZFAKTNR_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("RGKO__BEZFAKTNR_VALUEINFOCONDPARAM", tRGKO__BEZFAKTNR.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(Me._RGKO__BEZFAKTNR_VALUEINFOCONDPARAMColumn)
            
            Me._RGKO__BEZFAKTNR_VALUEQMODEColumn = New ModelColumn(Of String, String)("RGKO__BEZFAKTNR_VALUEQMODE", tRGKO__BEZFAKTNR.VALUEQMODEColumn)
            Me.Columns.Add(Me._RGKO__BEZFAKTNR_VALUEQMODEColumn)
            
            ' BUTYP adds VALUE1 to VALUE4, for nine columns, all String.
            Me._RGKO__BUTYP_VALUEColumn = New ModelColumn(Of String, String)("RGKO__BUTYP_VALUE", tRGKO__BUTYP.VALUEColumn)
            Me.Columns.Add(Me._RGKO__BUTYP_VALUEColumn)
            
            ' The BUTYP block holds the 259th to 267th columns this method adds. Its extra columns
            ' use only single digits, so VALUE1 to VALUE4 fall in numeric order as well as text
            ' order.
            Me._RGKO__BUTYP_VALUE1Column = New ModelColumn(Of String, String)("RGKO__BUTYP_VALUE1", tRGKO__BUTYP.VALUE1Column)
            Me.Columns.Add(Me._RGKO__BUTYP_VALUE1Column)
            
            Me._RGKO__BUTYP_VALUE2Column = New ModelColumn(Of String, String)("RGKO__BUTYP_VALUE2", tRGKO__BUTYP.VALUE2Column)
            Me.Columns.Add(Me._RGKO__BUTYP_VALUE2Column)
            
            Me._RGKO__BUTYP_VALUE3Column = New ModelColumn(Of String, String)("RGKO__BUTYP_VALUE3", tRGKO__BUTYP.VALUE3Column)
            Me.Columns.Add(Me._RGKO__BUTYP_VALUE3Column)
            
            Me._RGKO__BUTYP_VALUE4Column = New ModelColumn(Of String, String)("RGKO__BUTYP_VALUE4", tRGKO__BUTYP.VALUE4Column)
            Me.Columns.Add(Me._RGKO__BUTYP_VALUE4Column)
            
            Me._RGKO__BUTYP_VALUEDBColumn = New ModelColumn(Of String, String)("RGKO__BUTYP_VALUEDB", tRGKO__BUTYP.VALUEDBColumn)
            Me.Columns.Add(Me._RGKO__BUTYP_VALUEDBColumn)
            
            Me._RGKO__BUTYP_VALUEFICColumn = New ModelColumn(Of String, String)("RGKO__BUTYP_VALUEFIC", tRGKO__BUTYP.VALUEFICColumn)
            Me.Columns.Add(Me._RGKO__BUTYP_VALUEFICColumn)
            
            Me._RGKO__BUTYP_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("RGKO__BUTYP_VALUEINFOCONDPARAM", tRGKO__BUTYP.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(Me._RGKO__BUTYP_VALUEINFOCONDPARAMColumn)
            
            Me._RGKO__BUTYP_VALUEQMODEColumn = New ModelColumn(Of String, String)("RGKO__BUTYP_VALUEQMODE", tRGKO__BUTYP.VALUEQMODEColumn)
            Me.Columns.Add(Me._RGKO__BUTYP_VALUEQMODEColumn)
            
            ' CONTEXT adds VALUE1 and VALUE2, for seven columns. EMPFLANDSL and ZIELLANDSL have
            ' the same shape.
            Me._RGKO__CONTEXT_VALUEColumn = New ModelColumn(Of String, String)("RGKO__CONTEXT_VALUE", tRGKO__CONTEXT.VALUEColumn)
            Me.Columns.Add(Me._RGKO__CONTEXT_VALUEColumn)
            
            ' The CONTEXT block holds the 268th to 274th columns this method adds, and EMPFLANDSL
            ' follows at the 275th.
            Me._RGKO__CONTEXT_VALUE1Column = New ModelColumn(Of String, String)("RGKO__CONTEXT_VALUE1", tRGKO__CONTEXT.VALUE1Column)
            Me.Columns.Add(Me._RGKO__CONTEXT_VALUE1Column)
            
            Me._RGKO__CONTEXT_VALUE2Column = New ModelColumn(Of String, String)("RGKO__CONTEXT_VALUE2", tRGKO__CONTEXT.VALUE2Column)
            Me.Columns.Add(Me._RGKO__CONTEXT_VALUE2Column)
            
            Me._RGKO__CONTEXT_VALUEDBColumn = New ModelColumn(Of String, String)("RGKO__CONTEXT_VALUEDB", tRGKO__CONTEXT.VALUEDBColumn)
            Me.Columns.Add(Me._RGKO__CONTEXT_VALUEDBColumn)
            
            Me._RGKO__CONTEXT_VALUEFICColumn = New ModelColumn(Of String, String)("RGKO__CONTEXT_VALUEFIC", tRGKO__CONTEXT.VALUEFICColumn)
            Me.Columns.Add(Me._RGKO__CONTEXT_VALUEFICColumn)
            
            Me._RGKO__CONTEXT_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("RGKO__CONTEXT_VALUEINFOCONDPARAM", tRGKO__CONTEXT.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(Me._RGKO__CONTEXT_VALUEINFOCONDPARAMColumn)
            
            Me._RGKO__CONTEXT_VALUEQMODEColumn = New ModelColumn(Of String, String)("RGKO__CONTEXT_VALUEQMODE", tRGKO__CONTEXT.VALUEQMODEColumn)
            Me.Columns.Add(Me._RGKO__CONTEXT_VALUEQMODEColumn)
            
            ' EMPFLANDSL adds VALUE1 and VALUE2, all String, with the same seven columns as
            ' ZIELLANDSL near the end.
            Me._RGKO__EMPFLANDSL_VALUEColumn = New ModelColumn(Of String, String)("RGKO__EMPFLANDSL_VALUE", tRGKO__EMPFLANDSL.VALUEColumn)
            Me.Columns.Add(Me._RGKO__EMPFLANDSL_VALUEColumn)
            
            Me._RGKO__EMPFLANDSL_VALUE1Column = New ModelColumn(Of String, String)("RGKO__EMPFLANDSL_VALUE1", tRGKO__EMPFLANDSL.VALUE1Column)
            Me.Columns.Add(Me._RGKO__EMPFLANDSL_VALUE1Column)
            
            Me._RGKO__EMPFLANDSL_VALUE2Column = New ModelColumn(Of String, String)("RGKO__EMPFLANDSL_VALUE2", tRGKO__EMPFLANDSL.VALUE2Column)
            Me.Columns.Add(Me._RGKO__EMPFLANDSL_VALUE2Column)
            
            Me._RGKO__EMPFLANDSL_VALUEDBColumn = New ModelColumn(Of String, String)("RGKO__EMPFLANDSL_VALUEDB", tRGKO__EMPFLANDSL.VALUEDBColumn)
            Me.Columns.Add(Me._RGKO__EMPFLANDSL_VALUEDBColumn)
            
            Me._RGKO__EMPFLANDSL_VALUEFICColumn = New ModelColumn(Of String, String)("RGKO__EMPFLANDSL_VALUEFIC", tRGKO__EMPFLANDSL.VALUEFICColumn)
            Me.Columns.Add(Me._RGKO__EMPFLANDSL_VALUEFICColumn)
            
            Me._RGKO__EMPFLANDSL_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("RGKO__EMPFLANDSL_VALUEINFOCONDPARAM", tRGKO__EMPFLANDSL.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(Me._RGKO__EMPFLANDSL_VALUEINFOCONDPARAMColumn)
            
            Me._RGKO__EMPFLANDSL_VALUEQMODEColumn = New ModelColumn(Of String, String)("RGKO__EMPFLANDSL_VALUEQMODE", tRGKO__EMPFLANDSL.VALUEQMODEColumn)
            Me.Columns.Add(Me._RGKO__EMPFLANDSL_VALUEQMODEColumn)
            
            ' MWSTSL has six columns, and its VALUE1 is Double rather than String.
            Me._RGKO__MWSTSL_VALUEColumn = New ModelColumn(Of String, String)("RGKO__MWSTSL_VALUE", tRGKO__MWSTSL.VALUEColumn)
            Me.Columns.Add(Me._RGKO__MWSTSL_VALUEColumn)
            
            ' This Double differs in type from the Decimal RGKO__RGKO_MWSTPZ.
            ' VORAUSZHLMWSTSL_VALUE1 below repeats the Double type.
            Me._RGKO__MWSTSL_VALUE1Column = New ModelColumn(Of Double, Double)("RGKO__MWSTSL_VALUE1", tRGKO__MWSTSL.VALUE1Column)
            Me.Columns.Add(Me._RGKO__MWSTSL_VALUE1Column)
            
            ' The MWSTSL block holds the 282nd to 287th columns this method adds. In VB a Double
            ' compared with a Decimal converts the Decimal to Double first, so a test between this
            ' table's VALUE1 and a Decimal column runs in Double precision.
            Me._RGKO__MWSTSL_VALUEDBColumn = New ModelColumn(Of String, String)("RGKO__MWSTSL_VALUEDB", tRGKO__MWSTSL.VALUEDBColumn)
            Me.Columns.Add(Me._RGKO__MWSTSL_VALUEDBColumn)
            
            Me._RGKO__MWSTSL_VALUEFICColumn = New ModelColumn(Of String, String)("RGKO__MWSTSL_VALUEFIC", tRGKO__MWSTSL.VALUEFICColumn)
            Me.Columns.Add(Me._RGKO__MWSTSL_VALUEFICColumn)
            
            Me._RGKO__MWSTSL_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("RGKO__MWSTSL_VALUEINFOCONDPARAM", tRGKO__MWSTSL.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(Me._RGKO__MWSTSL_VALUEINFOCONDPARAMColumn)
            
            Me._RGKO__MWSTSL_VALUEQMODEColumn = New ModelColumn(Of String, String)("RGKO__MWSTSL_VALUEQMODE", tRGKO__MWSTSL.VALUEQMODEColumn)
            Me.Columns.Add(Me._RGKO__MWSTSL_VALUEQMODEColumn)
            
            ' RGTYP, SEKTIONBER, SPRSL, SRECNR, STANDORT, STATUS and TAXKY have only the five
            ' standard columns each.
            Me._RGKO__RGTYP_VALUEColumn = New ModelColumn(Of String, String)("RGKO__RGTYP_VALUE", tRGKO__RGTYP.VALUEColumn)
            ' RGTYP starts a run of seven five-column blocks, RGTYP through TAXKY, that hold the
            ' 288th to 322nd columns this method adds.
            Me.Columns.Add(Me._RGKO__RGTYP_VALUEColumn)
            
            Me._RGKO__RGTYP_VALUEDBColumn = New ModelColumn(Of String, String)("RGKO__RGTYP_VALUEDB", tRGKO__RGTYP.VALUEDBColumn)
            Me.Columns.Add(Me._RGKO__RGTYP_VALUEDBColumn)
            
            Me._RGKO__RGTYP_VALUEFICColumn = New ModelColumn(Of String, String)("RGKO__RGTYP_VALUEFIC", tRGKO__RGTYP.VALUEFICColumn)
            Me.Columns.Add(Me._RGKO__RGTYP_VALUEFICColumn)
            
            Me._RGKO__RGTYP_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("RGKO__RGTYP_VALUEINFOCONDPARAM", tRGKO__RGTYP.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(Me._RGKO__RGTYP_VALUEINFOCONDPARAMColumn)
            
            Me._RGKO__RGTYP_VALUEQMODEColumn = New ModelColumn(Of String, String)("RGKO__RGTYP_VALUEQMODE", tRGKO__RGTYP.VALUEQMODEColumn)
            Me.Columns.Add(Me._RGKO__RGTYP_VALUEQMODEColumn)
            
            Me._RGKO__SEKTIONBER_VALUEColumn = New ModelColumn(Of String, String)("RGKO__SEKTIONBER_VALUE", tRGKO__SEKTIONBER.VALUEColumn)
            Me.Columns.Add(Me._RGKO__SEKTIONBER_VALUEColumn)
            
            Me._RGKO__SEKTIONBER_VALUEDBColumn = New ModelColumn(Of String, String)("RGKO__SEKTIONBER_VALUEDB", tRGKO__SEKTIONBER.VALUEDBColumn)
            Me.Columns.Add(Me._RGKO__SEKTIONBER_VALUEDBColumn)
            
            Me._RGKO__SEKTIONBER_VALUEFICColumn = New ModelColumn(Of String, String)("RGKO__SEKTIONBER_VALUEFIC", tRGKO__SEKTIONBER.VALUEFICColumn)
            Me.Columns.Add(Me._RGKO__SEKTIONBER_VALUEFICColumn)
            
            Me._RGKO__SEKTIONBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("RGKO__SEKTIONBER_VALUEINFOCONDPARAM", tRGKO__SEKTIONBER.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(Me._RGKO__SEKTIONBER_VALUEINFOCONDPARAMColumn)
            
            Me._RGKO__SEKTIONBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("RGKO__SEKTIONBER_VALUEQMODE", tRGKO__SEKTIONBER.VALUEQMODEColumn)
            Me.Columns.Add(Me._RGKO__SEKTIONBER_VALUEQMODEColumn)
            
            Me._RGKO__SPRSL_VALUEColumn = New ModelColumn(Of String, String)("RGKO__SPRSL_VALUE", tRGKO__SPRSL.VALUEColumn)
            Me.Columns.Add(Me._RGKO__SPRSL_VALUEColumn)
            
            Me._RGKO__SPRSL_VALUEDBColumn = New ModelColumn(Of String, String)("RGKO__SPRSL_VALUEDB", tRGKO__SPRSL.VALUEDBColumn)
            Me.Columns.Add(Me._RGKO__SPRSL_VALUEDBColumn)
            
            Me._RGKO__SPRSL_VALUEFICColumn = New ModelColumn(Of String, String)("RGKO__SPRSL_VALUEFIC", tRGKO__SPRSL.VALUEFICColumn)
            Me.Columns.Add(Me._RGKO__SPRSL_VALUEFICColumn)
            
            Me._RGKO__SPRSL_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("RGKO__SPRSL_VALUEINFOCONDPARAM", tRGKO__SPRSL.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(Me._RGKO__SPRSL_VALUEINFOCONDPARAMColumn)
            
            Me._RGKO__SPRSL_VALUEQMODEColumn = New ModelColumn(Of String, String)("RGKO__SPRSL_VALUEQMODE", tRGKO__SPRSL.VALUEQMODEColumn)
            Me.Columns.Add(Me._RGKO__SPRSL_VALUEQMODEColumn)
            
            Me._RGKO__SRECNR_VALUEColumn = New ModelColumn(Of String, String)("RGKO__SRECNR_VALUE", tRGKO__SRECNR.VALUEColumn)
            Me.Columns.Add(Me._RGKO__SRECNR_VALUEColumn)
            
            Me._RGKO__SRECNR_VALUEDBColumn = New ModelColumn(Of String, String)("RGKO__SRECNR_VALUEDB", tRGKO__SRECNR.VALUEDBColumn)
            Me.Columns.Add(Me._RGKO__SRECNR_VALUEDBColumn)
            
            Me._RGKO__SRECNR_VALUEFICColumn = New ModelColumn(Of String, String)("RGKO__SRECNR_VALUEFIC", tRGKO__SRECNR.VALUEFICColumn)
            Me.Columns.Add(Me._RGKO__SRECNR_VALUEFICColumn)
            
            Me._RGKO__SRECNR_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("RGKO__SRECNR_VALUEINFOCONDPARAM", tRGKO__SRECNR.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(Me._RGKO__SRECNR_VALUEINFOCONDPARAMColumn)
            
            Me._RGKO__SRECNR_VALUEQMODEColumn = New ModelColumn(Of String, String)("RGKO__SRECNR_VALUEQMODE", tRGKO__SRECNR.VALUEQMODEColumn)
            Me.Columns.Add(Me._RGKO__SRECNR_VALUEQMODEColumn)
            
            Me._RGKO__STANDORT_VALUEColumn = New ModelColumn(Of String, String)("RGKO__STANDORT_VALUE", tRGKO__STANDORT.VALUEColumn)
            Me.Columns.Add(Me._RGKO__STANDORT_VALUEColumn)
            
            Me._RGKO__STANDORT_VALUEDBColumn = New ModelColumn(Of String, String)("RGKO__STANDORT_VALUEDB", tRGKO__STANDORT.VALUEDBColumn)
            Me.Columns.Add(Me._RGKO__STANDORT_VALUEDBColumn)
            
            Me._RGKO__STANDORT_VALUEFICColumn = New ModelColumn(Of String, String)("RGKO__STANDORT_VALUEFIC", tRGKO__STANDORT.VALUEFICColumn)
            Me.Columns.Add(Me._RGKO__STANDORT_VALUEFICColumn)
            
            Me._RGKO__STANDORT_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("RGKO__STANDORT_VALUEINFOCONDPARAM", tRGKO__STANDORT.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(Me._RGKO__STANDORT_VALUEINFOCONDPARAMColumn)
            
            Me._RGKO__STANDORT_VALUEQMODEColumn = New ModelColumn(Of String, String)("RGKO__STANDORT_VALUEQMODE", tRGKO__STANDORT.VALUEQMODEColumn)
            Me.Columns.Add(Me._RGKO__STANDORT_VALUEQMODEColumn)
            
            ' RGKO__STATUS_VALUE is a lookup column, separate from RGPO_STATUS, and both are
            ' String.
            Me._RGKO__STATUS_VALUEColumn = New ModelColumn(Of String, String)("RGKO__STATUS_VALUE", tRGKO__STATUS.VALUEColumn)
            Me.Columns.Add(Me._RGKO__STATUS_VALUEColumn)
            
            Me._RGKO__STATUS_VALUEDBColumn = New ModelColumn(Of String, String)("RGKO__STATUS_VALUEDB", tRGKO__STATUS.VALUEDBColumn)
            Me.Columns.Add(Me._RGKO__STATUS_VALUEDBColumn)
            
            Me._RGKO__STATUS_VALUEFICColumn = New ModelColumn(Of String, String)("RGKO__STATUS_VALUEFIC", tRGKO__STATUS.VALUEFICColumn)
            Me.Columns.Add(Me._RGKO__STATUS_VALUEFICColumn)
            
            Me._RGKO__STATUS_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("RGKO__STATUS_VALUEINFOCONDPARAM", tRGKO__STATUS.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(Me._RGKO__STATUS_VALUEINFOCONDPARAMColumn)
            
            Me._RGKO__STATUS_VALUEQMODEColumn = New ModelColumn(Of String, String)("RGKO__STATUS_VALUEQMODE", tRGKO__STATUS.VALUEQMODEColumn)
            Me.Columns.Add(Me._RGKO__STATUS_VALUEQMODEColumn)
            
            ' The RGKO__TAXKY block holds the 318th to 322nd columns. A name search for TAXKY also
            ' matches RGPO_TAXKY and MAGE__MAGE_TAXKY, because all seven names contain it.
            Me._RGKO__TAXKY_VALUEColumn = New ModelColumn(Of String, String)("RGKO__TAXKY_VALUE", tRGKO__TAXKY.VALUEColumn)
            Me.Columns.Add(Me._RGKO__TAXKY_VALUEColumn)
            
            Me._RGKO__TAXKY_VALUEDBColumn = New ModelColumn(Of String, String)("RGKO__TAXKY_VALUEDB", tRGKO__TAXKY.VALUEDBColumn)
            Me.Columns.Add(Me._RGKO__TAXKY_VALUEDBColumn)
            
            Me._RGKO__TAXKY_VALUEFICColumn = New ModelColumn(Of String, String)("RGKO__TAXKY_VALUEFIC", tRGKO__TAXKY.VALUEFICColumn)
            Me.Columns.Add(Me._RGKO__TAXKY_VALUEFICColumn)
            
            Me._RGKO__TAXKY_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("RGKO__TAXKY_VALUEINFOCONDPARAM", tRGKO__TAXKY.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(Me._RGKO__TAXKY_VALUEINFOCONDPARAMColumn)
            
            Me._RGKO__TAXKY_VALUEQMODEColumn = New ModelColumn(Of String, String)("RGKO__TAXKY_VALUEQMODE", tRGKO__TAXKY.VALUEQMODEColumn)
            Me.Columns.Add(Me._RGKO__TAXKY_VALUEQMODEColumn)
            
            ' UIDBEABER adds VALUE1, for six columns, all String.
            Me._RGKO__UIDBEABER_VALUEColumn = New ModelColumn(Of String, String)("RGKO__UIDBEABER_VALUE", tRGKO__UIDBEABER.VALUEColumn)
            Me.Columns.Add(Me._RGKO__UIDBEABER_VALUEColumn)
            
            ' UIDBEABER holds the 323rd to 328th columns, with VALUE1 second. That VALUE1 is
            ' String, unlike the Double VALUE1 of MWSTSL and VORAUSZHLMWSTSL.
            Me._RGKO__UIDBEABER_VALUE1Column = New ModelColumn(Of String, String)("RGKO__UIDBEABER_VALUE1", tRGKO__UIDBEABER.VALUE1Column)
            Me.Columns.Add(Me._RGKO__UIDBEABER_VALUE1Column)
            
            Me._RGKO__UIDBEABER_VALUEDBColumn = New ModelColumn(Of String, String)("RGKO__UIDBEABER_VALUEDB", tRGKO__UIDBEABER.VALUEDBColumn)
            Me.Columns.Add(Me._RGKO__UIDBEABER_VALUEDBColumn)
            
            Me._RGKO__UIDBEABER_VALUEFICColumn = New ModelColumn(Of String, String)("RGKO__UIDBEABER_VALUEFIC", tRGKO__UIDBEABER.VALUEFICColumn)
            Me.Columns.Add(Me._RGKO__UIDBEABER_VALUEFICColumn)
            
            Me._RGKO__UIDBEABER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("RGKO__UIDBEABER_VALUEINFOCONDPARAM", tRGKO__UIDBEABER.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(Me._RGKO__UIDBEABER_VALUEINFOCONDPARAMColumn)
            
            Me._RGKO__UIDBEABER_VALUEQMODEColumn = New ModelColumn(Of String, String)("RGKO__UIDBEABER_VALUEQMODE", tRGKO__UIDBEABER.VALUEQMODEColumn)
            Me.Columns.Add(Me._RGKO__UIDBEABER_VALUEQMODEColumn)
            
            ' RGKO__USERDATAENIDBER repeats the ten-column ID and VALUE shape of
            ' MAGE__USERDATAENIDBER under the RGKO__ prefix.
            Me._RGKO__USERDATAENIDBER_IDColumn = New ModelColumn(Of String, String)("RGKO__USERDATAENIDBER_ID", tRGKO__USERDATAENIDBER.IDColumn)
            Me.Columns.Add(Me._RGKO__USERDATAENIDBER_IDColumn)
            
            ' This block holds the 329th to 338th columns this method adds. Its ten view names
            ' equal those of MAGE__USERDATAENIDBER with RGKO__ in place of MAGE__.
            Me._RGKO__USERDATAENIDBER_IDDBColumn = New ModelColumn(Of String, String)("RGKO__USERDATAENIDBER_IDDB", tRGKO__USERDATAENIDBER.IDDBColumn)
            Me.Columns.Add(Me._RGKO__USERDATAENIDBER_IDDBColumn)
            
            Me._RGKO__USERDATAENIDBER_IDFICColumn = New ModelColumn(Of String, String)("RGKO__USERDATAENIDBER_IDFIC", tRGKO__USERDATAENIDBER.IDFICColumn)
            Me.Columns.Add(Me._RGKO__USERDATAENIDBER_IDFICColumn)
            
            Me._RGKO__USERDATAENIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("RGKO__USERDATAENIDBER_IDINFOCONDPARAM", tRGKO__USERDATAENIDBER.IDINFOCONDPARAMColumn)
            Me.Columns.Add(Me._RGKO__USERDATAENIDBER_IDINFOCONDPARAMColumn)
            
            Me._RGKO__USERDATAENIDBER_IDQMODEColumn = New ModelColumn(Of String, String)("RGKO__USERDATAENIDBER_IDQMODE", tRGKO__USERDATAENIDBER.IDQMODEColumn)
            Me.Columns.Add(Me._RGKO__USERDATAENIDBER_IDQMODEColumn)
            
            Me._RGKO__USERDATAENIDBER_VALUEColumn = New ModelColumn(Of String, String)("RGKO__USERDATAENIDBER_VALUE", tRGKO__USERDATAENIDBER.VALUEColumn)
            Me.Columns.Add(Me._RGKO__USERDATAENIDBER_VALUEColumn)
            
            Me._RGKO__USERDATAENIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("RGKO__USERDATAENIDBER_VALUEDB", tRGKO__USERDATAENIDBER.VALUEDBColumn)
            Me.Columns.Add(Me._RGKO__USERDATAENIDBER_VALUEDBColumn)
            
            Me._RGKO__USERDATAENIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("RGKO__USERDATAENIDBER_VALUEFIC", tRGKO__USERDATAENIDBER.VALUEFICColumn)
            Me.Columns.Add(Me._RGKO__USERDATAENIDBER_VALUEFICColumn)
            
            Me._RGKO__USERDATAENIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("RGKO__USERDATAENIDBER_VALUEINFOCONDPARAM", tRGKO__USERDATAENIDBER.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(Me._RGKO__USERDATAENIDBER_VALUEINFOCONDPARAMColumn)
            
            Me._RGKO__USERDATAENIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("RGKO__USERDATAENIDBER_VALUEQMODE", tRGKO__USERDATAENIDBER.VALUEQMODEColumn)
            Me.Columns.Add(Me._RGKO__USERDATAENIDBER_VALUEQMODEColumn)
            
            ' RGKO__USERDATZUIDBER repeats the ten-column shape of MAGE__USERDATZUIDBER.
            Me._RGKO__USERDATZUIDBER_IDColumn = New ModelColumn(Of String, String)("RGKO__USERDATZUIDBER_ID", tRGKO__USERDATZUIDBER.IDColumn)
            Me.Columns.Add(Me._RGKO__USERDATZUIDBER_IDColumn)
            
            Me._RGKO__USERDATZUIDBER_IDDBColumn = New ModelColumn(Of String, String)("RGKO__USERDATZUIDBER_IDDB", tRGKO__USERDATZUIDBER.IDDBColumn)
            Me.Columns.Add(Me._RGKO__USERDATZUIDBER_IDDBColumn)
            
            Me._RGKO__USERDATZUIDBER_IDFICColumn = New ModelColumn(Of String, String)("RGKO__USERDATZUIDBER_IDFIC", tRGKO__USERDATZUIDBER.IDFICColumn)
            Me.Columns.Add(Me._RGKO__USERDATZUIDBER_IDFICColumn)
            
            Me._RGKO__USERDATZUIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("RGKO__USERDATZUIDBER_IDINFOCONDPARAM", tRGKO__USERDATZUIDBER.IDINFOCONDPARAMColumn)
            Me.Columns.Add(Me._RGKO__USERDATZUIDBER_IDINFOCONDPARAMColumn)
            
            Me._RGKO__USERDATZUIDBER_IDQMODEColumn = New ModelColumn(Of String, String)("RGKO__USERDATZUIDBER_IDQMODE", tRGKO__USERDATZUIDBER.IDQMODEColumn)
            Me.Columns.Add(Me._RGKO__USERDATZUIDBER_IDQMODEColumn)
            
            ' VALUE starts the second half of this block at the 344th column this method adds,
            ' five places after ID at the 339th.
            Me._RGKO__USERDATZUIDBER_VALUEColumn = New ModelColumn(Of String, String)("RGKO__USERDATZUIDBER_VALUE", tRGKO__USERDATZUIDBER.VALUEColumn)
            Me.Columns.Add(Me._RGKO__USERDATZUIDBER_VALUEColumn)
            
            Me._RGKO__USERDATZUIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("RGKO__USERDATZUIDBER_VALUEDB", tRGKO__USERDATZUIDBER.VALUEDBColumn)
            Me.Columns.Add(Me._RGKO__USERDATZUIDBER_VALUEDBColumn)
            
            Me._RGKO__USERDATZUIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("RGKO__USERDATZUIDBER_VALUEFIC", tRGKO__USERDATZUIDBER.VALUEFICColumn)
            Me.Columns.Add(Me._RGKO__USERDATZUIDBER_VALUEFICColumn)
            
            Me._RGKO__USERDATZUIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("RGKO__USERDATZUIDBER_VALUEINFOCONDPARAM", tRGKO__USERDATZUIDBER.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(Me._RGKO__USERDATZUIDBER_VALUEINFOCONDPARAMColumn)
            
            Me._RGKO__USERDATZUIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("RGKO__USERDATZUIDBER_VALUEQMODE", tRGKO__USERDATZUIDBER.VALUEQMODEColumn)
            Me.Columns.Add(Me._RGKO__USERDATZUIDBER_VALUEQMODEColumn)
            
            ' UZ has only the five standard columns.
            Me._RGKO__UZ_VALUEColumn = New ModelColumn(Of String, String)("RGKO__UZ_VALUE", tRGKO__UZ.VALUEColumn)
            Me.Columns.Add(Me._RGKO__UZ_VALUEColumn)
            
            Me._RGKO__UZ_VALUEDBColumn = New ModelColumn(Of String, String)("RGKO__UZ_VALUEDB", tRGKO__UZ.VALUEDBColumn)
            Me.Columns.Add(Me._RGKO__UZ_VALUEDBColumn)
            
            Me._RGKO__UZ_VALUEFICColumn = New ModelColumn(Of String, String)("RGKO__UZ_VALUEFIC", tRGKO__UZ.VALUEFICColumn)
            Me.Columns.Add(Me._RGKO__UZ_VALUEFICColumn)
            
            Me._RGKO__UZ_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("RGKO__UZ_VALUEINFOCONDPARAM", tRGKO__UZ.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(Me._RGKO__UZ_VALUEINFOCONDPARAMColumn)
            
            Me._RGKO__UZ_VALUEQMODEColumn = New ModelColumn(Of String, String)("RGKO__UZ_VALUEQMODE", tRGKO__UZ.VALUEQMODEColumn)
            Me.Columns.Add(Me._RGKO__UZ_VALUEQMODEColumn)
            
            ' VARFLDIDBER also has the ten-column ID and VALUE shape, with the ID group first.
            Me._RGKO__VARFLDIDBER_IDColumn = New ModelColumn(Of String, String)("RGKO__VARFLDIDBER_ID", tRGKO__VARFLDIDBER.IDColumn)
            Me.Columns.Add(Me._RGKO__VARFLDIDBER_IDColumn)
            
            ' VARFLDIDBER holds the 354th to 363rd columns. It is the third ten-column block under
            ' RGKO__ and the last ten-column block in this method.
            Me._RGKO__VARFLDIDBER_IDDBColumn = New ModelColumn(Of String, String)("RGKO__VARFLDIDBER_IDDB", tRGKO__VARFLDIDBER.IDDBColumn)
            Me.Columns.Add(Me._RGKO__VARFLDIDBER_IDDBColumn)
            
            Me._RGKO__VARFLDIDBER_IDFICColumn = New ModelColumn(Of String, String)("RGKO__VARFLDIDBER_IDFIC", tRGKO__VARFLDIDBER.IDFICColumn)
            Me.Columns.Add(Me._RGKO__VARFLDIDBER_IDFICColumn)
            
            Me._RGKO__VARFLDIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("RGKO__VARFLDIDBER_IDINFOCONDPARAM", tRGKO__VARFLDIDBER.IDINFOCONDPARAMColumn)
            Me.Columns.Add(Me._RGKO__VARFLDIDBER_IDINFOCONDPARAMColumn)
            
            Me._RGKO__VARFLDIDBER_IDQMODEColumn = New ModelColumn(Of String, String)("RGKO__VARFLDIDBER_IDQMODE", tRGKO__VARFLDIDBER.IDQMODEColumn)
            Me.Columns.Add(Me._RGKO__VARFLDIDBER_IDQMODEColumn)
            
            Me._RGKO__VARFLDIDBER_VALUEColumn = New ModelColumn(Of String, String)("RGKO__VARFLDIDBER_VALUE", tRGKO__VARFLDIDBER.VALUEColumn)
            Me.Columns.Add(Me._RGKO__VARFLDIDBER_VALUEColumn)
            
            Me._RGKO__VARFLDIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("RGKO__VARFLDIDBER_VALUEDB", tRGKO__VARFLDIDBER.VALUEDBColumn)
            Me.Columns.Add(Me._RGKO__VARFLDIDBER_VALUEDBColumn)
            
            Me._RGKO__VARFLDIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("RGKO__VARFLDIDBER_VALUEFIC", tRGKO__VARFLDIDBER.VALUEFICColumn)
            Me.Columns.Add(Me._RGKO__VARFLDIDBER_VALUEFICColumn)
            
            Me._RGKO__VARFLDIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("RGKO__VARFLDIDBER_VALUEINFOCONDPARAM", tRGKO__VARFLDIDBER.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(Me._RGKO__VARFLDIDBER_VALUEINFOCONDPARAMColumn)
            
            Me._RGKO__VARFLDIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("RGKO__VARFLDIDBER_VALUEQMODE", tRGKO__VARFLDIDBER.VALUEQMODEColumn)
            Me.Columns.Add(Me._RGKO__VARFLDIDBER_VALUEQMODEColumn)
            
            ' VGART has only the five standard columns.
            Me._RGKO__VGART_VALUEColumn = New ModelColumn(Of String, String)("RGKO__VGART_VALUE", tRGKO__VGART.VALUEColumn)
            Me.Columns.Add(Me._RGKO__VGART_VALUEColumn)
            
            ' VGART holds the 364th to 368th columns this method adds. It sits between VARFLDIDBER
            ' and VORAUSZHLMWSTSL because G falls between A and O.
            Me._RGKO__VGART_VALUEDBColumn = New ModelColumn(Of String, String)("RGKO__VGART_VALUEDB", tRGKO__VGART.VALUEDBColumn)
            Me.Columns.Add(Me._RGKO__VGART_VALUEDBColumn)
            
            Me._RGKO__VGART_VALUEFICColumn = New ModelColumn(Of String, String)("RGKO__VGART_VALUEFIC", tRGKO__VGART.VALUEFICColumn)
            Me.Columns.Add(Me._RGKO__VGART_VALUEFICColumn)
            
            Me._RGKO__VGART_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("RGKO__VGART_VALUEINFOCONDPARAM", tRGKO__VGART.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(Me._RGKO__VGART_VALUEINFOCONDPARAMColumn)
            
            Me._RGKO__VGART_VALUEQMODEColumn = New ModelColumn(Of String, String)("RGKO__VGART_VALUEQMODE", tRGKO__VGART.VALUEQMODEColumn)
            Me.Columns.Add(Me._RGKO__VGART_VALUEQMODEColumn)
            
            ' VORAUSZHLMWSTSL has six columns, and its VALUE1 is Double, the same as
            ' RGKO__MWSTSL_VALUE1.
            Me._RGKO__VORAUSZHLMWSTSL_VALUEColumn = New ModelColumn(Of String, String)("RGKO__VORAUSZHLMWSTSL_VALUE", tRGKO__VORAUSZHLMWSTSL.VALUEColumn)
            Me.Columns.Add(Me._RGKO__VORAUSZHLMWSTSL_VALUEColumn)
            
            ' This Double VALUE1 is the 370th column this method adds. It matches
            ' RGKO__MWSTSL_VALUE1 at the 283rd, and both sit second in their six-column blocks,
            ' right after VALUE.
            Me._RGKO__VORAUSZHLMWSTSL_VALUE1Column = New ModelColumn(Of Double, Double)("RGKO__VORAUSZHLMWSTSL_VALUE1", tRGKO__VORAUSZHLMWSTSL.VALUE1Column)
            Me.Columns.Add(Me._RGKO__VORAUSZHLMWSTSL_VALUE1Column)
            
            Me._RGKO__VORAUSZHLMWSTSL_VALUEDBColumn = New ModelColumn(Of String, String)("RGKO__VORAUSZHLMWSTSL_VALUEDB", tRGKO__VORAUSZHLMWSTSL.VALUEDBColumn)
            Me.Columns.Add(Me._RGKO__VORAUSZHLMWSTSL_VALUEDBColumn)
            
            Me._RGKO__VORAUSZHLMWSTSL_VALUEFICColumn = New ModelColumn(Of String, String)("RGKO__VORAUSZHLMWSTSL_VALUEFIC", tRGKO__VORAUSZHLMWSTSL.VALUEFICColumn)
            Me.Columns.Add(Me._RGKO__VORAUSZHLMWSTSL_VALUEFICColumn)
            
            Me._RGKO__VORAUSZHLMWSTSL_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("RGKO__VORAUSZHLMWSTSL_VALUEINFOCONDPARAM", tRGKO__VORAUSZHLMWSTSL.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(Me._RGKO__VORAUSZHLMWSTSL_VALUEINFOCONDPARAMColumn)
            
            Me._RGKO__VORAUSZHLMWSTSL_VALUEQMODEColumn = New ModelColumn(Of String, String)("RGKO__VORAUSZHLMWSTSL_VALUEQMODE", tRGKO__VORAUSZHLMWSTSL.VALUEQMODEColumn)
            Me.Columns.Add(Me._RGKO__VORAUSZHLMWSTSL_VALUEQMODEColumn)
            
            ' ZIELLANDSL adds VALUE1 and VALUE2, with the same seven-column String shape as
            ' EMPFLANDSL.
            Me._RGKO__ZIELLANDSL_VALUEColumn = New ModelColumn(Of String, String)("RGKO__ZIELLANDSL_VALUE", tRGKO__ZIELLANDSL.VALUEColumn)
            Me.Columns.Add(Me._RGKO__ZIELLANDSL_VALUEColumn)
            
            ' ZIELLANDSL holds the 375th to 381st columns. Its VALUE1 and VALUE2 are String,
            ' matching the EMPFLANDSL columns at the 276th and 277th.
            Me._RGKO__ZIELLANDSL_VALUE1Column = New ModelColumn(Of String, String)("RGKO__ZIELLANDSL_VALUE1", tRGKO__ZIELLANDSL.VALUE1Column)
            Me.Columns.Add(Me._RGKO__ZIELLANDSL_VALUE1Column)
            
            Me._RGKO__ZIELLANDSL_VALUE2Column = New ModelColumn(Of String, String)("RGKO__ZIELLANDSL_VALUE2", tRGKO__ZIELLANDSL.VALUE2Column)
            Me.Columns.Add(Me._RGKO__ZIELLANDSL_VALUE2Column)
            
            Me._RGKO__ZIELLANDSL_VALUEDBColumn = New ModelColumn(Of String, String)("RGKO__ZIELLANDSL_VALUEDB", tRGKO__ZIELLANDSL.VALUEDBColumn)
            Me.Columns.Add(Me._RGKO__ZIELLANDSL_VALUEDBColumn)
            
            Me._RGKO__ZIELLANDSL_VALUEFICColumn = New ModelColumn(Of String, String)("RGKO__ZIELLANDSL_VALUEFIC", tRGKO__ZIELLANDSL.VALUEFICColumn)
            Me.Columns.Add(Me._RGKO__ZIELLANDSL_VALUEFICColumn)
            
            Me._RGKO__ZIELLANDSL_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("RGKO__ZIELLANDSL_VALUEINFOCONDPARAM", tRGKO__ZIELLANDSL.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(Me._RGKO__ZIELLANDSL_VALUEINFOCONDPARAMColumn)
            
            Me._RGKO__ZIELLANDSL_VALUEQMODEColumn = New ModelColumn(Of String, String)("RGKO__ZIELLANDSL_VALUEQMODE", tRGKO__ZIELLANDSL.VALUEQMODEColumn)
            Me.Columns.Add(Me._RGKO__ZIELLANDSL_VALUEQMODEColumn)
            
            ' ZTABRFRMBR is the last table and has the five standard columns. A new table placed
            ' after it keeps the order of the lookups at the start of this method.
            Me._RGKO__ZTABRFRMBR_VALUEColumn = New ModelColumn(Of String, String)("RGKO__ZTABRFRMBR_VALUE", tRGKO__ZTABRFRMBR.VALUEColumn)
            Me.Columns.Add(Me._RGKO__ZTABRFRMBR_VALUEColumn)
            
            Me._RGKO__ZTABRFRMBR_VALUEDBColumn = New ModelColumn(Of String, String)("RGKO__ZTABRFRMBR_VALUEDB", tRGKO__ZTABRFRMBR.VALUEDBColumn)
            Me.Columns.Add(Me._RGKO__ZTABRFRMBR_VALUEDBColumn)
            
            Me._RGKO__ZTABRFRMBR_VALUEFICColumn = New ModelColumn(Of String, String)("RGKO__ZTABRFRMBR_VALUEFIC", tRGKO__ZTABRFRMBR.VALUEFICColumn)
            Me.Columns.Add(Me._RGKO__ZTABRFRMBR_VALUEFICColumn)
            
            Me._RGKO__ZTABRFRMBR_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("RGKO__ZTABRFRMBR_VALUEINFOCONDPARAM", tRGKO__ZTABRFRMBR.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(Me._RGKO__ZTABRFRMBR_VALUEINFOCONDPARAMColumn)
            
            ' This is the last Add of the method and the 386th column it adds. Once it runs, every
            ' field assigned in this call holds the column object made for it, and the new entries
            ' stand in Me.Columns in this listing's order.
            Me._RGKO__ZTABRFRMBR_VALUEQMODEColumn = New ModelColumn(Of String, String)("RGKO__ZTABRFRMBR_VALUEQMODE", tRGKO__ZTABRFRMBR.VALUEQMODEColumn)
            Me.Columns.Add(Me._RGKO__ZTABRFRMBR_VALUEQMODEColumn)
            
        End Sub

#End Region
        
    End Class
    
End Namespace 'PO7DataClassLibrary.BaseTypes.P6.RGPO
