' Assembles the flat column list of a view drawing on twelve tables: P5AKTE, AKTEEX01,
' FEGRUCAPTIONIDBER and nine more that each expose the same five VALUE-style fields. CreateColumns
' first pulls every table out of the inherited _tables store by its string key and casts it to its
' nested table type. It then wraps source columns one by one in ModelColumn objects, storing each
' in a typed field and appending it to Columns, so both routes reach the same instance. Each table
' must already sit in _tables under its exact key and type before the method runs.
Imports ObroFen

Imports ObroFen.Collections.Generic
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized


Namespace BaseTypes.PW.AKTE
    Partial Public Class P5AKTEView
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' Runs in two phases. All twelve table lookups happen first, and only then are the 138
        ''' columns built and added, so a failing lookup throws before this method has touched
        ''' Columns. Every column follows one recipe: name it TABLE_FIELD, bind it to the matching
        ''' column object of the fetched table, and pass Nothing as the third argument. The fourth
        ''' argument is the zero value of the column's type, and the last is a new empty
        ''' ModelColumnFilter array. Calling it twice on one instance would overwrite the fields and
        ''' call Columns.Add again for each column.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' _tables is cast to PeerToPeerDictionary(Of String, ModelTable) only to reach its
            ' Value accessor, and the returned ModelTable is then narrowed to the nested
            ' P5AKTETable type. DirectCast performs no conversion, so a stored object of another
            ' type throws InvalidCastException here. If the entry is Nothing, p5akte stays Nothing
            ' and its first member access below throws NullReferenceException. This table feeds
            ' the largest block, 65 columns.
            Dim p5akte As P5AKTEView.P5AKTETable = DirectCast(DirectCast(_tables, PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("P5AKTE"), P5AKTEView.P5AKTETable)

            ' Same lookup pattern with key AKTEEX01 and type AKTEEX01Table. The outer cast of
            ' _tables is repeated on every line, so if _tables is not a PeerToPeerDictionary(Of
            ' String, ModelTable) the first lookup already throws. Key string and nested type are
            ' paired by hand on each line. The compiler accepts any pairing because both casts
            ' start from base types, so a mismatch only shows at runtime.
            Dim akteex01 As P5AKTEView.AKTEEX01Table = DirectCast(DirectCast(_tables, PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("AKTEEX01"), P5AKTEView.AKTEEX01Table)

            ' FEGRUCAPTIONIDBER supplies ten string columns. It is the only table whose block
            ' splits into an ID-prefixed half and a VALUE-prefixed half with the same suffixes
            ' (none, DB, FIC, INFOCONDPARAM, QMODE).
            Dim fegrucaptionidber As P5AKTEView.FEGRUCAPTIONIDBERTable = DirectCast(DirectCast(_tables, PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("FEGRUCAPTIONIDBER"), P5AKTEView.FEGRUCAPTIONIDBERTable)

            ' ERFVIELZW1ID is the first of nine tables, ending with VGART, whose blocks below
            ' share one shape: five string columns VALUE, VALUEDB, VALUEFIC, VALUEINFOCONDPARAM
            ' and VALUEQMODE, in that order.
            Dim erfvielzw1id As P5AKTEView.ERFVIELZW1IDTable = DirectCast(DirectCast(_tables, PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("ERFVIELZW1ID"), P5AKTEView.ERFVIELZW1IDTable)

            ' This key differs from the previous one by a single digit. Each of these locals is
            ' read only inside its own block below, so a mix-up between the 1 and 2 lines affects
            ' exactly those five columns.
            Dim erfvielzw2id As P5AKTEView.ERFVIELZW2IDTable = DirectCast(DirectCast(_tables, PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("ERFVIELZW2ID"), P5AKTEView.ERFVIELZW2IDTable)

            ' LANDSL, like each remaining lookup down to VGART, is read only by its own
            ' five-column block and nowhere else in the method.
            Dim landsl As P5AKTEView.LANDSLTable = DirectCast(DirectCast(_tables, PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("LANDSL"), P5AKTEView.LANDSLTable)

            ' The NAMEAGANID table is fetched independently of the P5AKTE_NAMEAGAN column further
            ' down. The method creates no link between them and only lists both in Columns.
            Dim nameaganid As P5AKTEView.NAMEAGANIDTable = DirectCast(DirectCast(_tables, PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("NAMEAGANID"), P5AKTEView.NAMEAGANIDTable)

            ' STATUSAKT, STATUSSACH, STATUSTX and STATUSTXID are four separate keys with four
            ' separate nested types. Each yields its own five columns, prefixed by its own key so
            ' that their identical field names stay distinct.
            Dim statusakt As P5AKTEView.STATUSAKTTable = DirectCast(DirectCast(_tables, PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("STATUSAKT"), P5AKTEView.STATUSAKTTable)

            ' Like every lookup here, a wrongly typed entry under STATUSSACH stops the method
            ' before any column exists.
            Dim statussach As P5AKTEView.STATUSSACHTable = DirectCast(DirectCast(_tables, PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("STATUSSACH"), P5AKTEView.STATUSSACHTable)

            ' STATUSTX and STATUSTXID differ only by the ID suffix. Their column names, such as
            ' STATUSTX_VALUE and STATUSTXID_VALUE, stay distinct because the whole key is used as
            ' the prefix.
            Dim statustx As P5AKTEView.STATUSTXTable = DirectCast(DirectCast(_tables, PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("STATUSTX"), P5AKTEView.STATUSTXTable)

            ' The STATUSTXID lookup is handled exactly like the others; the ID ending of the key
            ' has no special treatment in this method.
            Dim statustxid As P5AKTEView.STATUSTXIDTable = DirectCast(DirectCast(_tables, PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("STATUSTXID"), P5AKTEView.STATUSTXIDTable)

            ' This is the last of the twelve lookups. From here on the method reads only these
            ' locals and never _tables again, so every column below is bound to the table objects
            ' fetched above.
            Dim vgart As P5AKTEView.VGARTTable = DirectCast(DirectCast(_tables, PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("VGART"), P5AKTEView.VGARTTable)

            ' Name construction, traced: key P5AKTE plus an underscore plus field AKFAMGRU gives
            ' P5AKTE_AKFAMGRU, which is also the field name without its leading underscore and
            ' Column suffix. The fourth argument is Nothing because the type argument is String.
            ' The filter array is created fresh for each column, so no two columns share one
            ' instance.
            Me._P5AKTE_AKFAMGRUColumn = New ModelColumn(Of String, String)("P5AKTE_AKFAMGRU", p5akte.AKFAMGRUColumn, Nothing, Nothing, New ModelColumnFilter() {})

            ' Adding right after assignment keeps the typed field and the Columns entry on the
            ' same object. Dropping either line of a pair would leave that column reachable by
            ' only one of the two routes.
            Me.Columns.Add(Me._P5AKTE_AKFAMGRUColumn)

            ' This is the first Long column. Both type arguments are Long and the fourth argument
            ' is 0L, following the rule that this argument is always the zero value of the
            ' column's type.
            Me._P5AKTE_AKFAMLEVColumn = New ModelColumn(Of Long, Long)("P5AKTE_AKFAMLEV", p5akte.AKFAMLEVColumn, Nothing, 0L, New ModelColumnFilter() {})

            Me.Columns.Add(Me._P5AKTE_AKFAMLEVColumn)

            Me._P5AKTE_AKFAMPARENTColumn = New ModelColumn(Of String, String)("P5AKTE_AKFAMPARENT", p5akte.AKFAMPARENTColumn, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._P5AKTE_AKFAMPARENTColumn)

            Me._P5AKTE_AKFAMPOSANFColumn = New ModelColumn(Of Long, Long)("P5AKTE_AKFAMPOSANF", p5akte.AKFAMPOSANFColumn, Nothing, 0L, New ModelColumnFilter() {})

            Me.Columns.Add(Me._P5AKTE_AKFAMPOSANFColumn)

            ' AKFAMPOSANFUEBW is a Long like its partner AKFAMPOSANF above, and AKFAMSLUEBW below
            ' is a String like AKFAMSL, so each UEBW column takes its partner's type.
            Me._P5AKTE_AKFAMPOSANFUEBWColumn = New ModelColumn(Of Long, Long)("P5AKTE_AKFAMPOSANFUEBW", p5akte.AKFAMPOSANFUEBWColumn, Nothing, 0L, New ModelColumnFilter() {})

            Me.Columns.Add(Me._P5AKTE_AKFAMPOSANFUEBWColumn)

            Me._P5AKTE_AKFAMRELColumn = New ModelColumn(Of String, String)("P5AKTE_AKFAMREL", p5akte.AKFAMRELColumn, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._P5AKTE_AKFAMRELColumn)

            Me._P5AKTE_AKFAMSLColumn = New ModelColumn(Of String, String)("P5AKTE_AKFAMSL", p5akte.AKFAMSLColumn, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._P5AKTE_AKFAMSLColumn)

            Me._P5AKTE_AKFAMSLUEBWColumn = New ModelColumn(Of String, String)("P5AKTE_AKFAMSLUEBW", p5akte.AKFAMSLUEBWColumn, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._P5AKTE_AKFAMSLUEBWColumn)

            Me._P5AKTE_AKFAMVG11Column = New ModelColumn(Of String, String)("P5AKTE_AKFAMVG11", p5akte.AKFAMVG11Column, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._P5AKTE_AKFAMVG11Column)

            Me._P5AKTE_AKTYColumn = New ModelColumn(Of String, String)("P5AKTE_AKTY", p5akte.AKTYColumn, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._P5AKTE_AKTYColumn)

            Me._P5AKTE_ALTESUZColumn = New ModelColumn(Of String, String)("P5AKTE_ALTESUZ", p5akte.ALTESUZColumn, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._P5AKTE_ALTESUZColumn)

            Me._P5AKTE_ALTPKEYColumn = New ModelColumn(Of String, String)("P5AKTE_ALTPKEY", p5akte.ALTPKEYColumn, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._P5AKTE_ALTPKEYColumn)

            ' This is the first Date column. Date.MinValue is passed as the zero value, which is
            ' also what VB yields when Nothing is assigned to a Date, so it lines up with the
            ' Nothing used for String columns.
            Me._P5AKTE_ALTPKEYDATColumn = New ModelColumn(Of Date, Date)("P5AKTE_ALTPKEYDAT", p5akte.ALTPKEYDATColumn, Nothing, Date.MinValue, New ModelColumnFilter() {})

            Me.Columns.Add(Me._P5AKTE_ALTPKEYDATColumn)

            Me._P5AKTE_ANSICHTC01Column = New ModelColumn(Of Long, Long)("P5AKTE_ANSICHTC01", p5akte.ANSICHTC01Column, Nothing, 0L, New ModelColumnFilter() {})

            Me.Columns.Add(Me._P5AKTE_ANSICHTC01Column)

            ' ANSICHTC07 uses Integer while ANSICHTC01 just above uses Long, so similarly named
            ' columns do not share a type. The type arguments and the zero literal (0 versus 0L)
            ' must be kept in step with each column individually.
            Me._P5AKTE_ANSICHTC07Column = New ModelColumn(Of Integer, Integer)("P5AKTE_ANSICHTC07", p5akte.ANSICHTC07Column, Nothing, 0, New ModelColumnFilter() {})

            Me.Columns.Add(Me._P5AKTE_ANSICHTC07Column)

            Me._P5AKTE_ANTEILBERColumn = New ModelColumn(Of String, String)("P5AKTE_ANTEILBER", p5akte.ANTEILBERColumn, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._P5AKTE_ANTEILBERColumn)

            ' This is the first Short column, and 0S is the Short zero literal matching its type
            ' arguments. BETEILNMAN, HAKTE, PRIOANZMAN, PRIOAZISUZ, SENIOANZMAN and UAKTE later in
            ' this block follow the same pattern.
            Me._P5AKTE_ANTFAKMANColumn = New ModelColumn(Of Short, Short)("P5AKTE_ANTFAKMAN", p5akte.ANTFAKMANColumn, Nothing, 0S, New ModelColumnFilter() {})

            Me.Columns.Add(Me._P5AKTE_ANTFAKMANColumn)

            Me._P5AKTE_AUFTRDATColumn = New ModelColumn(Of Date, Date)("P5AKTE_AUFTRDAT", p5akte.AUFTRDATColumn, Nothing, Date.MinValue, New ModelColumnFilter() {})

            Me.Columns.Add(Me._P5AKTE_AUFTRDATColumn)

            Me._P5AKTE_BENDATUMBERColumn = New ModelColumn(Of String, String)("P5AKTE_BENDATUMBER", p5akte.BENDATUMBERColumn, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._P5AKTE_BENDATUMBERColumn)

            Me._P5AKTE_BETEILNMANColumn = New ModelColumn(Of Short, Short)("P5AKTE_BETEILNMAN", p5akte.BETEILNMANColumn, Nothing, 0S, New ModelColumnFilter() {})

            Me.Columns.Add(Me._P5AKTE_BETEILNMANColumn)

            Me._P5AKTE_C01VIELZWELColumn = New ModelColumn(Of String, String)("P5AKTE_C01VIELZWEL", p5akte.C01VIELZWELColumn, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._P5AKTE_C01VIELZWELColumn)

            Me._P5AKTE_C01VIELZWIDColumn = New ModelColumn(Of String, String)("P5AKTE_C01VIELZWID", p5akte.C01VIELZWIDColumn, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._P5AKTE_C01VIELZWIDColumn)

            ' The identifier and the string literal both contain the letter Ä, which VB accepts in
            ' names. The compiler never compares the literal with the field name, so any rename
            ' must change both by hand.
            Me._P5AKTE_DATUMÄN1Column = New ModelColumn(Of Date, Date)("P5AKTE_DATUMÄN1", p5akte.DATUMÄN1Column, Nothing, Date.MinValue, New ModelColumnFilter() {})

            Me.Columns.Add(Me._P5AKTE_DATUMÄN1Column)

            Me._P5AKTE_DATUMÄN2Column = New ModelColumn(Of Date, Date)("P5AKTE_DATUMÄN2", p5akte.DATUMÄN2Column, Nothing, Date.MinValue, New ModelColumnFilter() {})

            Me.Columns.Add(Me._P5AKTE_DATUMÄN2Column)

            Me._P5AKTE_DATUMÄN3Column = New ModelColumn(Of Date, Date)("P5AKTE_DATUMÄN3", p5akte.DATUMÄN3Column, Nothing, Date.MinValue, New ModelColumnFilter() {})

            Me.Columns.Add(Me._P5AKTE_DATUMÄN3Column)

            Me._P5AKTE_DATUMZUColumn = New ModelColumn(Of Date, Date)("P5AKTE_DATUMZU", p5akte.DATUMZUColumn, Nothing, Date.MinValue, New ModelColumnFilter() {})

            Me.Columns.Add(Me._P5AKTE_DATUMZUColumn)

            Me._P5AKTE_DATVJColumn = New ModelColumn(Of String, String)("P5AKTE_DATVJ", p5akte.DATVJColumn, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._P5AKTE_DATVJColumn)

            Me._P5AKTE_ERFVIELZW3BERColumn = New ModelColumn(Of String, String)("P5AKTE_ERFVIELZW3BER", p5akte.ERFVIELZW3BERColumn, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._P5AKTE_ERFVIELZW3BERColumn)

            Me._P5AKTE_ERFVIELZW3IDColumn = New ModelColumn(Of String, String)("P5AKTE_ERFVIELZW3ID", p5akte.ERFVIELZW3IDColumn, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._P5AKTE_ERFVIELZW3IDColumn)

            Me._P5AKTE_ERGDAT1IDColumn = New ModelColumn(Of String, String)("P5AKTE_ERGDAT1ID", p5akte.ERGDAT1IDColumn, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._P5AKTE_ERGDAT1IDColumn)

            Me._P5AKTE_ERGDAT2IDColumn = New ModelColumn(Of String, String)("P5AKTE_ERGDAT2ID", p5akte.ERGDAT2IDColumn, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._P5AKTE_ERGDAT2IDColumn)

            Me._P5AKTE_GJBERColumn = New ModelColumn(Of String, String)("P5AKTE_GJBER", p5akte.GJBERColumn, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._P5AKTE_GJBERColumn)

            Me._P5AKTE_HAKTEColumn = New ModelColumn(Of Short, Short)("P5AKTE_HAKTE", p5akte.HAKTEColumn, Nothing, 0S, New ModelColumnFilter() {})

            Me.Columns.Add(Me._P5AKTE_HAKTEColumn)

            Me._P5AKTE_HERKUNFTColumn = New ModelColumn(Of String, String)("P5AKTE_HERKUNFT", p5akte.HERKUNFTColumn, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._P5AKTE_HERKUNFTColumn)

            Me._P5AKTE_KLASSMRLEITColumn = New ModelColumn(Of String, String)("P5AKTE_KLASSMRLEIT", p5akte.KLASSMRLEITColumn, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._P5AKTE_KLASSMRLEITColumn)

            Me._P5AKTE_LAGORTColumn = New ModelColumn(Of String, String)("P5AKTE_LAGORT", p5akte.LAGORTColumn, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._P5AKTE_LAGORTColumn)

            ' LAGORT is a String column and LAGORTDAT is its Date companion, each with its own
            ' type arguments and zero value. The STANDORT and STANDORTDAT pair further down
            ' follows the same split.
            Me._P5AKTE_LAGORTDATColumn = New ModelColumn(Of Date, Date)("P5AKTE_LAGORTDAT", p5akte.LAGORTDATColumn, Nothing, Date.MinValue, New ModelColumnFilter() {})

            Me.Columns.Add(Me._P5AKTE_LAGORTDATColumn)

            Me._P5AKTE_MASKBEZColumn = New ModelColumn(Of String, String)("P5AKTE_MASKBEZ", p5akte.MASKBEZColumn, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._P5AKTE_MASKBEZColumn)

            Me._P5AKTE_NAMEAGANColumn = New ModelColumn(Of String, String)("P5AKTE_NAMEAGAN", p5akte.NAMEAGANColumn, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._P5AKTE_NAMEAGANColumn)

            Me._P5AKTE_PKEYColumn = New ModelColumn(Of String, String)("P5AKTE_PKEY", p5akte.PKEYColumn, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._P5AKTE_PKEYColumn)

            ' PRIOANZ is Long while PRIOANZMAN right after it is Short. SENIOANZ and SENIOANZMAN
            ' below are split the same way, so each of these columns keeps its own type.
            Me._P5AKTE_PRIOANZColumn = New ModelColumn(Of Long, Long)("P5AKTE_PRIOANZ", p5akte.PRIOANZColumn, Nothing, 0L, New ModelColumnFilter() {})

            Me.Columns.Add(Me._P5AKTE_PRIOANZColumn)

            Me._P5AKTE_PRIOANZMANColumn = New ModelColumn(Of Short, Short)("P5AKTE_PRIOANZMAN", p5akte.PRIOANZMANColumn, Nothing, 0S, New ModelColumnFilter() {})

            Me.Columns.Add(Me._P5AKTE_PRIOANZMANColumn)

            Me._P5AKTE_PRIOAZISUZColumn = New ModelColumn(Of Short, Short)("P5AKTE_PRIOAZISUZ", p5akte.PRIOAZISUZColumn, Nothing, 0S, New ModelColumnFilter() {})

            Me.Columns.Add(Me._P5AKTE_PRIOAZISUZColumn)

            Me._P5AKTE_PRIOBLGVRHBERColumn = New ModelColumn(Of String, String)("P5AKTE_PRIOBLGVRHBER", p5akte.PRIOBLGVRHBERColumn, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._P5AKTE_PRIOBLGVRHBERColumn)

            Me._P5AKTE_PRIOTEILBERColumn = New ModelColumn(Of String, String)("P5AKTE_PRIOTEILBER", p5akte.PRIOTEILBERColumn, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._P5AKTE_PRIOTEILBERColumn)

            Me._P5AKTE_SENIOANZColumn = New ModelColumn(Of Long, Long)("P5AKTE_SENIOANZ", p5akte.SENIOANZColumn, Nothing, 0L, New ModelColumnFilter() {})

            Me.Columns.Add(Me._P5AKTE_SENIOANZColumn)

            Me._P5AKTE_SENIOANZMANColumn = New ModelColumn(Of Short, Short)("P5AKTE_SENIOANZMAN", p5akte.SENIOANZMANColumn, Nothing, 0S, New ModelColumnFilter() {})

            Me.Columns.Add(Me._P5AKTE_SENIOANZMANColumn)

            Me._P5AKTE_SENIOSTBERColumn = New ModelColumn(Of String, String)("P5AKTE_SENIOSTBER", p5akte.SENIOSTBERColumn, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._P5AKTE_SENIOSTBERColumn)

            Me._P5AKTE_STANDORTColumn = New ModelColumn(Of String, String)("P5AKTE_STANDORT", p5akte.STANDORTColumn, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._P5AKTE_STANDORTColumn)

            Me._P5AKTE_STANDORTDATColumn = New ModelColumn(Of Date, Date)("P5AKTE_STANDORTDAT", p5akte.STANDORTDATColumn, Nothing, Date.MinValue, New ModelColumnFilter() {})

            Me.Columns.Add(Me._P5AKTE_STANDORTDATColumn)

            ' STATUSAKTDAT, STATUSSACHDAT and STATUSTXDAT are Date columns of P5AKTE itself. They
            ' are separate from the STATUSAKT, STATUSSACH and STATUSTX tables whose columns are
            ' added near the end, and nothing here relates them.
            Me._P5AKTE_STATUSAKTDATColumn = New ModelColumn(Of Date, Date)("P5AKTE_STATUSAKTDAT", p5akte.STATUSAKTDATColumn, Nothing, Date.MinValue, New ModelColumnFilter() {})

            Me.Columns.Add(Me._P5AKTE_STATUSAKTDATColumn)

            Me._P5AKTE_STATUSSACHDATColumn = New ModelColumn(Of Date, Date)("P5AKTE_STATUSSACHDAT", p5akte.STATUSSACHDATColumn, Nothing, Date.MinValue, New ModelColumnFilter() {})

            Me.Columns.Add(Me._P5AKTE_STATUSSACHDATColumn)

            Me._P5AKTE_STATUSTXDATColumn = New ModelColumn(Of Date, Date)("P5AKTE_STATUSTXDAT", p5akte.STATUSTXDATColumn, Nothing, Date.MinValue, New ModelColumnFilter() {})

            Me.Columns.Add(Me._P5AKTE_STATUSTXDATColumn)

            Me._P5AKTE_STATUSTXINFOColumn = New ModelColumn(Of String, String)("P5AKTE_STATUSTXINFO", p5akte.STATUSTXINFOColumn, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._P5AKTE_STATUSTXINFOColumn)

            Me._P5AKTE_STATUSTXUSIDColumn = New ModelColumn(Of String, String)("P5AKTE_STATUSTXUSID", p5akte.STATUSTXUSIDColumn, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._P5AKTE_STATUSTXUSIDColumn)

            Me._P5AKTE_THESAURENColumn = New ModelColumn(Of String, String)("P5AKTE_THESAUREN", p5akte.THESAURENColumn, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._P5AKTE_THESAURENColumn)

            Me._P5AKTE_UAKTEColumn = New ModelColumn(Of Short, Short)("P5AKTE_UAKTE", p5akte.UAKTEColumn, Nothing, 0S, New ModelColumnFilter() {})

            Me.Columns.Add(Me._P5AKTE_UAKTEColumn)

            Me._P5AKTE_UNIFLDColumn = New ModelColumn(Of String, String)("P5AKTE_UNIFLD", p5akte.UNIFLDColumn, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._P5AKTE_UNIFLDColumn)

            ' USERÄN1 to USERÄN3 mirror DATUMÄN1 to DATUMÄN3 above in naming but are String
            ' columns. The same rule of keeping the Ä identical in identifier and literal applies.
            Me._P5AKTE_USERÄN1Column = New ModelColumn(Of String, String)("P5AKTE_USERÄN1", p5akte.USERÄN1Column, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._P5AKTE_USERÄN1Column)

            Me._P5AKTE_USERÄN2Column = New ModelColumn(Of String, String)("P5AKTE_USERÄN2", p5akte.USERÄN2Column, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._P5AKTE_USERÄN2Column)

            Me._P5AKTE_USERÄN3Column = New ModelColumn(Of String, String)("P5AKTE_USERÄN3", p5akte.USERÄN3Column, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._P5AKTE_USERÄN3Column)

            Me._P5AKTE_USERZUColumn = New ModelColumn(Of String, String)("P5AKTE_USERZU", p5akte.USERZUColumn, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._P5AKTE_USERZUColumn)

            Me._P5AKTE_UZBERColumn = New ModelColumn(Of String, String)("P5AKTE_UZBER", p5akte.UZBERColumn, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._P5AKTE_UZBERColumn)

            Me._P5AKTE_WICHTUNGBERColumn = New ModelColumn(Of String, String)("P5AKTE_WICHTUNGBER", p5akte.WICHTUNGBERColumn, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._P5AKTE_WICHTUNGBERColumn)

            ' This is the last of the 65 P5AKTE columns, and p5akte is not referenced after this
            ' pair.
            Me._P5AKTE_ZUOBERColumn = New ModelColumn(Of String, String)("P5AKTE_ZUOBER", p5akte.ZUOBERColumn, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._P5AKTE_ZUOBERColumn)

            ' The AKTEEX01 block of 18 columns starts here and uses the same recipe with prefix
            ' AKTEEX01_, so field ABLG becomes AKTEEX01_ABLG.
            Me._AKTEEX01_ABLGColumn = New ModelColumn(Of String, String)("AKTEEX01_ABLG", akteex01.ABLGColumn, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._AKTEEX01_ABLGColumn)

            Me._AKTEEX01_APBEMColumn = New ModelColumn(Of String, String)("AKTEEX01_APBEM", akteex01.APBEMColumn, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._AKTEEX01_APBEMColumn)

            Me._AKTEEX01_APEMAILColumn = New ModelColumn(Of String, String)("AKTEEX01_APEMAIL", akteex01.APEMAILColumn, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._AKTEEX01_APEMAILColumn)

            Me._AKTEEX01_APNAMEColumn = New ModelColumn(Of String, String)("AKTEEX01_APNAME", akteex01.APNAMEColumn, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._AKTEEX01_APNAMEColumn)

            Me._AKTEEX01_APTELColumn = New ModelColumn(Of String, String)("AKTEEX01_APTEL", akteex01.APTELColumn, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._AKTEEX01_APTELColumn)

            Me._AKTEEX01_BEMColumn = New ModelColumn(Of String, String)("AKTEEX01_BEM", akteex01.BEMColumn, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._AKTEEX01_BEMColumn)

            Me._AKTEEX01_DESCRIPTIONColumn = New ModelColumn(Of String, String)("AKTEEX01_DESCRIPTION", akteex01.DESCRIPTIONColumn, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._AKTEEX01_DESCRIPTIONColumn)

            Me._AKTEEX01_FACHGColumn = New ModelColumn(Of String, String)("AKTEEX01_FACHG", akteex01.FACHGColumn, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._AKTEEX01_FACHGColumn)

            ' FACTOR and WEIGHT are the only Integer columns from AKTEEX01 and take 0 as their
            ' zero value.
            Me._AKTEEX01_FACTORColumn = New ModelColumn(Of Integer, Integer)("AKTEEX01_FACTOR", akteex01.FACTORColumn, Nothing, 0, New ModelColumnFilter() {})

            Me.Columns.Add(Me._AKTEEX01_FACTORColumn)

            Me._AKTEEX01_FEGRUBERColumn = New ModelColumn(Of String, String)("AKTEEX01_FEGRUBER", akteex01.FEGRUBERColumn, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._AKTEEX01_FEGRUBERColumn)

            Me._AKTEEX01_INHRIGHTSColumn = New ModelColumn(Of String, String)("AKTEEX01_INHRIGHTS", akteex01.INHRIGHTSColumn, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._AKTEEX01_INHRIGHTSColumn)

            Me._AKTEEX01_INTNRColumn = New ModelColumn(Of String, String)("AKTEEX01_INTNR", akteex01.INTNRColumn, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._AKTEEX01_INTNRColumn)

            Me._AKTEEX01_LIPROColumn = New ModelColumn(Of String, String)("AKTEEX01_LIPRO", akteex01.LIPROColumn, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._AKTEEX01_LIPROColumn)

            Me._AKTEEX01_LIZBEMColumn = New ModelColumn(Of String, String)("AKTEEX01_LIZBEM", akteex01.LIZBEMColumn, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._AKTEEX01_LIZBEMColumn)

            Me._AKTEEX01_TECHNOColumn = New ModelColumn(Of String, String)("AKTEEX01_TECHNO", akteex01.TECHNOColumn, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._AKTEEX01_TECHNOColumn)

            ' This is the only Double column in the method, with 0.0 as its zero value.
            ' AKTEEX01_VALUE does not collide with the ten other VALUE columns added later because
            ' each carries its own prefix. FEGRUCAPTIONIDBER_VALUE, for instance, is a String.
            Me._AKTEEX01_VALUEColumn = New ModelColumn(Of Double, Double)("AKTEEX01_VALUE", akteex01.VALUEColumn, Nothing, 0.0, New ModelColumnFilter() {})

            Me.Columns.Add(Me._AKTEEX01_VALUEColumn)

            Me._AKTEEX01_VTRGINFColumn = New ModelColumn(Of String, String)("AKTEEX01_VTRGINF", akteex01.VTRGINFColumn, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._AKTEEX01_VTRGINFColumn)

            Me._AKTEEX01_WEIGHTColumn = New ModelColumn(Of Integer, Integer)("AKTEEX01_WEIGHT", akteex01.WEIGHTColumn, Nothing, 0, New ModelColumnFilter() {})

            ' This closes the AKTEEX01 block. From here to the end every column is a String with
            ' Nothing as its fourth argument.
            Me.Columns.Add(Me._AKTEEX01_WEIGHTColumn)

            ' This is the first half of the FEGRUCAPTIONIDBER block: five columns whose source
            ' fields start with ID (ID, IDDB, IDFIC, IDINFOCONDPARAM, IDQMODE).
            Me._FEGRUCAPTIONIDBER_IDColumn = New ModelColumn(Of String, String)("FEGRUCAPTIONIDBER_ID", fegrucaptionidber.IDColumn, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._FEGRUCAPTIONIDBER_IDColumn)

            Me._FEGRUCAPTIONIDBER_IDDBColumn = New ModelColumn(Of String, String)("FEGRUCAPTIONIDBER_IDDB", fegrucaptionidber.IDDBColumn, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._FEGRUCAPTIONIDBER_IDDBColumn)

            Me._FEGRUCAPTIONIDBER_IDFICColumn = New ModelColumn(Of String, String)("FEGRUCAPTIONIDBER_IDFIC", fegrucaptionidber.IDFICColumn, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._FEGRUCAPTIONIDBER_IDFICColumn)

            Me._FEGRUCAPTIONIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("FEGRUCAPTIONIDBER_IDINFOCONDPARAM", fegrucaptionidber.IDINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._FEGRUCAPTIONIDBER_IDINFOCONDPARAMColumn)

            Me._FEGRUCAPTIONIDBER_IDQMODEColumn = New ModelColumn(Of String, String)("FEGRUCAPTIONIDBER_IDQMODE", fegrucaptionidber.IDQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._FEGRUCAPTIONIDBER_IDQMODEColumn)

            ' The second half of the same table uses the VALUE-prefixed fields in the same suffix
            ' order as the ID half. Every later block repeats this order.
            Me._FEGRUCAPTIONIDBER_VALUEColumn = New ModelColumn(Of String, String)("FEGRUCAPTIONIDBER_VALUE", fegrucaptionidber.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._FEGRUCAPTIONIDBER_VALUEColumn)

            Me._FEGRUCAPTIONIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("FEGRUCAPTIONIDBER_VALUEDB", fegrucaptionidber.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._FEGRUCAPTIONIDBER_VALUEDBColumn)

            Me._FEGRUCAPTIONIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("FEGRUCAPTIONIDBER_VALUEFIC", fegrucaptionidber.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._FEGRUCAPTIONIDBER_VALUEFICColumn)

            Me._FEGRUCAPTIONIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("FEGRUCAPTIONIDBER_VALUEINFOCONDPARAM", fegrucaptionidber.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._FEGRUCAPTIONIDBER_VALUEINFOCONDPARAMColumn)

            Me._FEGRUCAPTIONIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("FEGRUCAPTIONIDBER_VALUEQMODE", fegrucaptionidber.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._FEGRUCAPTIONIDBER_VALUEQMODEColumn)

            ' The ERFVIELZW1ID block has five columns: VALUE, VALUEDB, VALUEFIC,
            ' VALUEINFOCONDPARAM and VALUEQMODE. The next eight blocks repeat exactly this
            ' sequence, changing only the variable and the prefix, so nine tables times five
            ' columns account for the last 45 columns.
            Me._ERFVIELZW1ID_VALUEColumn = New ModelColumn(Of String, String)("ERFVIELZW1ID_VALUE", erfvielzw1id.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._ERFVIELZW1ID_VALUEColumn)

            Me._ERFVIELZW1ID_VALUEDBColumn = New ModelColumn(Of String, String)("ERFVIELZW1ID_VALUEDB", erfvielzw1id.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._ERFVIELZW1ID_VALUEDBColumn)

            Me._ERFVIELZW1ID_VALUEFICColumn = New ModelColumn(Of String, String)("ERFVIELZW1ID_VALUEFIC", erfvielzw1id.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._ERFVIELZW1ID_VALUEFICColumn)

            Me._ERFVIELZW1ID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ERFVIELZW1ID_VALUEINFOCONDPARAM", erfvielzw1id.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._ERFVIELZW1ID_VALUEINFOCONDPARAMColumn)

            Me._ERFVIELZW1ID_VALUEQMODEColumn = New ModelColumn(Of String, String)("ERFVIELZW1ID_VALUEQMODE", erfvielzw1id.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._ERFVIELZW1ID_VALUEQMODEColumn)

            ' This block reads from erfvielzw2id, not erfvielzw1id. A copied line that kept the
            ' old variable would still compile, since both tables expose the same column names,
            ' and would bind this block to the wrong table's columns.
            Me._ERFVIELZW2ID_VALUEColumn = New ModelColumn(Of String, String)("ERFVIELZW2ID_VALUE", erfvielzw2id.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._ERFVIELZW2ID_VALUEColumn)

            Me._ERFVIELZW2ID_VALUEDBColumn = New ModelColumn(Of String, String)("ERFVIELZW2ID_VALUEDB", erfvielzw2id.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._ERFVIELZW2ID_VALUEDBColumn)

            Me._ERFVIELZW2ID_VALUEFICColumn = New ModelColumn(Of String, String)("ERFVIELZW2ID_VALUEFIC", erfvielzw2id.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._ERFVIELZW2ID_VALUEFICColumn)

            Me._ERFVIELZW2ID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ERFVIELZW2ID_VALUEINFOCONDPARAM", erfvielzw2id.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._ERFVIELZW2ID_VALUEINFOCONDPARAMColumn)

            Me._ERFVIELZW2ID_VALUEQMODEColumn = New ModelColumn(Of String, String)("ERFVIELZW2ID_VALUEQMODE", erfvielzw2id.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._ERFVIELZW2ID_VALUEQMODEColumn)

            ' The LANDSL block has the same five-column layout, and the LANDSL_ prefix keeps its
            ' names apart from the other VALUE columns.
            Me._LANDSL_VALUEColumn = New ModelColumn(Of String, String)("LANDSL_VALUE", landsl.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._LANDSL_VALUEColumn)

            Me._LANDSL_VALUEDBColumn = New ModelColumn(Of String, String)("LANDSL_VALUEDB", landsl.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._LANDSL_VALUEDBColumn)

            Me._LANDSL_VALUEFICColumn = New ModelColumn(Of String, String)("LANDSL_VALUEFIC", landsl.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._LANDSL_VALUEFICColumn)

            Me._LANDSL_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("LANDSL_VALUEINFOCONDPARAM", landsl.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._LANDSL_VALUEINFOCONDPARAMColumn)

            Me._LANDSL_VALUEQMODEColumn = New ModelColumn(Of String, String)("LANDSL_VALUEQMODE", landsl.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._LANDSL_VALUEQMODEColumn)

            ' The NAMEAGANID block's columns come from the NAMEAGANID table fetched above and are
            ' independent of P5AKTE_NAMEAGAN.
            Me._NAMEAGANID_VALUEColumn = New ModelColumn(Of String, String)("NAMEAGANID_VALUE", nameaganid.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._NAMEAGANID_VALUEColumn)

            Me._NAMEAGANID_VALUEDBColumn = New ModelColumn(Of String, String)("NAMEAGANID_VALUEDB", nameaganid.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._NAMEAGANID_VALUEDBColumn)

            Me._NAMEAGANID_VALUEFICColumn = New ModelColumn(Of String, String)("NAMEAGANID_VALUEFIC", nameaganid.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._NAMEAGANID_VALUEFICColumn)

            Me._NAMEAGANID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("NAMEAGANID_VALUEINFOCONDPARAM", nameaganid.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._NAMEAGANID_VALUEINFOCONDPARAMColumn)

            Me._NAMEAGANID_VALUEQMODEColumn = New ModelColumn(Of String, String)("NAMEAGANID_VALUEQMODE", nameaganid.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._NAMEAGANID_VALUEQMODEColumn)

            ' STATUSAKT is the first of four status-named blocks, which are added in lookup order:
            ' STATUSAKT, STATUSSACH, STATUSTX, STATUSTXID.
            Me._STATUSAKT_VALUEColumn = New ModelColumn(Of String, String)("STATUSAKT_VALUE", statusakt.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._STATUSAKT_VALUEColumn)

            Me._STATUSAKT_VALUEDBColumn = New ModelColumn(Of String, String)("STATUSAKT_VALUEDB", statusakt.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._STATUSAKT_VALUEDBColumn)

            Me._STATUSAKT_VALUEFICColumn = New ModelColumn(Of String, String)("STATUSAKT_VALUEFIC", statusakt.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._STATUSAKT_VALUEFICColumn)

            Me._STATUSAKT_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("STATUSAKT_VALUEINFOCONDPARAM", statusakt.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._STATUSAKT_VALUEINFOCONDPARAMColumn)

            Me._STATUSAKT_VALUEQMODEColumn = New ModelColumn(Of String, String)("STATUSAKT_VALUEQMODE", statusakt.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._STATUSAKT_VALUEQMODEColumn)

            ' In the STATUSSACH block, each column again pairs the prefixed name with the
            ' same-suffix field of statussach.
            Me._STATUSSACH_VALUEColumn = New ModelColumn(Of String, String)("STATUSSACH_VALUE", statussach.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._STATUSSACH_VALUEColumn)

            Me._STATUSSACH_VALUEDBColumn = New ModelColumn(Of String, String)("STATUSSACH_VALUEDB", statussach.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._STATUSSACH_VALUEDBColumn)

            Me._STATUSSACH_VALUEFICColumn = New ModelColumn(Of String, String)("STATUSSACH_VALUEFIC", statussach.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._STATUSSACH_VALUEFICColumn)

            Me._STATUSSACH_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("STATUSSACH_VALUEINFOCONDPARAM", statussach.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._STATUSSACH_VALUEINFOCONDPARAMColumn)

            Me._STATUSSACH_VALUEQMODEColumn = New ModelColumn(Of String, String)("STATUSSACH_VALUEQMODE", statussach.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._STATUSSACH_VALUEQMODEColumn)

            ' The STATUSTX block's first column is named STATUSTX_VALUE, while the next block's
            ' first is STATUSTXID_VALUE.
            Me._STATUSTX_VALUEColumn = New ModelColumn(Of String, String)("STATUSTX_VALUE", statustx.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._STATUSTX_VALUEColumn)

            Me._STATUSTX_VALUEDBColumn = New ModelColumn(Of String, String)("STATUSTX_VALUEDB", statustx.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._STATUSTX_VALUEDBColumn)

            Me._STATUSTX_VALUEFICColumn = New ModelColumn(Of String, String)("STATUSTX_VALUEFIC", statustx.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._STATUSTX_VALUEFICColumn)

            Me._STATUSTX_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("STATUSTX_VALUEINFOCONDPARAM", statustx.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._STATUSTX_VALUEINFOCONDPARAMColumn)

            Me._STATUSTX_VALUEQMODEColumn = New ModelColumn(Of String, String)("STATUSTX_VALUEQMODE", statustx.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._STATUSTX_VALUEQMODEColumn)

            ' The STATUSTXID block reads only from statustxid, the table fetched under key
            ' STATUSTXID.
            Me._STATUSTXID_VALUEColumn = New ModelColumn(Of String, String)("STATUSTXID_VALUE", statustxid.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._STATUSTXID_VALUEColumn)

            Me._STATUSTXID_VALUEDBColumn = New ModelColumn(Of String, String)("STATUSTXID_VALUEDB", statustxid.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._STATUSTXID_VALUEDBColumn)

            Me._STATUSTXID_VALUEFICColumn = New ModelColumn(Of String, String)("STATUSTXID_VALUEFIC", statustxid.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._STATUSTXID_VALUEFICColumn)

            Me._STATUSTXID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("STATUSTXID_VALUEINFOCONDPARAM", statustxid.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._STATUSTXID_VALUEINFOCONDPARAMColumn)

            Me._STATUSTXID_VALUEQMODEColumn = New ModelColumn(Of String, String)("STATUSTXID_VALUEQMODE", statustxid.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._STATUSTXID_VALUEQMODEColumn)

            ' VGART is the last of the nine blocks, so the blocks appear in the same order as the
            ' twelve lookups at the top.
            Me._VGART_VALUEColumn = New ModelColumn(Of String, String)("VGART_VALUE", vgart.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._VGART_VALUEColumn)

            Me._VGART_VALUEDBColumn = New ModelColumn(Of String, String)("VGART_VALUEDB", vgart.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._VGART_VALUEDBColumn)

            Me._VGART_VALUEFICColumn = New ModelColumn(Of String, String)("VGART_VALUEFIC", vgart.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._VGART_VALUEFICColumn)

            Me._VGART_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("VGART_VALUEINFOCONDPARAM", vgart.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})

            Me.Columns.Add(Me._VGART_VALUEINFOCONDPARAMColumn)

            ' This is the final column: 65 + 18 + 10 + 45 = 138 columns have now been created by
            ' this method.
            Me._VGART_VALUEQMODEColumn = New ModelColumn(Of String, String)("VGART_VALUEQMODE", vgart.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})

            ' This is the last Add. The method returns nothing; its result is the assigned fields
            ' and the entries appended to Columns.
            Me.Columns.Add(Me._VGART_VALUEQMODEColumn)

        End Sub

    End Class


End Namespace
