' Builds the column set of SKTOView by taking thirteen typed tables out of the shared _tables
' collection and wrapping columns of each in a ModelColumn. Each ModelColumn is stored in its own
' field and then added to Columns. SKTO contributes thirty-three columns of mixed types, while the
' twelve other tables contribute a fixed group of string columns each, so this method adds
' ninety-six columns in all. Every column name is the _tables key, an underscore and the source
' field name, which keeps names unique across tables that share field names such as VALUE. _tables
' must already hold every key read here when CreateColumns runs, because each column needs its
' source table.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Interfaces

Imports PO7DataClassLibrary.BaseTypes.P6

Namespace BaseTypes.P6.SKTO
    Partial Public Class SKTOView
        Inherits ObroFen.Data.Specialized.ModelView


#Region "Columns"

        ''' <summary>
        ''' Overrides the ModelView hook and returns nothing. Its result is the filled Columns
        ''' collection plus the fields assigned below. The table lookups come first because every
        ''' later column takes its source column from one of them. The rest of the method is one
        ''' fixed sequence of build-and-add steps with no loop or branch, so its output depends only
        ''' on the tables found in _tables.
        ''' </summary>
        Protected Overrides Sub CreateColumns()

            ' Each lookup uses the same string key that appears as the column-name prefix further
            ' down, so renaming a key means changing both to keep names matching their source.
            ' CType throws InvalidCastException if the stored object is not of the named table
            ' type. If the entry is Nothing, the cast yields Nothing and the first member access
            ' on that variable fails with NullReferenceException, which for SKTO happens at the
            ' SKTO_BANKNAM column.
            Dim toSKTO As SKTOTable = CType(_tables("SKTO"), SKTOTable)
            ' The twelve tables read from here on each feed only a small group of string columns,
            ' unlike the wide SKTO table above. They are all looked up before any column is built,
            ' so a bad key or type for any of them fails the whole method before a single column
            ' is added.
            Dim toASLHAB As ASLHABTable = CType(_tables("ASLHAB"), ASLHABTable)
            Dim toASLSOL As ASLSOLTable = CType(_tables("ASLSOL"), ASLSOLTable)
            Dim toASLSUS As ASLSUSTable = CType(_tables("ASLSUS"), ASLSUSTable)
            Dim toKSTNR As KSTNRTable = CType(_tables("KSTNR"), KSTNRTable)
            Dim toKTKL As KTKLTable = CType(_tables("KTKL"), KTKLTable)
            Dim toPABUHABENKTO As PABUHABENKTOTable = CType(_tables("PABUHABENKTO"), PABUHABENKTOTable)
            Dim toPABUKENSH As PABUKENSHTable = CType(_tables("PABUKENSH"), PABUKENSHTable)
            Dim toPABUSOLLKTO As PABUSOLLKTOTable = CType(_tables("PABUSOLLKTO"), PABUSOLLKTOTable)
            Dim toSECZUO As SECZUOTable = CType(_tables("SECZUO"), SECZUOTable)
            Dim toUST As USTTable = CType(_tables("UST"), USTTable)
            Dim toUSTVAKENNZAHL As USTVAKENNZAHLTable = CType(_tables("USTVAKENNZAHL"), USTVAKENNZAHLTable)
            ' Both the key and the type name contain Ä, so the literal has to match the stored key
            ' character for character, and the same spelling is reused as the WÄHRBEZ prefix at
            ' the end of the method.
            Dim toWÄHRBEZ As WÄHRBEZTable = CType(_tables("WÄHRBEZ"), WÄHRBEZTable)

            ' Every column follows one pattern. A ModelColumn is built whose two type arguments
            ' are the same .NET type, it is named table key plus underscore plus field, and it is
            ' given the typed source column. It is then kept in its field and added to Columns.
            ' Building and adding are separate statements, so a column assigned to its field but
            ' never passed to Add would exist without being part of the view.
            _SKTO_BANKNAMColumn = New ModelColumn(Of String, String)("SKTO_BANKNAM", toSKTO.BANKNAMColumn)
            Columns.Add(_SKTO_BANKNAMColumn)

            ' Among the SKTO fields, BEBUBIS, DATUMÄN1 to DATUMÄN3 and DATUMZU use Date. Fields
            ' ending in DAT, such as BEMDAT just below, use Int32. A similar-looking name
            ' therefore does not tell the type, and the source column in the SKTO table should be
            ' checked before changing type arguments.
            _SKTO_BEBUBISColumn = New ModelColumn(Of Date, Date)("SKTO_BEBUBIS", toSKTO.BEBUBISColumn)
            Columns.Add(_SKTO_BEBUBISColumn)

            _SKTO_BEMDATColumn = New ModelColumn(Of Int32, Int32)("SKTO_BEMDAT", toSKTO.BEMDATColumn)
            Columns.Add(_SKTO_BEMDATColumn)

            _SKTO_BEMERKUNGColumn = New ModelColumn(Of String, String)("SKTO_BEMERKUNG", toSKTO.BEMERKUNGColumn)
            Columns.Add(_SKTO_BEMERKUNGColumn)

            _SKTO_BERSTAColumn = New ModelColumn(Of String, String)("SKTO_BERSTA", toSKTO.BERSTAColumn)
            Columns.Add(_SKTO_BERSTAColumn)

            _SKTO_BESTDATColumn = New ModelColumn(Of Int32, Int32)("SKTO_BESTDAT", toSKTO.BESTDATColumn)
            Columns.Add(_SKTO_BESTDATColumn)

            _SKTO_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("SKTO_BEZEICHNUNG", toSKTO.BEZEICHNUNGColumn)
            Columns.Add(_SKTO_BEZEICHNUNGColumn)

            _SKTO_BLZColumn = New ModelColumn(Of String, String)("SKTO_BLZ", toSKTO.BLZColumn)
            Columns.Add(_SKTO_BLZColumn)

            _SKTO_BWADATColumn = New ModelColumn(Of Int32, Int32)("SKTO_BWADAT", toSKTO.BWADATColumn)
            Columns.Add(_SKTO_BWADATColumn)

            _SKTO_DATEVAUTOMATIKColumn = New ModelColumn(Of Int32, Int32)("SKTO_DATEVAUTOMATIK", toSKTO.DATEVAUTOMATIKColumn)
            Columns.Add(_SKTO_DATEVAUTOMATIKColumn)

            ' DATUMÄN1 to DATUMÄN3 here and USERÄN1 to USERÄN3 further down are numbered series.
            ' Since nothing here loops, adding a fourth member of either series means a new field,
            ' a new ModelColumn and a new Add call.
            _SKTO_DATUMÄN1Column = New ModelColumn(Of Date, Date)("SKTO_DATUMÄN1", toSKTO.DATUMÄN1Column)
            Columns.Add(_SKTO_DATUMÄN1Column)

            _SKTO_DATUMÄN2Column = New ModelColumn(Of Date, Date)("SKTO_DATUMÄN2", toSKTO.DATUMÄN2Column)
            Columns.Add(_SKTO_DATUMÄN2Column)

            _SKTO_DATUMÄN3Column = New ModelColumn(Of Date, Date)("SKTO_DATUMÄN3", toSKTO.DATUMÄN3Column)
            Columns.Add(_SKTO_DATUMÄN3Column)

            _SKTO_DATUMZUColumn = New ModelColumn(Of Date, Date)("SKTO_DATUMZU", toSKTO.DATUMZUColumn)
            Columns.Add(_SKTO_DATUMZUColumn)

            _SKTO_GELDDATColumn = New ModelColumn(Of Int32, Int32)("SKTO_GELDDAT", toSKTO.GELDDATColumn)
            Columns.Add(_SKTO_GELDDATColumn)

            _SKTO_IBANColumn = New ModelColumn(Of String, String)("SKTO_IBAN", toSKTO.IBANColumn)
            Columns.Add(_SKTO_IBANColumn)

            _SKTO_KREDITColumn = New ModelColumn(Of String, String)("SKTO_KREDIT", toSKTO.KREDITColumn)
            Columns.Add(_SKTO_KREDITColumn)

            _SKTO_KSTDATColumn = New ModelColumn(Of Int32, Int32)("SKTO_KSTDAT", toSKTO.KSTDATColumn)
            Columns.Add(_SKTO_KSTDATColumn)

            _SKTO_KSTOBLColumn = New ModelColumn(Of Int32, Int32)("SKTO_KSTOBL", toSKTO.KSTOBLColumn)
            Columns.Add(_SKTO_KSTOBLColumn)

            _SKTO_KTOBAColumn = New ModelColumn(Of String, String)("SKTO_KTOBA", toSKTO.KTOBAColumn)
            Columns.Add(_SKTO_KTOBAColumn)

            _SKTO_KTOBLJAHRESWColumn = New ModelColumn(Of Int32, Int32)("SKTO_KTOBLJAHRESW", toSKTO.KTOBLJAHRESWColumn)
            Columns.Add(_SKTO_KTOBLJAHRESWColumn)

            _SKTO_PABUDATColumn = New ModelColumn(Of Int32, Int32)("SKTO_PABUDAT", toSKTO.PABUDATColumn)
            Columns.Add(_SKTO_PABUDATColumn)

            ' PABUMANPZ is the only Decimal column in the view. Every other column is String, Date
            ' or Int32.
            _SKTO_PABUMANPZColumn = New ModelColumn(Of Decimal, Decimal)("SKTO_PABUMANPZ", toSKTO.PABUMANPZColumn)
            Columns.Add(_SKTO_PABUMANPZColumn)

            _SKTO_PERSOBLColumn = New ModelColumn(Of Int32, Int32)("SKTO_PERSOBL", toSKTO.PERSOBLColumn)
            Columns.Add(_SKTO_PERSOBLColumn)

            ' The SKTO fields are added in alphabetical order of field name, with Ä sorted next to
            ' A (DATUMÄN before DATUMZU, USERÄN before USERZU). As a result, PKEY sits among the
            ' other fields instead of first.
            _SKTO_PKEYColumn = New ModelColumn(Of String, String)("SKTO_PKEY", toSKTO.PKEYColumn)
            Columns.Add(_SKTO_PKEYColumn)

            _SKTO_STATUSColumn = New ModelColumn(Of String, String)("SKTO_STATUS", toSKTO.STATUSColumn)
            Columns.Add(_SKTO_STATUSColumn)

            _SKTO_SWIFTColumn = New ModelColumn(Of String, String)("SKTO_SWIFT", toSKTO.SWIFTColumn)
            Columns.Add(_SKTO_SWIFTColumn)

            _SKTO_USERÄN1Column = New ModelColumn(Of String, String)("SKTO_USERÄN1", toSKTO.USERÄN1Column)
            Columns.Add(_SKTO_USERÄN1Column)

            _SKTO_USERÄN2Column = New ModelColumn(Of String, String)("SKTO_USERÄN2", toSKTO.USERÄN2Column)
            Columns.Add(_SKTO_USERÄN2Column)

            _SKTO_USERÄN3Column = New ModelColumn(Of String, String)("SKTO_USERÄN3", toSKTO.USERÄN3Column)
            Columns.Add(_SKTO_USERÄN3Column)

            _SKTO_USERZUColumn = New ModelColumn(Of String, String)("SKTO_USERZU", toSKTO.USERZUColumn)
            Columns.Add(_SKTO_USERZUColumn)

            ' USTVAZUO and UZOBL are the last two SKTO columns, both Int32. After UZOBL the method
            ' moves on to the joined tables, which add only string columns.
            _SKTO_USTVAZUOColumn = New ModelColumn(Of Int32, Int32)("SKTO_USTVAZUO", toSKTO.USTVAZUOColumn)
            Columns.Add(_SKTO_USTVAZUOColumn)

            _SKTO_UZOBLColumn = New ModelColumn(Of Int32, Int32)("SKTO_UZOBL", toSKTO.UZOBLColumn)
            Columns.Add(_SKTO_UZOBLColumn)

            ' From here each joined table gets the same five columns in the same order: VALUE,
            ' VALUEDB, VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE, all String. Because the field
            ' names repeat across tables, the table-key prefix is the only thing that keeps the
            ' twelve VALUE column names, and each other repeated name, apart.
            _ASLHAB_VALUEColumn = New ModelColumn(Of String, String)("ASLHAB_VALUE", toASLHAB.VALUEColumn)
            Columns.Add(_ASLHAB_VALUEColumn)

            _ASLHAB_VALUEDBColumn = New ModelColumn(Of String, String)("ASLHAB_VALUEDB", toASLHAB.VALUEDBColumn)
            Columns.Add(_ASLHAB_VALUEDBColumn)

            _ASLHAB_VALUEFICColumn = New ModelColumn(Of String, String)("ASLHAB_VALUEFIC", toASLHAB.VALUEFICColumn)
            Columns.Add(_ASLHAB_VALUEFICColumn)

            _ASLHAB_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ASLHAB_VALUEINFOCONDPARAM", toASLHAB.VALUEINFOCONDPARAMColumn)
            Columns.Add(_ASLHAB_VALUEINFOCONDPARAMColumn)

            _ASLHAB_VALUEQMODEColumn = New ModelColumn(Of String, String)("ASLHAB_VALUEQMODE", toASLHAB.VALUEQMODEColumn)
            Columns.Add(_ASLHAB_VALUEQMODEColumn)

            ' The blocks for ASLHAB, ASLSOL and ASLSUS differ only in prefix and source variable.
            ' When copying one, both must be changed, or a column named for one table would be
            ' wired to another table's field without any error.
            _ASLSOL_VALUEColumn = New ModelColumn(Of String, String)("ASLSOL_VALUE", toASLSOL.VALUEColumn)
            Columns.Add(_ASLSOL_VALUEColumn)

            _ASLSOL_VALUEDBColumn = New ModelColumn(Of String, String)("ASLSOL_VALUEDB", toASLSOL.VALUEDBColumn)
            Columns.Add(_ASLSOL_VALUEDBColumn)

            _ASLSOL_VALUEFICColumn = New ModelColumn(Of String, String)("ASLSOL_VALUEFIC", toASLSOL.VALUEFICColumn)
            Columns.Add(_ASLSOL_VALUEFICColumn)

            _ASLSOL_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ASLSOL_VALUEINFOCONDPARAM", toASLSOL.VALUEINFOCONDPARAMColumn)
            Columns.Add(_ASLSOL_VALUEINFOCONDPARAMColumn)

            _ASLSOL_VALUEQMODEColumn = New ModelColumn(Of String, String)("ASLSOL_VALUEQMODE", toASLSOL.VALUEQMODEColumn)
            Columns.Add(_ASLSOL_VALUEQMODEColumn)

            _ASLSUS_VALUEColumn = New ModelColumn(Of String, String)("ASLSUS_VALUE", toASLSUS.VALUEColumn)
            Columns.Add(_ASLSUS_VALUEColumn)

            _ASLSUS_VALUEDBColumn = New ModelColumn(Of String, String)("ASLSUS_VALUEDB", toASLSUS.VALUEDBColumn)
            Columns.Add(_ASLSUS_VALUEDBColumn)

            _ASLSUS_VALUEFICColumn = New ModelColumn(Of String, String)("ASLSUS_VALUEFIC", toASLSUS.VALUEFICColumn)
            Columns.Add(_ASLSUS_VALUEFICColumn)

            _ASLSUS_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ASLSUS_VALUEINFOCONDPARAM", toASLSUS.VALUEINFOCONDPARAMColumn)
            Columns.Add(_ASLSUS_VALUEINFOCONDPARAMColumn)

            _ASLSUS_VALUEQMODEColumn = New ModelColumn(Of String, String)("ASLSUS_VALUEQMODE", toASLSUS.VALUEQMODEColumn)
            Columns.Add(_ASLSUS_VALUEQMODEColumn)

            ' KSTNR follows the same five-column pattern. Its columns come from toKSTNR and carry
            ' the KSTNR_ prefix.
            _KSTNR_VALUEColumn = New ModelColumn(Of String, String)("KSTNR_VALUE", toKSTNR.VALUEColumn)
            Columns.Add(_KSTNR_VALUEColumn)

            _KSTNR_VALUEDBColumn = New ModelColumn(Of String, String)("KSTNR_VALUEDB", toKSTNR.VALUEDBColumn)
            Columns.Add(_KSTNR_VALUEDBColumn)

            _KSTNR_VALUEFICColumn = New ModelColumn(Of String, String)("KSTNR_VALUEFIC", toKSTNR.VALUEFICColumn)
            Columns.Add(_KSTNR_VALUEFICColumn)

            _KSTNR_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("KSTNR_VALUEINFOCONDPARAM", toKSTNR.VALUEINFOCONDPARAMColumn)
            Columns.Add(_KSTNR_VALUEINFOCONDPARAMColumn)

            _KSTNR_VALUEQMODEColumn = New ModelColumn(Of String, String)("KSTNR_VALUEQMODE", toKSTNR.VALUEQMODEColumn)
            Columns.Add(_KSTNR_VALUEQMODEColumn)

            ' KTKL adds its five string columns in the same order as the tables before it.
            _KTKL_VALUEColumn = New ModelColumn(Of String, String)("KTKL_VALUE", toKTKL.VALUEColumn)
            Columns.Add(_KTKL_VALUEColumn)

            _KTKL_VALUEDBColumn = New ModelColumn(Of String, String)("KTKL_VALUEDB", toKTKL.VALUEDBColumn)
            Columns.Add(_KTKL_VALUEDBColumn)

            _KTKL_VALUEFICColumn = New ModelColumn(Of String, String)("KTKL_VALUEFIC", toKTKL.VALUEFICColumn)
            Columns.Add(_KTKL_VALUEFICColumn)

            _KTKL_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("KTKL_VALUEINFOCONDPARAM", toKTKL.VALUEINFOCONDPARAMColumn)
            Columns.Add(_KTKL_VALUEINFOCONDPARAMColumn)

            _KTKL_VALUEQMODEColumn = New ModelColumn(Of String, String)("KTKL_VALUEQMODE", toKTKL.VALUEQMODEColumn)
            Columns.Add(_KTKL_VALUEQMODEColumn)

            ' PABUHABENKTO is the first of three tables whose keys start with PABU. Its block
            ' keeps the plain five-column shape.
            _PABUHABENKTO_VALUEColumn = New ModelColumn(Of String, String)("PABUHABENKTO_VALUE", toPABUHABENKTO.VALUEColumn)
            Columns.Add(_PABUHABENKTO_VALUEColumn)

            _PABUHABENKTO_VALUEDBColumn = New ModelColumn(Of String, String)("PABUHABENKTO_VALUEDB", toPABUHABENKTO.VALUEDBColumn)
            Columns.Add(_PABUHABENKTO_VALUEDBColumn)

            _PABUHABENKTO_VALUEFICColumn = New ModelColumn(Of String, String)("PABUHABENKTO_VALUEFIC", toPABUHABENKTO.VALUEFICColumn)
            Columns.Add(_PABUHABENKTO_VALUEFICColumn)

            _PABUHABENKTO_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("PABUHABENKTO_VALUEINFOCONDPARAM", toPABUHABENKTO.VALUEINFOCONDPARAMColumn)
            Columns.Add(_PABUHABENKTO_VALUEINFOCONDPARAMColumn)

            _PABUHABENKTO_VALUEQMODEColumn = New ModelColumn(Of String, String)("PABUHABENKTO_VALUEQMODE", toPABUHABENKTO.VALUEQMODEColumn)
            Columns.Add(_PABUHABENKTO_VALUEQMODEColumn)

            ' PABUKENSH is the one joined table with extra columns. VALUE1, VALUE2 and VALUE3 come
            ' between VALUE and VALUEDB, so this block adds eight columns instead of five.
            _PABUKENSH_VALUEColumn = New ModelColumn(Of String, String)("PABUKENSH_VALUE", toPABUKENSH.VALUEColumn)
            Columns.Add(_PABUKENSH_VALUEColumn)

            ' The three numbered VALUE columns are separate fields on toPABUKENSH, each with its
            ' own ModelColumn and Add call, in the same way as the numbered SKTO series.
            _PABUKENSH_VALUE1Column = New ModelColumn(Of String, String)("PABUKENSH_VALUE1", toPABUKENSH.VALUE1Column)
            Columns.Add(_PABUKENSH_VALUE1Column)

            _PABUKENSH_VALUE2Column = New ModelColumn(Of String, String)("PABUKENSH_VALUE2", toPABUKENSH.VALUE2Column)
            Columns.Add(_PABUKENSH_VALUE2Column)

            _PABUKENSH_VALUE3Column = New ModelColumn(Of String, String)("PABUKENSH_VALUE3", toPABUKENSH.VALUE3Column)
            Columns.Add(_PABUKENSH_VALUE3Column)

            _PABUKENSH_VALUEDBColumn = New ModelColumn(Of String, String)("PABUKENSH_VALUEDB", toPABUKENSH.VALUEDBColumn)
            Columns.Add(_PABUKENSH_VALUEDBColumn)

            _PABUKENSH_VALUEFICColumn = New ModelColumn(Of String, String)("PABUKENSH_VALUEFIC", toPABUKENSH.VALUEFICColumn)
            Columns.Add(_PABUKENSH_VALUEFICColumn)

            _PABUKENSH_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("PABUKENSH_VALUEINFOCONDPARAM", toPABUKENSH.VALUEINFOCONDPARAMColumn)
            Columns.Add(_PABUKENSH_VALUEINFOCONDPARAMColumn)

            _PABUKENSH_VALUEQMODEColumn = New ModelColumn(Of String, String)("PABUKENSH_VALUEQMODE", toPABUKENSH.VALUEQMODEColumn)
            Columns.Add(_PABUKENSH_VALUEQMODEColumn)

            ' PABUSOLLKTO returns to the five-column shape, with the same column order as
            ' PABUHABENKTO.
            _PABUSOLLKTO_VALUEColumn = New ModelColumn(Of String, String)("PABUSOLLKTO_VALUE", toPABUSOLLKTO.VALUEColumn)
            Columns.Add(_PABUSOLLKTO_VALUEColumn)

            _PABUSOLLKTO_VALUEDBColumn = New ModelColumn(Of String, String)("PABUSOLLKTO_VALUEDB", toPABUSOLLKTO.VALUEDBColumn)
            Columns.Add(_PABUSOLLKTO_VALUEDBColumn)

            _PABUSOLLKTO_VALUEFICColumn = New ModelColumn(Of String, String)("PABUSOLLKTO_VALUEFIC", toPABUSOLLKTO.VALUEFICColumn)
            Columns.Add(_PABUSOLLKTO_VALUEFICColumn)

            _PABUSOLLKTO_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("PABUSOLLKTO_VALUEINFOCONDPARAM", toPABUSOLLKTO.VALUEINFOCONDPARAMColumn)
            Columns.Add(_PABUSOLLKTO_VALUEINFOCONDPARAMColumn)

            _PABUSOLLKTO_VALUEQMODEColumn = New ModelColumn(Of String, String)("PABUSOLLKTO_VALUEQMODE", toPABUSOLLKTO.VALUEQMODEColumn)
            Columns.Add(_PABUSOLLKTO_VALUEQMODEColumn)

            ' SECZUO follows the same five string columns, read from toSECZUO.
            _SECZUO_VALUEColumn = New ModelColumn(Of String, String)("SECZUO_VALUE", toSECZUO.VALUEColumn)
            Columns.Add(_SECZUO_VALUEColumn)

            _SECZUO_VALUEDBColumn = New ModelColumn(Of String, String)("SECZUO_VALUEDB", toSECZUO.VALUEDBColumn)
            Columns.Add(_SECZUO_VALUEDBColumn)

            _SECZUO_VALUEFICColumn = New ModelColumn(Of String, String)("SECZUO_VALUEFIC", toSECZUO.VALUEFICColumn)
            Columns.Add(_SECZUO_VALUEFICColumn)

            _SECZUO_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("SECZUO_VALUEINFOCONDPARAM", toSECZUO.VALUEINFOCONDPARAMColumn)
            Columns.Add(_SECZUO_VALUEINFOCONDPARAMColumn)

            _SECZUO_VALUEQMODEColumn = New ModelColumn(Of String, String)("SECZUO_VALUEQMODE", toSECZUO.VALUEQMODEColumn)
            Columns.Add(_SECZUO_VALUEQMODEColumn)

            ' UST and USTVAKENNZAHL below share the leading letters of their keys. Each column
            ' name still carries the full key, so UST_VALUE and USTVAKENNZAHL_VALUE stay distinct.
            _UST_VALUEColumn = New ModelColumn(Of String, String)("UST_VALUE", toUST.VALUEColumn)
            Columns.Add(_UST_VALUEColumn)

            _UST_VALUEDBColumn = New ModelColumn(Of String, String)("UST_VALUEDB", toUST.VALUEDBColumn)
            Columns.Add(_UST_VALUEDBColumn)

            _UST_VALUEFICColumn = New ModelColumn(Of String, String)("UST_VALUEFIC", toUST.VALUEFICColumn)
            Columns.Add(_UST_VALUEFICColumn)

            _UST_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("UST_VALUEINFOCONDPARAM", toUST.VALUEINFOCONDPARAMColumn)
            Columns.Add(_UST_VALUEINFOCONDPARAMColumn)

            _UST_VALUEQMODEColumn = New ModelColumn(Of String, String)("UST_VALUEQMODE", toUST.VALUEQMODEColumn)
            Columns.Add(_UST_VALUEQMODEColumn)

            ' USTVAKENNZAHL is the second-to-last joined table and uses the same five-column
            ' shape.
            _USTVAKENNZAHL_VALUEColumn = New ModelColumn(Of String, String)("USTVAKENNZAHL_VALUE", toUSTVAKENNZAHL.VALUEColumn)
            Columns.Add(_USTVAKENNZAHL_VALUEColumn)

            _USTVAKENNZAHL_VALUEDBColumn = New ModelColumn(Of String, String)("USTVAKENNZAHL_VALUEDB", toUSTVAKENNZAHL.VALUEDBColumn)
            Columns.Add(_USTVAKENNZAHL_VALUEDBColumn)

            _USTVAKENNZAHL_VALUEFICColumn = New ModelColumn(Of String, String)("USTVAKENNZAHL_VALUEFIC", toUSTVAKENNZAHL.VALUEFICColumn)
            Columns.Add(_USTVAKENNZAHL_VALUEFICColumn)

            _USTVAKENNZAHL_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("USTVAKENNZAHL_VALUEINFOCONDPARAM", toUSTVAKENNZAHL.VALUEINFOCONDPARAMColumn)
            Columns.Add(_USTVAKENNZAHL_VALUEINFOCONDPARAMColumn)

            _USTVAKENNZAHL_VALUEQMODEColumn = New ModelColumn(Of String, String)("USTVAKENNZAHL_VALUEQMODE", toUSTVAKENNZAHL.VALUEQMODEColumn)
            Columns.Add(_USTVAKENNZAHL_VALUEQMODEColumn)

            ' The WÄHRBEZ prefix keeps the Ä from the table key, so anything looking these columns
            ' up by name has to use that exact spelling.
            _WÄHRBEZ_VALUEColumn = New ModelColumn(Of String, String)("WÄHRBEZ_VALUE", toWÄHRBEZ.VALUEColumn)
            Columns.Add(_WÄHRBEZ_VALUEColumn)

            _WÄHRBEZ_VALUEDBColumn = New ModelColumn(Of String, String)("WÄHRBEZ_VALUEDB", toWÄHRBEZ.VALUEDBColumn)
            Columns.Add(_WÄHRBEZ_VALUEDBColumn)

            _WÄHRBEZ_VALUEFICColumn = New ModelColumn(Of String, String)("WÄHRBEZ_VALUEFIC", toWÄHRBEZ.VALUEFICColumn)
            Columns.Add(_WÄHRBEZ_VALUEFICColumn)

            _WÄHRBEZ_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("WÄHRBEZ_VALUEINFOCONDPARAM", toWÄHRBEZ.VALUEINFOCONDPARAMColumn)
            Columns.Add(_WÄHRBEZ_VALUEINFOCONDPARAMColumn)

            ' This is the last column added. The method has now added 33 SKTO columns, 11 tables
            ' times 5 string columns, and 8 for PABUKENSH: 33 + 55 + 8 = 96 columns. Any column
            ' already in Columns before this method ran is not counted in that figure.
            _WÄHRBEZ_VALUEQMODEColumn = New ModelColumn(Of String, String)("WÄHRBEZ_VALUEQMODE", toWÄHRBEZ.VALUEQMODEColumn)
            Columns.Add(_WÄHRBEZ_VALUEQMODEColumn)

        End Sub

#End Region

    End Class
End Namespace
