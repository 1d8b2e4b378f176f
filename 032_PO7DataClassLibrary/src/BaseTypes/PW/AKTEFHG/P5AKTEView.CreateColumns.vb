' Builds the column set of the P5AKTEView model view from twelve source tables that the view
' already holds in _tables under string keys. The method first takes each table out by key and
' casts it to its typed table class. It then wraps single columns of those tables in ModelColumn
' objects. Each wrapper goes into its own field and is passed to Columns.Add. The field and the
' collection therefore refer to one and the same object. Data flows one way only, from table
' column to wrapper to field and collection, and nothing is read back.
Imports System.Xml.Serialization
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Interfaces
Imports ObroFen.Reflection

Namespace BaseTypes.PW.AKTEFHG

    Partial Public Class P5AKTEView
        Inherits ObroFen.Data.Specialized.ModelView


        ''' <summary>Creates the table columns.</summary>
        Protected Overrides Sub CreateColumns()
            ' All twelve lookups run before any column is built, so every key read below must
            ' already be present in _tables when CreateColumns runs. DirectCast throws
            ' InvalidCastException if an entry has another type. If a lookup yields Nothing,
            ' DirectCast passes it through unchanged. The first member access on that local, such
            ' as tblP5AKTE.AKFAMGRUColumn, then throws NullReferenceException. P5AKTE is the
            ' widest source and supplies 65 of the 138 columns built here.
            Dim tblP5AKTE = DirectCast(Me._tables.Value("P5AKTE"), P5AKTETable)
            ' AKTEEX01 supplies 18 columns. Most are String, but FACTOR and WEIGHT are Integer and
            ' VALUE is Double. Its block starts only after the last P5AKTE column.
            Dim tblAKTEEX01 = DirectCast(Me._tables.Value("AKTEEX01"), AKTEEX01Table)
            ' FEGRUCAPTIONIDBER is the only source that gives two parallel groups of five columns,
            ' one group with ID-prefixed names and one with VALUE-prefixed names, for ten columns
            ' in all.
            Dim tblFEGRUCAPTIONIDBER = DirectCast(Me._tables.Value("FEGRUCAPTIONIDBER"), FEGRUCAPTIONIDBERTable)
            ' Each of the nine locals from here through tblVGART feeds exactly the same five
            ' columns: VALUE, VALUEDB, VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE. These nine
            ' tables give 45 String columns together.
            Dim tblERFVIELZW1ID = DirectCast(Me._tables.Value("ERFVIELZW1ID"), ERFVIELZW1IDTable)
            Dim tblERFVIELZW2ID = DirectCast(Me._tables.Value("ERFVIELZW2ID"), ERFVIELZW2IDTable)
            ' The key string, the cast target class and the local name all use the same token,
            ' LANDSL. Renaming one of them without the others breaks either the lookup or the
            ' build.
            Dim tblLANDSL = DirectCast(Me._tables.Value("LANDSL"), LANDSLTable)
            Dim tblNAMEAGANID = DirectCast(Me._tables.Value("NAMEAGANID"), NAMEAGANIDTable)
            Dim tblSTATUSAKT = DirectCast(Me._tables.Value("STATUSAKT"), STATUSAKTTable)
            Dim tblSTATUSSACH = DirectCast(Me._tables.Value("STATUSSACH"), STATUSSACHTable)
            Dim tblSTATUSTX = DirectCast(Me._tables.Value("STATUSTX"), STATUSTXTable)
            Dim tblSTATUSTXID = DirectCast(Me._tables.Value("STATUSTXID"), STATUSTXIDTable)
            ' The order of these twelve lookups matches the order of the column blocks below.
            ' Keeping both lists in the same order makes a missing or extra table easy to spot.
            Dim tblVGART = DirectCast(Me._tables.Value("VGART"), VGARTTable)

            ' Every wrapper follows one pattern. Its name is the table key, an underscore and the
            ' source column name, for example "P5AKTE" + "_" + "AKFAMGRU" = "P5AKTE_AKFAMGRU". Its
            ' two type arguments are the same type, and its last two arguments are Nothing. The
            ' name is written out by hand rather than built from the key, so each string must be
            ' kept in step with the field and the source column on its line.
            Me._P5AKTE_AKFAMGRUColumn = New ModelColumn(Of String, String)("P5AKTE_AKFAMGRU", tblP5AKTE.AKFAMGRUColumn, Nothing, Nothing)
            ' The field is assigned before the Add call, so the object in Columns is the instance
            ' the field refers to. If the order were swapped, or a new ModelColumn were passed to
            ' Add, the field and the collection would hold different objects.
            Me.Columns.Add(Me._P5AKTE_AKFAMGRUColumn)

            ' AKFAMLEV is the first non-String column here, and its wrapper uses ModelColumn(Of
            ' Long, Long). A copy-pasted String block would carry the wrong type arguments for it.
            Me._P5AKTE_AKFAMLEVColumn = New ModelColumn(Of Long, Long)("P5AKTE_AKFAMLEV", tblP5AKTE.AKFAMLEVColumn, Nothing, Nothing)
            Me.Columns.Add(Me._P5AKTE_AKFAMLEVColumn)

            Me._P5AKTE_AKFAMPARENTColumn = New ModelColumn(Of String, String)("P5AKTE_AKFAMPARENT", tblP5AKTE.AKFAMPARENTColumn, Nothing, Nothing)
            Me.Columns.Add(Me._P5AKTE_AKFAMPARENTColumn)

            Me._P5AKTE_AKFAMPOSANFColumn = New ModelColumn(Of Long, Long)("P5AKTE_AKFAMPOSANF", tblP5AKTE.AKFAMPOSANFColumn, Nothing, Nothing)
            Me.Columns.Add(Me._P5AKTE_AKFAMPOSANFColumn)

            Me._P5AKTE_AKFAMPOSANFUEBWColumn = New ModelColumn(Of Long, Long)("P5AKTE_AKFAMPOSANFUEBW", tblP5AKTE.AKFAMPOSANFUEBWColumn, Nothing, Nothing)
            Me.Columns.Add(Me._P5AKTE_AKFAMPOSANFUEBWColumn)

            Me._P5AKTE_AKFAMRELColumn = New ModelColumn(Of String, String)("P5AKTE_AKFAMREL", tblP5AKTE.AKFAMRELColumn, Nothing, Nothing)
            Me.Columns.Add(Me._P5AKTE_AKFAMRELColumn)

            Me._P5AKTE_AKFAMSLColumn = New ModelColumn(Of String, String)("P5AKTE_AKFAMSL", tblP5AKTE.AKFAMSLColumn, Nothing, Nothing)
            Me.Columns.Add(Me._P5AKTE_AKFAMSLColumn)

            Me._P5AKTE_AKFAMSLUEBWColumn = New ModelColumn(Of String, String)("P5AKTE_AKFAMSLUEBW", tblP5AKTE.AKFAMSLUEBWColumn, Nothing, Nothing)
            Me.Columns.Add(Me._P5AKTE_AKFAMSLUEBWColumn)

            ' Within the P5AKTE block, columns appear in alphabetical order of their source names,
            ' from AKFAMGRU to ZUOBER. A new column placed at its alphabetical position keeps that
            ' layout.
            Me._P5AKTE_AKFAMVG11Column = New ModelColumn(Of String, String)("P5AKTE_AKFAMVG11", tblP5AKTE.AKFAMVG11Column, Nothing, Nothing)
            Me.Columns.Add(Me._P5AKTE_AKFAMVG11Column)

            Me._P5AKTE_AKTYColumn = New ModelColumn(Of String, String)("P5AKTE_AKTY", tblP5AKTE.AKTYColumn, Nothing, Nothing)
            Me.Columns.Add(Me._P5AKTE_AKTYColumn)

            Me._P5AKTE_ALTESUZColumn = New ModelColumn(Of String, String)("P5AKTE_ALTESUZ", tblP5AKTE.ALTESUZColumn, Nothing, Nothing)
            Me.Columns.Add(Me._P5AKTE_ALTESUZColumn)

            Me._P5AKTE_ALTPKEYColumn = New ModelColumn(Of String, String)("P5AKTE_ALTPKEY", tblP5AKTE.ALTPKEYColumn, Nothing, Nothing)
            Me.Columns.Add(Me._P5AKTE_ALTPKEYColumn)

            ' ALTPKEYDAT is the first Date-typed wrapper. Date columns in this block sit next to
            ' String columns with a similar stem, for example ALTPKEY just above it.
            Me._P5AKTE_ALTPKEYDATColumn = New ModelColumn(Of Date, Date)("P5AKTE_ALTPKEYDAT", tblP5AKTE.ALTPKEYDATColumn, Nothing, Nothing)
            Me.Columns.Add(Me._P5AKTE_ALTPKEYDATColumn)

            ' ANSICHTC01 is Long while ANSICHTC07 below is Integer. The type arguments are set per
            ' column, not per name pattern, so any block copied from a neighbour must have its
            ' types checked as well as its names.
            Me._P5AKTE_ANSICHTC01Column = New ModelColumn(Of Long, Long)("P5AKTE_ANSICHTC01", tblP5AKTE.ANSICHTC01Column, Nothing, Nothing)
            Me.Columns.Add(Me._P5AKTE_ANSICHTC01Column)

            Me._P5AKTE_ANSICHTC07Column = New ModelColumn(Of Integer, Integer)("P5AKTE_ANSICHTC07", tblP5AKTE.ANSICHTC07Column, Nothing, Nothing)
            Me.Columns.Add(Me._P5AKTE_ANSICHTC07Column)

            Me._P5AKTE_ANTEILBERColumn = New ModelColumn(Of String, String)("P5AKTE_ANTEILBER", tblP5AKTE.ANTEILBERColumn, Nothing, Nothing)
            Me.Columns.Add(Me._P5AKTE_ANTEILBERColumn)

            ' ANTFAKMAN is the first Short-typed wrapper. Short appears for several names ending
            ' in MAN, such as BETEILNMAN, PRIOANZMAN and SENIOANZMAN. ANTEILBER just above stays
            ' String.
            Me._P5AKTE_ANTFAKMANColumn = New ModelColumn(Of Short, Short)("P5AKTE_ANTFAKMAN", tblP5AKTE.ANTFAKMANColumn, Nothing, Nothing)
            Me.Columns.Add(Me._P5AKTE_ANTFAKMANColumn)

            Me._P5AKTE_AUFTRDATColumn = New ModelColumn(Of Date, Date)("P5AKTE_AUFTRDAT", tblP5AKTE.AUFTRDATColumn, Nothing, Nothing)
            Me.Columns.Add(Me._P5AKTE_AUFTRDATColumn)

            Me._P5AKTE_BENDATUMBERColumn = New ModelColumn(Of String, String)("P5AKTE_BENDATUMBER", tblP5AKTE.BENDATUMBERColumn, Nothing, Nothing)
            Me.Columns.Add(Me._P5AKTE_BENDATUMBERColumn)

            Me._P5AKTE_BETEILNMANColumn = New ModelColumn(Of Short, Short)("P5AKTE_BETEILNMAN", tblP5AKTE.BETEILNMANColumn, Nothing, Nothing)
            Me.Columns.Add(Me._P5AKTE_BETEILNMANColumn)

            Me._P5AKTE_C01VIELZWELColumn = New ModelColumn(Of String, String)("P5AKTE_C01VIELZWEL", tblP5AKTE.C01VIELZWELColumn, Nothing, Nothing)
            Me.Columns.Add(Me._P5AKTE_C01VIELZWELColumn)

            Me._P5AKTE_C01VIELZWIDColumn = New ModelColumn(Of String, String)("P5AKTE_C01VIELZWID", tblP5AKTE.C01VIELZWIDColumn, Nothing, Nothing)
            Me.Columns.Add(Me._P5AKTE_C01VIELZWIDColumn)

            ' The wrapper name, the field name and the source property all contain the character
            ' Ä. The string "P5AKTE_DATUMÄN1" must match exactly, including that character, for
            ' the naming pattern to hold.
            Me._P5AKTE_DATUMÄN1Column = New ModelColumn(Of Date, Date)("P5AKTE_DATUMÄN1", tblP5AKTE.DATUMÄN1Column, Nothing, Nothing)
            Me.Columns.Add(Me._P5AKTE_DATUMÄN1Column)

            Me._P5AKTE_DATUMÄN2Column = New ModelColumn(Of Date, Date)("P5AKTE_DATUMÄN2", tblP5AKTE.DATUMÄN2Column, Nothing, Nothing)
            Me.Columns.Add(Me._P5AKTE_DATUMÄN2Column)

            Me._P5AKTE_DATUMÄN3Column = New ModelColumn(Of Date, Date)("P5AKTE_DATUMÄN3", tblP5AKTE.DATUMÄN3Column, Nothing, Nothing)
            Me.Columns.Add(Me._P5AKTE_DATUMÄN3Column)

            ' DATUMZU and the three DATUMÄN columns before it are Date. The matching USERZU and
            ' USERÄN1 to USERÄN3 further down are String.
            Me._P5AKTE_DATUMZUColumn = New ModelColumn(Of Date, Date)("P5AKTE_DATUMZU", tblP5AKTE.DATUMZUColumn, Nothing, Nothing)
            Me.Columns.Add(Me._P5AKTE_DATUMZUColumn)

            Me._P5AKTE_DATVJColumn = New ModelColumn(Of String, String)("P5AKTE_DATVJ", tblP5AKTE.DATVJColumn, Nothing, Nothing)
            Me.Columns.Add(Me._P5AKTE_DATVJColumn)

            ' P5AKTE itself carries ERFVIELZW3BER and ERFVIELZW3ID, while ERFVIELZW1ID and
            ' ERFVIELZW2ID are fetched as separate tables. This method only lists these columns
            ' side by side and does not link them to one another.
            Me._P5AKTE_ERFVIELZW3BERColumn = New ModelColumn(Of String, String)("P5AKTE_ERFVIELZW3BER", tblP5AKTE.ERFVIELZW3BERColumn, Nothing, Nothing)
            Me.Columns.Add(Me._P5AKTE_ERFVIELZW3BERColumn)

            Me._P5AKTE_ERFVIELZW3IDColumn = New ModelColumn(Of String, String)("P5AKTE_ERFVIELZW3ID", tblP5AKTE.ERFVIELZW3IDColumn, Nothing, Nothing)
            Me.Columns.Add(Me._P5AKTE_ERFVIELZW3IDColumn)

            Me._P5AKTE_ERGDAT1IDColumn = New ModelColumn(Of String, String)("P5AKTE_ERGDAT1ID", tblP5AKTE.ERGDAT1IDColumn, Nothing, Nothing)
            Me.Columns.Add(Me._P5AKTE_ERGDAT1IDColumn)

            Me._P5AKTE_ERGDAT2IDColumn = New ModelColumn(Of String, String)("P5AKTE_ERGDAT2ID", tblP5AKTE.ERGDAT2IDColumn, Nothing, Nothing)
            Me.Columns.Add(Me._P5AKTE_ERGDAT2IDColumn)

            Me._P5AKTE_GJBERColumn = New ModelColumn(Of String, String)("P5AKTE_GJBER", tblP5AKTE.GJBERColumn, Nothing, Nothing)
            Me.Columns.Add(Me._P5AKTE_GJBERColumn)

            ' HAKTE and UAKTE are wrapped as Short and are handled exactly like every other column
            ' here, with no special treatment in this method.
            Me._P5AKTE_HAKTEColumn = New ModelColumn(Of Short, Short)("P5AKTE_HAKTE", tblP5AKTE.HAKTEColumn, Nothing, Nothing)
            Me.Columns.Add(Me._P5AKTE_HAKTEColumn)

            Me._P5AKTE_HERKUNFTColumn = New ModelColumn(Of String, String)("P5AKTE_HERKUNFT", tblP5AKTE.HERKUNFTColumn, Nothing, Nothing)
            Me.Columns.Add(Me._P5AKTE_HERKUNFTColumn)

            Me._P5AKTE_KLASSMRLEITColumn = New ModelColumn(Of String, String)("P5AKTE_KLASSMRLEIT", tblP5AKTE.KLASSMRLEITColumn, Nothing, Nothing)
            Me.Columns.Add(Me._P5AKTE_KLASSMRLEITColumn)

            Me._P5AKTE_LAGORTColumn = New ModelColumn(Of String, String)("P5AKTE_LAGORT", tblP5AKTE.LAGORTColumn, Nothing, Nothing)
            Me.Columns.Add(Me._P5AKTE_LAGORTColumn)

            Me._P5AKTE_LAGORTDATColumn = New ModelColumn(Of Date, Date)("P5AKTE_LAGORTDAT", tblP5AKTE.LAGORTDATColumn, Nothing, Nothing)
            Me.Columns.Add(Me._P5AKTE_LAGORTDATColumn)

            Me._P5AKTE_MASKBEZColumn = New ModelColumn(Of String, String)("P5AKTE_MASKBEZ", tblP5AKTE.MASKBEZColumn, Nothing, Nothing)
            Me.Columns.Add(Me._P5AKTE_MASKBEZColumn)

            ' The view exposes both this NAMEAGAN column of P5AKTE and the five columns of the
            ' NAMEAGANID table. Nothing in this method relates one to the other.
            Me._P5AKTE_NAMEAGANColumn = New ModelColumn(Of String, String)("P5AKTE_NAMEAGAN", tblP5AKTE.NAMEAGANColumn, Nothing, Nothing)
            Me.Columns.Add(Me._P5AKTE_NAMEAGANColumn)

            ' PKEY gets the same treatment as any other column, and nothing here marks it as a
            ' key. Any key handling would have to come from the source column object passed in.
            Me._P5AKTE_PKEYColumn = New ModelColumn(Of String, String)("P5AKTE_PKEY", tblP5AKTE.PKEYColumn, Nothing, Nothing)
            Me.Columns.Add(Me._P5AKTE_PKEYColumn)

            ' PRIOANZ is Long while PRIOANZMAN on the next block is Short, so two columns sharing
            ' a stem can still differ in type.
            Me._P5AKTE_PRIOANZColumn = New ModelColumn(Of Long, Long)("P5AKTE_PRIOANZ", tblP5AKTE.PRIOANZColumn, Nothing, Nothing)
            Me.Columns.Add(Me._P5AKTE_PRIOANZColumn)

            Me._P5AKTE_PRIOANZMANColumn = New ModelColumn(Of Short, Short)("P5AKTE_PRIOANZMAN", tblP5AKTE.PRIOANZMANColumn, Nothing, Nothing)
            Me.Columns.Add(Me._P5AKTE_PRIOANZMANColumn)

            Me._P5AKTE_PRIOAZISUZColumn = New ModelColumn(Of Short, Short)("P5AKTE_PRIOAZISUZ", tblP5AKTE.PRIOAZISUZColumn, Nothing, Nothing)
            Me.Columns.Add(Me._P5AKTE_PRIOAZISUZColumn)

            Me._P5AKTE_PRIOBLGVRHBERColumn = New ModelColumn(Of String, String)("P5AKTE_PRIOBLGVRHBER", tblP5AKTE.PRIOBLGVRHBERColumn, Nothing, Nothing)
            Me.Columns.Add(Me._P5AKTE_PRIOBLGVRHBERColumn)

            Me._P5AKTE_PRIOTEILBERColumn = New ModelColumn(Of String, String)("P5AKTE_PRIOTEILBER", tblP5AKTE.PRIOTEILBERColumn, Nothing, Nothing)
            Me.Columns.Add(Me._P5AKTE_PRIOTEILBERColumn)

            Me._P5AKTE_SENIOANZColumn = New ModelColumn(Of Long, Long)("P5AKTE_SENIOANZ", tblP5AKTE.SENIOANZColumn, Nothing, Nothing)
            Me.Columns.Add(Me._P5AKTE_SENIOANZColumn)

            Me._P5AKTE_SENIOANZMANColumn = New ModelColumn(Of Short, Short)("P5AKTE_SENIOANZMAN", tblP5AKTE.SENIOANZMANColumn, Nothing, Nothing)
            Me.Columns.Add(Me._P5AKTE_SENIOANZMANColumn)

            Me._P5AKTE_SENIOSTBERColumn = New ModelColumn(Of String, String)("P5AKTE_SENIOSTBER", tblP5AKTE.SENIOSTBERColumn, Nothing, Nothing)
            Me.Columns.Add(Me._P5AKTE_SENIOSTBERColumn)

            Me._P5AKTE_STANDORTColumn = New ModelColumn(Of String, String)("P5AKTE_STANDORT", tblP5AKTE.STANDORTColumn, Nothing, Nothing)
            Me.Columns.Add(Me._P5AKTE_STANDORTColumn)

            Me._P5AKTE_STANDORTDATColumn = New ModelColumn(Of Date, Date)("P5AKTE_STANDORTDAT", tblP5AKTE.STANDORTDATColumn, Nothing, Nothing)
            Me.Columns.Add(Me._P5AKTE_STANDORTDATColumn)

            ' The three STATUS...DAT columns are Date values on P5AKTE. The STATUSAKT, STATUSSACH
            ' and STATUSTX tables contribute their own String VALUE columns further down.
            Me._P5AKTE_STATUSAKTDATColumn = New ModelColumn(Of Date, Date)("P5AKTE_STATUSAKTDAT", tblP5AKTE.STATUSAKTDATColumn, Nothing, Nothing)
            Me.Columns.Add(Me._P5AKTE_STATUSAKTDATColumn)

            Me._P5AKTE_STATUSSACHDATColumn = New ModelColumn(Of Date, Date)("P5AKTE_STATUSSACHDAT", tblP5AKTE.STATUSSACHDATColumn, Nothing, Nothing)
            Me.Columns.Add(Me._P5AKTE_STATUSSACHDATColumn)

            Me._P5AKTE_STATUSTXDATColumn = New ModelColumn(Of Date, Date)("P5AKTE_STATUSTXDAT", tblP5AKTE.STATUSTXDATColumn, Nothing, Nothing)
            Me.Columns.Add(Me._P5AKTE_STATUSTXDATColumn)

            Me._P5AKTE_STATUSTXINFOColumn = New ModelColumn(Of String, String)("P5AKTE_STATUSTXINFO", tblP5AKTE.STATUSTXINFOColumn, Nothing, Nothing)
            Me.Columns.Add(Me._P5AKTE_STATUSTXINFOColumn)

            Me._P5AKTE_STATUSTXUSIDColumn = New ModelColumn(Of String, String)("P5AKTE_STATUSTXUSID", tblP5AKTE.STATUSTXUSIDColumn, Nothing, Nothing)
            Me.Columns.Add(Me._P5AKTE_STATUSTXUSIDColumn)

            Me._P5AKTE_THESAURENColumn = New ModelColumn(Of String, String)("P5AKTE_THESAUREN", tblP5AKTE.THESAURENColumn, Nothing, Nothing)
            Me.Columns.Add(Me._P5AKTE_THESAURENColumn)

            Me._P5AKTE_UAKTEColumn = New ModelColumn(Of Short, Short)("P5AKTE_UAKTE", tblP5AKTE.UAKTEColumn, Nothing, Nothing)
            Me.Columns.Add(Me._P5AKTE_UAKTEColumn)

            Me._P5AKTE_UNIFLDColumn = New ModelColumn(Of String, String)("P5AKTE_UNIFLD", tblP5AKTE.UNIFLDColumn, Nothing, Nothing)
            Me.Columns.Add(Me._P5AKTE_UNIFLDColumn)

            ' USERÄN1 to USERÄN3 are String, unlike the Date-typed DATUMÄN1 to DATUMÄN3 above.
            ' Their names must keep the Ä exactly as in the source property.
            Me._P5AKTE_USERÄN1Column = New ModelColumn(Of String, String)("P5AKTE_USERÄN1", tblP5AKTE.USERÄN1Column, Nothing, Nothing)
            Me.Columns.Add(Me._P5AKTE_USERÄN1Column)

            Me._P5AKTE_USERÄN2Column = New ModelColumn(Of String, String)("P5AKTE_USERÄN2", tblP5AKTE.USERÄN2Column, Nothing, Nothing)
            Me.Columns.Add(Me._P5AKTE_USERÄN2Column)

            Me._P5AKTE_USERÄN3Column = New ModelColumn(Of String, String)("P5AKTE_USERÄN3", tblP5AKTE.USERÄN3Column, Nothing, Nothing)
            Me.Columns.Add(Me._P5AKTE_USERÄN3Column)

            Me._P5AKTE_USERZUColumn = New ModelColumn(Of String, String)("P5AKTE_USERZU", tblP5AKTE.USERZUColumn, Nothing, Nothing)
            Me.Columns.Add(Me._P5AKTE_USERZUColumn)

            Me._P5AKTE_UZBERColumn = New ModelColumn(Of String, String)("P5AKTE_UZBER", tblP5AKTE.UZBERColumn, Nothing, Nothing)
            Me.Columns.Add(Me._P5AKTE_UZBERColumn)

            Me._P5AKTE_WICHTUNGBERColumn = New ModelColumn(Of String, String)("P5AKTE_WICHTUNGBER", tblP5AKTE.WICHTUNGBERColumn, Nothing, Nothing)
            Me.Columns.Add(Me._P5AKTE_WICHTUNGBERColumn)

            ' ZUOBER is the last of the 65 P5AKTE columns. From here on the source local changes,
            ' so each later block must read from its own table local and not from tblP5AKTE.
            Me._P5AKTE_ZUOBERColumn = New ModelColumn(Of String, String)("P5AKTE_ZUOBER", tblP5AKTE.ZUOBERColumn, Nothing, Nothing)
            Me.Columns.Add(Me._P5AKTE_ZUOBERColumn)

            ' The AKTEEX01 block keeps the same alphabetical ordering, from ABLG to WEIGHT. Its
            ' names carry the AKTEEX01_ prefix, which keeps them apart from P5AKTE names that
            ' share a stem, for example AKTEEX01_BEM here and other columns ending in BEM.
            Me._AKTEEX01_ABLGColumn = New ModelColumn(Of String, String)("AKTEEX01_ABLG", tblAKTEEX01.ABLGColumn, Nothing, Nothing)
            Me.Columns.Add(Me._AKTEEX01_ABLGColumn)

            Me._AKTEEX01_APBEMColumn = New ModelColumn(Of String, String)("AKTEEX01_APBEM", tblAKTEEX01.APBEMColumn, Nothing, Nothing)
            Me.Columns.Add(Me._AKTEEX01_APBEMColumn)

            Me._AKTEEX01_APEMAILColumn = New ModelColumn(Of String, String)("AKTEEX01_APEMAIL", tblAKTEEX01.APEMAILColumn, Nothing, Nothing)
            Me.Columns.Add(Me._AKTEEX01_APEMAILColumn)

            Me._AKTEEX01_APNAMEColumn = New ModelColumn(Of String, String)("AKTEEX01_APNAME", tblAKTEEX01.APNAMEColumn, Nothing, Nothing)
            Me.Columns.Add(Me._AKTEEX01_APNAMEColumn)

            Me._AKTEEX01_APTELColumn = New ModelColumn(Of String, String)("AKTEEX01_APTEL", tblAKTEEX01.APTELColumn, Nothing, Nothing)
            Me.Columns.Add(Me._AKTEEX01_APTELColumn)

            Me._AKTEEX01_BEMColumn = New ModelColumn(Of String, String)("AKTEEX01_BEM", tblAKTEEX01.BEMColumn, Nothing, Nothing)
            Me.Columns.Add(Me._AKTEEX01_BEMColumn)

            Me._AKTEEX01_DESCRIPTIONColumn = New ModelColumn(Of String, String)("AKTEEX01_DESCRIPTION", tblAKTEEX01.DESCRIPTIONColumn, Nothing, Nothing)
            Me.Columns.Add(Me._AKTEEX01_DESCRIPTIONColumn)

            Me._AKTEEX01_FACHGColumn = New ModelColumn(Of String, String)("AKTEEX01_FACHG", tblAKTEEX01.FACHGColumn, Nothing, Nothing)
            Me.Columns.Add(Me._AKTEEX01_FACHGColumn)

            ' FACTOR is Integer, not Long. Because the type is fixed per wrapper, changing the
            ' source column's type means changing both type arguments here.
            Me._AKTEEX01_FACTORColumn = New ModelColumn(Of Integer, Integer)("AKTEEX01_FACTOR", tblAKTEEX01.FACTORColumn, Nothing, Nothing)
            Me.Columns.Add(Me._AKTEEX01_FACTORColumn)

            Me._AKTEEX01_FEGRUBERColumn = New ModelColumn(Of String, String)("AKTEEX01_FEGRUBER", tblAKTEEX01.FEGRUBERColumn, Nothing, Nothing)
            Me.Columns.Add(Me._AKTEEX01_FEGRUBERColumn)

            Me._AKTEEX01_INHRIGHTSColumn = New ModelColumn(Of String, String)("AKTEEX01_INHRIGHTS", tblAKTEEX01.INHRIGHTSColumn, Nothing, Nothing)
            Me.Columns.Add(Me._AKTEEX01_INHRIGHTSColumn)

            Me._AKTEEX01_INTNRColumn = New ModelColumn(Of String, String)("AKTEEX01_INTNR", tblAKTEEX01.INTNRColumn, Nothing, Nothing)
            Me.Columns.Add(Me._AKTEEX01_INTNRColumn)

            Me._AKTEEX01_LIPROColumn = New ModelColumn(Of String, String)("AKTEEX01_LIPRO", tblAKTEEX01.LIPROColumn, Nothing, Nothing)
            Me.Columns.Add(Me._AKTEEX01_LIPROColumn)

            Me._AKTEEX01_LIZBEMColumn = New ModelColumn(Of String, String)("AKTEEX01_LIZBEM", tblAKTEEX01.LIZBEMColumn, Nothing, Nothing)
            Me.Columns.Add(Me._AKTEEX01_LIZBEMColumn)

            Me._AKTEEX01_TECHNOColumn = New ModelColumn(Of String, String)("AKTEEX01_TECHNO", tblAKTEEX01.TECHNOColumn, Nothing, Nothing)
            Me.Columns.Add(Me._AKTEEX01_TECHNOColumn)

            ' Several tables expose a property called VALUEColumn, so only the prefix tells their
            ' wrappers apart: "AKTEEX01_VALUE", "FEGRUCAPTIONIDBER_VALUE", "LANDSL_VALUE" and so
            ' on. This one is the only Double among them, while every other VALUE wrapper is
            ' String.
            Me._AKTEEX01_VALUEColumn = New ModelColumn(Of Double, Double)("AKTEEX01_VALUE", tblAKTEEX01.VALUEColumn, Nothing, Nothing)
            Me.Columns.Add(Me._AKTEEX01_VALUEColumn)

            Me._AKTEEX01_VTRGINFColumn = New ModelColumn(Of String, String)("AKTEEX01_VTRGINF", tblAKTEEX01.VTRGINFColumn, Nothing, Nothing)
            Me.Columns.Add(Me._AKTEEX01_VTRGINFColumn)

            ' WEIGHT is the second Integer column of AKTEEX01 and the last of its 18 columns.
            Me._AKTEEX01_WEIGHTColumn = New ModelColumn(Of Integer, Integer)("AKTEEX01_WEIGHT", tblAKTEEX01.WEIGHTColumn, Nothing, Nothing)
            Me.Columns.Add(Me._AKTEEX01_WEIGHTColumn)

            ' The FEGRUCAPTIONIDBER columns are all String. The five ID-prefixed names (ID, IDDB,
            ' IDFIC, IDINFOCONDPARAM, IDQMODE) mirror the five VALUE-prefixed names that follow.
            Me._FEGRUCAPTIONIDBER_IDColumn = New ModelColumn(Of String, String)("FEGRUCAPTIONIDBER_ID", tblFEGRUCAPTIONIDBER.IDColumn, Nothing, Nothing)
            Me.Columns.Add(Me._FEGRUCAPTIONIDBER_IDColumn)

            Me._FEGRUCAPTIONIDBER_IDDBColumn = New ModelColumn(Of String, String)("FEGRUCAPTIONIDBER_IDDB", tblFEGRUCAPTIONIDBER.IDDBColumn, Nothing, Nothing)
            Me.Columns.Add(Me._FEGRUCAPTIONIDBER_IDDBColumn)

            Me._FEGRUCAPTIONIDBER_IDFICColumn = New ModelColumn(Of String, String)("FEGRUCAPTIONIDBER_IDFIC", tblFEGRUCAPTIONIDBER.IDFICColumn, Nothing, Nothing)
            Me.Columns.Add(Me._FEGRUCAPTIONIDBER_IDFICColumn)

            Me._FEGRUCAPTIONIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("FEGRUCAPTIONIDBER_IDINFOCONDPARAM", tblFEGRUCAPTIONIDBER.IDINFOCONDPARAMColumn, Nothing, Nothing)
            Me.Columns.Add(Me._FEGRUCAPTIONIDBER_IDINFOCONDPARAMColumn)

            Me._FEGRUCAPTIONIDBER_IDQMODEColumn = New ModelColumn(Of String, String)("FEGRUCAPTIONIDBER_IDQMODE", tblFEGRUCAPTIONIDBER.IDQMODEColumn, Nothing, Nothing)
            Me.Columns.Add(Me._FEGRUCAPTIONIDBER_IDQMODEColumn)

            ' The second group of FEGRUCAPTIONIDBER uses the same suffixes, DB, FIC, INFOCONDPARAM
            ' and QMODE, as the ID group. This is the group that each of the remaining nine tables
            ' also provides.
            Me._FEGRUCAPTIONIDBER_VALUEColumn = New ModelColumn(Of String, String)("FEGRUCAPTIONIDBER_VALUE", tblFEGRUCAPTIONIDBER.VALUEColumn, Nothing, Nothing)
            Me.Columns.Add(Me._FEGRUCAPTIONIDBER_VALUEColumn)

            Me._FEGRUCAPTIONIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("FEGRUCAPTIONIDBER_VALUEDB", tblFEGRUCAPTIONIDBER.VALUEDBColumn, Nothing, Nothing)
            Me.Columns.Add(Me._FEGRUCAPTIONIDBER_VALUEDBColumn)

            Me._FEGRUCAPTIONIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("FEGRUCAPTIONIDBER_VALUEFIC", tblFEGRUCAPTIONIDBER.VALUEFICColumn, Nothing, Nothing)
            Me.Columns.Add(Me._FEGRUCAPTIONIDBER_VALUEFICColumn)

            Me._FEGRUCAPTIONIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("FEGRUCAPTIONIDBER_VALUEINFOCONDPARAM", tblFEGRUCAPTIONIDBER.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Me.Columns.Add(Me._FEGRUCAPTIONIDBER_VALUEINFOCONDPARAMColumn)

            Me._FEGRUCAPTIONIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("FEGRUCAPTIONIDBER_VALUEQMODE", tblFEGRUCAPTIONIDBER.VALUEQMODEColumn, Nothing, Nothing)
            Me.Columns.Add(Me._FEGRUCAPTIONIDBER_VALUEQMODEColumn)

            ' From here to the end, each table gets the same five-block template with only the
            ' key, the local and the prefix changed. For example, the ERFVIELZW1ID blocks read
            ' tblERFVIELZW1ID and are named "ERFVIELZW1ID_VALUE" through
            ' "ERFVIELZW1ID_VALUEQMODE".
            Me._ERFVIELZW1ID_VALUEColumn = New ModelColumn(Of String, String)("ERFVIELZW1ID_VALUE", tblERFVIELZW1ID.VALUEColumn, Nothing, Nothing)
            Me.Columns.Add(Me._ERFVIELZW1ID_VALUEColumn)

            Me._ERFVIELZW1ID_VALUEDBColumn = New ModelColumn(Of String, String)("ERFVIELZW1ID_VALUEDB", tblERFVIELZW1ID.VALUEDBColumn, Nothing, Nothing)
            Me.Columns.Add(Me._ERFVIELZW1ID_VALUEDBColumn)

            Me._ERFVIELZW1ID_VALUEFICColumn = New ModelColumn(Of String, String)("ERFVIELZW1ID_VALUEFIC", tblERFVIELZW1ID.VALUEFICColumn, Nothing, Nothing)
            Me.Columns.Add(Me._ERFVIELZW1ID_VALUEFICColumn)

            Me._ERFVIELZW1ID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ERFVIELZW1ID_VALUEINFOCONDPARAM", tblERFVIELZW1ID.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Me.Columns.Add(Me._ERFVIELZW1ID_VALUEINFOCONDPARAMColumn)

            Me._ERFVIELZW1ID_VALUEQMODEColumn = New ModelColumn(Of String, String)("ERFVIELZW1ID_VALUEQMODE", tblERFVIELZW1ID.VALUEQMODEColumn, Nothing, Nothing)
            Me.Columns.Add(Me._ERFVIELZW1ID_VALUEQMODEColumn)

            ' The ERFVIELZW2ID blocks must read tblERFVIELZW2ID and not tblERFVIELZW1ID. A stale
            ' local left over from copying the block above would still compile, because both
            ' classes have the same property names.
            Me._ERFVIELZW2ID_VALUEColumn = New ModelColumn(Of String, String)("ERFVIELZW2ID_VALUE", tblERFVIELZW2ID.VALUEColumn, Nothing, Nothing)
            Me.Columns.Add(Me._ERFVIELZW2ID_VALUEColumn)

            Me._ERFVIELZW2ID_VALUEDBColumn = New ModelColumn(Of String, String)("ERFVIELZW2ID_VALUEDB", tblERFVIELZW2ID.VALUEDBColumn, Nothing, Nothing)
            Me.Columns.Add(Me._ERFVIELZW2ID_VALUEDBColumn)

            Me._ERFVIELZW2ID_VALUEFICColumn = New ModelColumn(Of String, String)("ERFVIELZW2ID_VALUEFIC", tblERFVIELZW2ID.VALUEFICColumn, Nothing, Nothing)
            Me.Columns.Add(Me._ERFVIELZW2ID_VALUEFICColumn)

            Me._ERFVIELZW2ID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ERFVIELZW2ID_VALUEINFOCONDPARAM", tblERFVIELZW2ID.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Me.Columns.Add(Me._ERFVIELZW2ID_VALUEINFOCONDPARAMColumn)

            Me._ERFVIELZW2ID_VALUEQMODEColumn = New ModelColumn(Of String, String)("ERFVIELZW2ID_VALUEQMODE", tblERFVIELZW2ID.VALUEQMODEColumn, Nothing, Nothing)
            Me.Columns.Add(Me._ERFVIELZW2ID_VALUEQMODEColumn)

            ' LANDSL follows the same five-column template. Its wrappers are named LANDSL_VALUE to
            ' LANDSL_VALUEQMODE.
            Me._LANDSL_VALUEColumn = New ModelColumn(Of String, String)("LANDSL_VALUE", tblLANDSL.VALUEColumn, Nothing, Nothing)
            Me.Columns.Add(Me._LANDSL_VALUEColumn)

            Me._LANDSL_VALUEDBColumn = New ModelColumn(Of String, String)("LANDSL_VALUEDB", tblLANDSL.VALUEDBColumn, Nothing, Nothing)
            Me.Columns.Add(Me._LANDSL_VALUEDBColumn)

            Me._LANDSL_VALUEFICColumn = New ModelColumn(Of String, String)("LANDSL_VALUEFIC", tblLANDSL.VALUEFICColumn, Nothing, Nothing)
            Me.Columns.Add(Me._LANDSL_VALUEFICColumn)

            Me._LANDSL_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("LANDSL_VALUEINFOCONDPARAM", tblLANDSL.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Me.Columns.Add(Me._LANDSL_VALUEINFOCONDPARAMColumn)

            Me._LANDSL_VALUEQMODEColumn = New ModelColumn(Of String, String)("LANDSL_VALUEQMODE", tblLANDSL.VALUEQMODEColumn, Nothing, Nothing)
            Me.Columns.Add(Me._LANDSL_VALUEQMODEColumn)

            Me._NAMEAGANID_VALUEColumn = New ModelColumn(Of String, String)("NAMEAGANID_VALUE", tblNAMEAGANID.VALUEColumn, Nothing, Nothing)
            Me.Columns.Add(Me._NAMEAGANID_VALUEColumn)

            Me._NAMEAGANID_VALUEDBColumn = New ModelColumn(Of String, String)("NAMEAGANID_VALUEDB", tblNAMEAGANID.VALUEDBColumn, Nothing, Nothing)
            Me.Columns.Add(Me._NAMEAGANID_VALUEDBColumn)

            Me._NAMEAGANID_VALUEFICColumn = New ModelColumn(Of String, String)("NAMEAGANID_VALUEFIC", tblNAMEAGANID.VALUEFICColumn, Nothing, Nothing)
            Me.Columns.Add(Me._NAMEAGANID_VALUEFICColumn)

            Me._NAMEAGANID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("NAMEAGANID_VALUEINFOCONDPARAM", tblNAMEAGANID.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Me.Columns.Add(Me._NAMEAGANID_VALUEINFOCONDPARAMColumn)

            Me._NAMEAGANID_VALUEQMODEColumn = New ModelColumn(Of String, String)("NAMEAGANID_VALUEQMODE", tblNAMEAGANID.VALUEQMODEColumn, Nothing, Nothing)
            Me.Columns.Add(Me._NAMEAGANID_VALUEQMODEColumn)

            ' STATUSAKT, STATUSSACH, STATUSTX and STATUSTXID follow in that order, each with the
            ' five-column template. Their prefixes are similar, so a mismatched prefix string
            ' would give a duplicate or misleading column name rather than a compile error.
            Me._STATUSAKT_VALUEColumn = New ModelColumn(Of String, String)("STATUSAKT_VALUE", tblSTATUSAKT.VALUEColumn, Nothing, Nothing)
            Me.Columns.Add(Me._STATUSAKT_VALUEColumn)

            Me._STATUSAKT_VALUEDBColumn = New ModelColumn(Of String, String)("STATUSAKT_VALUEDB", tblSTATUSAKT.VALUEDBColumn, Nothing, Nothing)
            Me.Columns.Add(Me._STATUSAKT_VALUEDBColumn)

            Me._STATUSAKT_VALUEFICColumn = New ModelColumn(Of String, String)("STATUSAKT_VALUEFIC", tblSTATUSAKT.VALUEFICColumn, Nothing, Nothing)
            Me.Columns.Add(Me._STATUSAKT_VALUEFICColumn)

            Me._STATUSAKT_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("STATUSAKT_VALUEINFOCONDPARAM", tblSTATUSAKT.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Me.Columns.Add(Me._STATUSAKT_VALUEINFOCONDPARAMColumn)

            Me._STATUSAKT_VALUEQMODEColumn = New ModelColumn(Of String, String)("STATUSAKT_VALUEQMODE", tblSTATUSAKT.VALUEQMODEColumn, Nothing, Nothing)
            Me.Columns.Add(Me._STATUSAKT_VALUEQMODEColumn)

            Me._STATUSSACH_VALUEColumn = New ModelColumn(Of String, String)("STATUSSACH_VALUE", tblSTATUSSACH.VALUEColumn, Nothing, Nothing)
            Me.Columns.Add(Me._STATUSSACH_VALUEColumn)

            Me._STATUSSACH_VALUEDBColumn = New ModelColumn(Of String, String)("STATUSSACH_VALUEDB", tblSTATUSSACH.VALUEDBColumn, Nothing, Nothing)
            Me.Columns.Add(Me._STATUSSACH_VALUEDBColumn)

            Me._STATUSSACH_VALUEFICColumn = New ModelColumn(Of String, String)("STATUSSACH_VALUEFIC", tblSTATUSSACH.VALUEFICColumn, Nothing, Nothing)
            Me.Columns.Add(Me._STATUSSACH_VALUEFICColumn)

            Me._STATUSSACH_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("STATUSSACH_VALUEINFOCONDPARAM", tblSTATUSSACH.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Me.Columns.Add(Me._STATUSSACH_VALUEINFOCONDPARAMColumn)

            Me._STATUSSACH_VALUEQMODEColumn = New ModelColumn(Of String, String)("STATUSSACH_VALUEQMODE", tblSTATUSSACH.VALUEQMODEColumn, Nothing, Nothing)
            Me.Columns.Add(Me._STATUSSACH_VALUEQMODEColumn)

            Me._STATUSTX_VALUEColumn = New ModelColumn(Of String, String)("STATUSTX_VALUE", tblSTATUSTX.VALUEColumn, Nothing, Nothing)
            Me.Columns.Add(Me._STATUSTX_VALUEColumn)

            Me._STATUSTX_VALUEDBColumn = New ModelColumn(Of String, String)("STATUSTX_VALUEDB", tblSTATUSTX.VALUEDBColumn, Nothing, Nothing)
            Me.Columns.Add(Me._STATUSTX_VALUEDBColumn)

            Me._STATUSTX_VALUEFICColumn = New ModelColumn(Of String, String)("STATUSTX_VALUEFIC", tblSTATUSTX.VALUEFICColumn, Nothing, Nothing)
            Me.Columns.Add(Me._STATUSTX_VALUEFICColumn)

            Me._STATUSTX_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("STATUSTX_VALUEINFOCONDPARAM", tblSTATUSTX.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Me.Columns.Add(Me._STATUSTX_VALUEINFOCONDPARAMColumn)

            Me._STATUSTX_VALUEQMODEColumn = New ModelColumn(Of String, String)("STATUSTX_VALUEQMODE", tblSTATUSTX.VALUEQMODEColumn, Nothing, Nothing)
            Me.Columns.Add(Me._STATUSTX_VALUEQMODEColumn)

            ' The STATUSTXID prefix starts with STATUSTX. The full prefix, STATUSTXID_, has to be
            ' written out so these names stay distinct from the STATUSTX_ names above.
            Me._STATUSTXID_VALUEColumn = New ModelColumn(Of String, String)("STATUSTXID_VALUE", tblSTATUSTXID.VALUEColumn, Nothing, Nothing)
            Me.Columns.Add(Me._STATUSTXID_VALUEColumn)

            Me._STATUSTXID_VALUEDBColumn = New ModelColumn(Of String, String)("STATUSTXID_VALUEDB", tblSTATUSTXID.VALUEDBColumn, Nothing, Nothing)
            Me.Columns.Add(Me._STATUSTXID_VALUEDBColumn)

            Me._STATUSTXID_VALUEFICColumn = New ModelColumn(Of String, String)("STATUSTXID_VALUEFIC", tblSTATUSTXID.VALUEFICColumn, Nothing, Nothing)
            Me.Columns.Add(Me._STATUSTXID_VALUEFICColumn)

            Me._STATUSTXID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("STATUSTXID_VALUEINFOCONDPARAM", tblSTATUSTXID.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Me.Columns.Add(Me._STATUSTXID_VALUEINFOCONDPARAMColumn)

            Me._STATUSTXID_VALUEQMODEColumn = New ModelColumn(Of String, String)("STATUSTXID_VALUEQMODE", tblSTATUSTXID.VALUEQMODEColumn, Nothing, Nothing)
            Me.Columns.Add(Me._STATUSTXID_VALUEQMODEColumn)

            ' VGART is the twelfth and last source table, which brings the total to 65 + 18 + 10 +
            ' 9 × 5 = 138 wrappers.
            Me._VGART_VALUEColumn = New ModelColumn(Of String, String)("VGART_VALUE", tblVGART.VALUEColumn, Nothing, Nothing)
            Me.Columns.Add(Me._VGART_VALUEColumn)

            Me._VGART_VALUEDBColumn = New ModelColumn(Of String, String)("VGART_VALUEDB", tblVGART.VALUEDBColumn, Nothing, Nothing)
            Me.Columns.Add(Me._VGART_VALUEDBColumn)

            Me._VGART_VALUEFICColumn = New ModelColumn(Of String, String)("VGART_VALUEFIC", tblVGART.VALUEFICColumn, Nothing, Nothing)
            Me.Columns.Add(Me._VGART_VALUEFICColumn)

            Me._VGART_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("VGART_VALUEINFOCONDPARAM", tblVGART.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Me.Columns.Add(Me._VGART_VALUEINFOCONDPARAMColumn)

            Me._VGART_VALUEQMODEColumn = New ModelColumn(Of String, String)("VGART_VALUEQMODE", tblVGART.VALUEQMODEColumn, Nothing, Nothing)
            ' The method returns nothing, and its result is only the assigned fields and the
            ' Columns entries. Nothing here clears Columns first, so a second call would hand
            ' another 138 new objects to Columns.Add and replace every field with the newer
            ' instance.
            Me.Columns.Add(Me._VGART_VALUEQMODEColumn)

        End Sub

#Region "SortProperties"

#End Region 'SortProperties

#Region "Columns"

#End Region 'Columns

    End Class

End Namespace
