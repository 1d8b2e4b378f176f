' Builds the full column set of a model view that joins one main table, RGPOST02, with nine
' further tables. The CreateColumns override first reads every source table from the _tables
' member by its key. For each source column it then builds a ModelColumn named "<table
' key>_<column>", stores it in a matching backing field and appends it to the view's Columns
' collection. RGPOST02 supplies Decimal, Double and String columns, while every column from the
' other nine tables is a String. The order of the Add calls fixes the relative order of the
' columns in Columns.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Collections.Generic
Imports ObroFen.Interfaces

Namespace BaseTypes.P6.RGPO

    Partial Public Class RGPOST02View
        Inherits ObroFen.Data.Specialized.ModelView

#Region "  CreateColumns  "

        ''' <summary>
        ''' This method must run only after _tables holds all ten keys used below, because every
        ''' table is read before the first column is built. Each column is handled in two steps. The
        ''' new ModelColumn is first assigned to its Me._..._Column field, and that same instance is
        ''' then passed to Columns.Add, so the field and the collection entry refer to one object.
        ''' Nothing here clears Columns first, so each call appends another full set.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' The entry stored under "RGPOST02" is assigned to a variable of the nested
            ' RGPOST02Table type, so the stored entry has to be convertible to that type. The
            ' typed variable exposes per-column properties such as FAKTORColumn, which the
            ' ModelColumn constructors below take as their source.
            Dim RGPOST02_Table As RGPOST02View.RGPOST02Table = _tables.Value("RGPOST02")
            ' The other nine tables are fetched the same way. Each key matches the nested type
            ' name without its "Table" suffix, for example "ABRCODE" maps to ABRCODETable.
            Dim ABRCODE_Table As RGPOST02View.ABRCODETable = _tables.Value("ABRCODE")
            Dim BEAGRU_Table As RGPOST02View.BEAGRUTable = _tables.Value("BEAGRU")
            Dim BTRCODE_Table As RGPOST02View.BTRCODETable = _tables.Value("BTRCODE")
            Dim FREMDWSL_Table As RGPOST02View.FREMDWSLTable = _tables.Value("FREMDWSL")
            Dim IDCODE_Table As RGPOST02View.IDCODETable = _tables.Value("IDCODE")
            Dim KNDAKTIVCD_Table As RGPOST02View.KNDAKTIVCDTable = _tables.Value("KNDAKTIVCD")
            Dim KNDCODE_Table As RGPOST02View.KNDCODETable = _tables.Value("KNDCODE")
            Dim SECID_Table As RGPOST02View.SECIDTable = _tables.Value("SECID")
            Dim UIDBEA_Table As RGPOST02View.UIDBEATable = _tables.Value("UIDBEA")

            ' RGPOST02 columns.
            Me._RGPOST02_FAKTORColumn = New ModelColumn(Of Decimal, Decimal)("RGPOST02_FAKTOR", RGPOST02_Table.FAKTORColumn)
            ' Worked naming example: the view name "RGPOST02_FAKTOR" is the table key "RGPOST02",
            ' an underscore, and the source property FAKTORColumn without its "Column" suffix. The
            ' field name is that view name with a leading underscore and "Column" appended. Here
            ' both type arguments of ModelColumn are Decimal, and in every column this method
            ' creates the two type arguments are the same.
            Me.Columns.Add(Me._RGPOST02_FAKTORColumn)

            Me._RGPOST02_FREMDWBTRColumn = New ModelColumn(Of Decimal, Decimal)("RGPOST02_FREMDWBTR", RGPOST02_Table.FREMDWBTRColumn)
            Me.Columns.Add(Me._RGPOST02_FREMDWBTRColumn)

            Me._RGPOST02_OPWBTRColumn = New ModelColumn(Of Decimal, Decimal)("RGPOST02_OPWBTR", RGPOST02_Table.OPWBTRColumn)
            Me.Columns.Add(Me._RGPOST02_OPWBTRColumn)

            ' WKURSNACHEURO and WKURSVONEURO below are the only Double columns, while the
            ' neighbouring WFAKTOR columns stay Decimal. Code that reads these pairs therefore
            ' deals with two numeric types.
            Me._RGPOST02_WKURSNACHEUROColumn = New ModelColumn(Of Double, Double)("RGPOST02_WKURSNACHEURO", RGPOST02_Table.WKURSNACHEUROColumn)
            Me.Columns.Add(Me._RGPOST02_WKURSNACHEUROColumn)

            Me._RGPOST02_WFAKTORNACHEUROColumn = New ModelColumn(Of Decimal, Decimal)("RGPOST02_WFAKTORNACHEURO", RGPOST02_Table.WFAKTORNACHEUROColumn)
            Me.Columns.Add(Me._RGPOST02_WFAKTORNACHEUROColumn)

            Me._RGPOST02_WKURSVONEUROColumn = New ModelColumn(Of Double, Double)("RGPOST02_WKURSVONEURO", RGPOST02_Table.WKURSVONEUROColumn)
            Me.Columns.Add(Me._RGPOST02_WKURSVONEUROColumn)

            Me._RGPOST02_WFAKTORVONEUROColumn = New ModelColumn(Of Decimal, Decimal)("RGPOST02_WFAKTORVONEURO", RGPOST02_Table.WFAKTORVONEUROColumn)
            Me.Columns.Add(Me._RGPOST02_WFAKTORVONEUROColumn)

            Me._RGPOST02_AUSLFKTColumn = New ModelColumn(Of Decimal, Decimal)("RGPOST02_AUSLFKT", RGPOST02_Table.AUSLFKTColumn)
            Me.Columns.Add(Me._RGPOST02_AUSLFKTColumn)

            Me._RGPOST02_RABATTColumn = New ModelColumn(Of Decimal, Decimal)("RGPOST02_RABATT", RGPOST02_Table.RABATTColumn)
            Me.Columns.Add(Me._RGPOST02_RABATTColumn)

            ' PREISST is the only String column among the RGPOST02 columns, and all the others are
            ' numeric.
            Me._RGPOST02_PREISSTColumn = New ModelColumn(Of String, String)("RGPOST02_PREISST", RGPOST02_Table.PREISSTColumn)
            Me.Columns.Add(Me._RGPOST02_PREISSTColumn)

            ' RGWBTR is the eleventh and last RGPOST02 column added. Every column added after it
            ' comes from one of the other nine tables.
            Me._RGPOST02_RGWBTRColumn = New ModelColumn(Of Decimal, Decimal)("RGPOST02_RGWBTR", RGPOST02_Table.RGWBTRColumn)
            Me.Columns.Add(Me._RGPOST02_RGWBTRColumn)

            ' ABRCODE table columns.
            Me._ABRCODE_VALUEColumn = New ModelColumn(Of String, String)("ABRCODE_VALUE", ABRCODE_Table.VALUEColumn)
            ' Each of the nine further tables contributes the same family of String columns,
            ' always in this order: VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB.
            ' The table key serves as the name prefix, which keeps "ABRCODE_VALUE" and
            ' "BEAGRU_VALUE" distinct. ABRCODE_VALUE is the twelfth column this method adds.
            Me.Columns.Add(Me._ABRCODE_VALUEColumn)

            Me._ABRCODE_VALUEFICColumn = New ModelColumn(Of String, String)("ABRCODE_VALUEFIC", ABRCODE_Table.VALUEFICColumn)
            Me.Columns.Add(Me._ABRCODE_VALUEFICColumn)

            Me._ABRCODE_VALUEQMODEColumn = New ModelColumn(Of String, String)("ABRCODE_VALUEQMODE", ABRCODE_Table.VALUEQMODEColumn)
            Me.Columns.Add(Me._ABRCODE_VALUEQMODEColumn)

            Me._ABRCODE_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ABRCODE_VALUEINFOCONDPARAM", ABRCODE_Table.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(Me._ABRCODE_VALUEINFOCONDPARAMColumn)

            Me._ABRCODE_VALUEDBColumn = New ModelColumn(Of String, String)("ABRCODE_VALUEDB", ABRCODE_Table.VALUEDBColumn)
            Me.Columns.Add(Me._ABRCODE_VALUEDBColumn)

            ' VALUE1 is added only for ABRCODE, BEAGRU and UIDBEA. In each case it is the sixth
            ' and last column of that table's block.
            Me._ABRCODE_VALUE1Column = New ModelColumn(Of String, String)("ABRCODE_VALUE1", ABRCODE_Table.VALUE1Column)
            Me.Columns.Add(Me._ABRCODE_VALUE1Column)

            ' BEAGRU table columns.
            Me._BEAGRU_VALUEColumn = New ModelColumn(Of String, String)("BEAGRU_VALUE", BEAGRU_Table.VALUEColumn)
            Me.Columns.Add(Me._BEAGRU_VALUEColumn)

            Me._BEAGRU_VALUEFICColumn = New ModelColumn(Of String, String)("BEAGRU_VALUEFIC", BEAGRU_Table.VALUEFICColumn)
            Me.Columns.Add(Me._BEAGRU_VALUEFICColumn)

            Me._BEAGRU_VALUEQMODEColumn = New ModelColumn(Of String, String)("BEAGRU_VALUEQMODE", BEAGRU_Table.VALUEQMODEColumn)
            Me.Columns.Add(Me._BEAGRU_VALUEQMODEColumn)

            Me._BEAGRU_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BEAGRU_VALUEINFOCONDPARAM", BEAGRU_Table.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(Me._BEAGRU_VALUEINFOCONDPARAMColumn)

            Me._BEAGRU_VALUEDBColumn = New ModelColumn(Of String, String)("BEAGRU_VALUEDB", BEAGRU_Table.VALUEDBColumn)
            Me.Columns.Add(Me._BEAGRU_VALUEDBColumn)

            Me._BEAGRU_VALUE1Column = New ModelColumn(Of String, String)("BEAGRU_VALUE1", BEAGRU_Table.VALUE1Column)
            Me.Columns.Add(Me._BEAGRU_VALUE1Column)

            ' BTRCODE table columns.
            Me._BTRCODE_VALUEColumn = New ModelColumn(Of String, String)("BTRCODE_VALUE", BTRCODE_Table.VALUEColumn)
            ' BTRCODE has five columns and no VALUE1. FREMDWSL, IDCODE, KNDAKTIVCD, KNDCODE and
            ' SECID follow the same five-column pattern.
            Me.Columns.Add(Me._BTRCODE_VALUEColumn)

            Me._BTRCODE_VALUEFICColumn = New ModelColumn(Of String, String)("BTRCODE_VALUEFIC", BTRCODE_Table.VALUEFICColumn)
            Me.Columns.Add(Me._BTRCODE_VALUEFICColumn)

            Me._BTRCODE_VALUEQMODEColumn = New ModelColumn(Of String, String)("BTRCODE_VALUEQMODE", BTRCODE_Table.VALUEQMODEColumn)
            Me.Columns.Add(Me._BTRCODE_VALUEQMODEColumn)

            Me._BTRCODE_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BTRCODE_VALUEINFOCONDPARAM", BTRCODE_Table.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(Me._BTRCODE_VALUEINFOCONDPARAMColumn)

            Me._BTRCODE_VALUEDBColumn = New ModelColumn(Of String, String)("BTRCODE_VALUEDB", BTRCODE_Table.VALUEDBColumn)
            Me.Columns.Add(Me._BTRCODE_VALUEDBColumn)

            ' FREMDWSL table columns.
            Me._FREMDWSL_VALUEColumn = New ModelColumn(Of String, String)("FREMDWSL_VALUE", FREMDWSL_Table.VALUEColumn)
            ' FREMDWSL_VALUE is the 29th column added, because 11 + 6 + 6 + 5 = 28 columns come
            ' before it.
            Me.Columns.Add(Me._FREMDWSL_VALUEColumn)

            Me._FREMDWSL_VALUEFICColumn = New ModelColumn(Of String, String)("FREMDWSL_VALUEFIC", FREMDWSL_Table.VALUEFICColumn)
            Me.Columns.Add(Me._FREMDWSL_VALUEFICColumn)

            Me._FREMDWSL_VALUEQMODEColumn = New ModelColumn(Of String, String)("FREMDWSL_VALUEQMODE", FREMDWSL_Table.VALUEQMODEColumn)
            Me.Columns.Add(Me._FREMDWSL_VALUEQMODEColumn)

            Me._FREMDWSL_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("FREMDWSL_VALUEINFOCONDPARAM", FREMDWSL_Table.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(Me._FREMDWSL_VALUEINFOCONDPARAMColumn)

            Me._FREMDWSL_VALUEDBColumn = New ModelColumn(Of String, String)("FREMDWSL_VALUEDB", FREMDWSL_Table.VALUEDBColumn)
            Me.Columns.Add(Me._FREMDWSL_VALUEDBColumn)

            ' IDCODE table columns.
            Me._IDCODE_VALUEColumn = New ModelColumn(Of String, String)("IDCODE_VALUE", IDCODE_Table.VALUEColumn)
            Me.Columns.Add(Me._IDCODE_VALUEColumn)

            Me._IDCODE_VALUEFICColumn = New ModelColumn(Of String, String)("IDCODE_VALUEFIC", IDCODE_Table.VALUEFICColumn)
            Me.Columns.Add(Me._IDCODE_VALUEFICColumn)

            Me._IDCODE_VALUEQMODEColumn = New ModelColumn(Of String, String)("IDCODE_VALUEQMODE", IDCODE_Table.VALUEQMODEColumn)
            Me.Columns.Add(Me._IDCODE_VALUEQMODEColumn)

            Me._IDCODE_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("IDCODE_VALUEINFOCONDPARAM", IDCODE_Table.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(Me._IDCODE_VALUEINFOCONDPARAMColumn)

            Me._IDCODE_VALUEDBColumn = New ModelColumn(Of String, String)("IDCODE_VALUEDB", IDCODE_Table.VALUEDBColumn)
            Me.Columns.Add(Me._IDCODE_VALUEDBColumn)

            ' KNDAKTIVCD table columns.
            Me._KNDAKTIVCD_VALUEColumn = New ModelColumn(Of String, String)("KNDAKTIVCD_VALUE", KNDAKTIVCD_Table.VALUEColumn)
            ' KNDAKTIVCD and KNDCODE are separate keys with separate tables, so their columns
            ' carry different prefixes even though both names start alike.
            Me.Columns.Add(Me._KNDAKTIVCD_VALUEColumn)

            Me._KNDAKTIVCD_VALUEFICColumn = New ModelColumn(Of String, String)("KNDAKTIVCD_VALUEFIC", KNDAKTIVCD_Table.VALUEFICColumn)
            Me.Columns.Add(Me._KNDAKTIVCD_VALUEFICColumn)

            Me._KNDAKTIVCD_VALUEQMODEColumn = New ModelColumn(Of String, String)("KNDAKTIVCD_VALUEQMODE", KNDAKTIVCD_Table.VALUEQMODEColumn)
            Me.Columns.Add(Me._KNDAKTIVCD_VALUEQMODEColumn)

            Me._KNDAKTIVCD_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("KNDAKTIVCD_VALUEINFOCONDPARAM", KNDAKTIVCD_Table.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(Me._KNDAKTIVCD_VALUEINFOCONDPARAMColumn)

            Me._KNDAKTIVCD_VALUEDBColumn = New ModelColumn(Of String, String)("KNDAKTIVCD_VALUEDB", KNDAKTIVCD_Table.VALUEDBColumn)
            Me.Columns.Add(Me._KNDAKTIVCD_VALUEDBColumn)

            ' KNDCODE table columns.
            Me._KNDCODE_VALUEColumn = New ModelColumn(Of String, String)("KNDCODE_VALUE", KNDCODE_Table.VALUEColumn)
            Me.Columns.Add(Me._KNDCODE_VALUEColumn)

            Me._KNDCODE_VALUEFICColumn = New ModelColumn(Of String, String)("KNDCODE_VALUEFIC", KNDCODE_Table.VALUEFICColumn)
            Me.Columns.Add(Me._KNDCODE_VALUEFICColumn)

            Me._KNDCODE_VALUEQMODEColumn = New ModelColumn(Of String, String)("KNDCODE_VALUEQMODE", KNDCODE_Table.VALUEQMODEColumn)
            Me.Columns.Add(Me._KNDCODE_VALUEQMODEColumn)

            Me._KNDCODE_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("KNDCODE_VALUEINFOCONDPARAM", KNDCODE_Table.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(Me._KNDCODE_VALUEINFOCONDPARAMColumn)

            Me._KNDCODE_VALUEDBColumn = New ModelColumn(Of String, String)("KNDCODE_VALUEDB", KNDCODE_Table.VALUEDBColumn)
            Me.Columns.Add(Me._KNDCODE_VALUEDBColumn)

            ' SECID table columns.
            Me._SECID_VALUEColumn = New ModelColumn(Of String, String)("SECID_VALUE", SECID_Table.VALUEColumn)
            ' SECID_VALUE is the 49th column added, since the eight blocks before it hold 48
            ' columns.
            Me.Columns.Add(Me._SECID_VALUEColumn)

            Me._SECID_VALUEFICColumn = New ModelColumn(Of String, String)("SECID_VALUEFIC", SECID_Table.VALUEFICColumn)
            Me.Columns.Add(Me._SECID_VALUEFICColumn)

            Me._SECID_VALUEQMODEColumn = New ModelColumn(Of String, String)("SECID_VALUEQMODE", SECID_Table.VALUEQMODEColumn)
            Me.Columns.Add(Me._SECID_VALUEQMODEColumn)

            Me._SECID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("SECID_VALUEINFOCONDPARAM", SECID_Table.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(Me._SECID_VALUEINFOCONDPARAMColumn)

            Me._SECID_VALUEDBColumn = New ModelColumn(Of String, String)("SECID_VALUEDB", SECID_Table.VALUEDBColumn)
            Me.Columns.Add(Me._SECID_VALUEDBColumn)

            ' UIDBEA table columns.
            Me._UIDBEA_VALUEColumn = New ModelColumn(Of String, String)("UIDBEA_VALUE", UIDBEA_Table.VALUEColumn)
            ' UIDBEA is the last block and has six columns. Its VALUE column is the 54th added.
            Me.Columns.Add(Me._UIDBEA_VALUEColumn)

            Me._UIDBEA_VALUEFICColumn = New ModelColumn(Of String, String)("UIDBEA_VALUEFIC", UIDBEA_Table.VALUEFICColumn)
            Me.Columns.Add(Me._UIDBEA_VALUEFICColumn)

            Me._UIDBEA_VALUEQMODEColumn = New ModelColumn(Of String, String)("UIDBEA_VALUEQMODE", UIDBEA_Table.VALUEQMODEColumn)
            Me.Columns.Add(Me._UIDBEA_VALUEQMODEColumn)

            Me._UIDBEA_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("UIDBEA_VALUEINFOCONDPARAM", UIDBEA_Table.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(Me._UIDBEA_VALUEINFOCONDPARAMColumn)

            Me._UIDBEA_VALUEDBColumn = New ModelColumn(Of String, String)("UIDBEA_VALUEDB", UIDBEA_Table.VALUEDBColumn)
            Me.Columns.Add(Me._UIDBEA_VALUEDBColumn)

            Me._UIDBEA_VALUE1Column = New ModelColumn(Of String, String)("UIDBEA_VALUE1", UIDBEA_Table.VALUE1Column)
            ' This is the final Add, which brings the total added by this method to 59 columns.
            ' That is 11 from RGPOST02, six each from ABRCODE, BEAGRU and UIDBEA, and five from
            ' each of the other six tables.
            Me.Columns.Add(Me._UIDBEA_VALUE1Column)

        End Sub

#End Region '  CreateColumns  

    End Class


End Namespace
