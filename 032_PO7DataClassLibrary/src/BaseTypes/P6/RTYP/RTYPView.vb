' CreateColumns builds the column set of a view that combines fields of the RTYP table with value
' fields taken from six other tables. It first pulls each source table out of the _tables lookup
' by its key and casts it to its typed table class. It then creates one ModelColumn per source
' field, stores it in its backing field and hands the same instance to Columns.Add, so the backing
' field and the Columns entry are one object. RTYP contributes 24 columns and each of the other
' six tables contributes the same five text fields, 54 columns in all. The read-only properties at
' the end only return those backing fields, so they depend on CreateColumns having run first.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Collections

Namespace BaseTypes.P6.RTYP
Partial Public Class RTYPView
    Inherits ObroFen.Data.Specialized.ModelView

#Region "Members of type ModelColumn"

'***************************************************************************************************
'Modelcolumns of view RTYPView                                                                       
'***************************************************************************************************

    Protected Overrides Sub CreateColumns()

        'For each table from which the view takes records a local variable is needed
         
        Dim RTYP As RTYPTable = CType(_tables.Value("RTYP"), RTYPTable)
        ' These six lookups work like the RTYP one above. CType throws InvalidCastException if a
        ' stored entry is not of the named table class. If a lookup yields Nothing, CType passes
        ' Nothing through, and the failure only surfaces as a NullReferenceException at the first
        ' column that reads a member of that variable.
        Dim AUFBREGSL As AUFBREGSLTable = CType(_tables.Value("AUFBREGSL"), AUFBREGSLTable)
        Dim BSTEXT As BSTEXTTable = CType(_tables.Value("BSTEXT"), BSTEXTTable)
        Dim BSTEXTNACH As BSTEXTNACHTable = CType(_tables.Value("BSTEXTNACH"), BSTEXTNACHTable)
        Dim BSTEXTRGKO As BSTEXTRGKOTable = CType(_tables.Value("BSTEXTRGKO"), BSTEXTRGKOTable)
        Dim FORMBRIEF As FORMBRIEFTable = CType(_tables.Value("FORMBRIEF"), FORMBRIEFTable)
        Dim RGSTATUS As RGSTATUSTable = CType(_tables.Value("RGSTATUS"), RGSTATUSTable)

        ' Every column name is the table key, an underscore, then the field name. For example
        ' "RTYP_ABFR" is the key "RTYP" plus "_" plus "ABFR", bound to RTYP.ABFRColumn. Renaming a
        ' source field therefore means changing both the string and the member reference. All 54
        ' names in this method are distinct. Both type arguments are always the same type here,
        ' and the two trailing arguments are Nothing for every column.
        _RTYP_ABFRColumn = New ModelColumn(Of String, String)("RTYP_ABFR", RTYP.ABFRColumn, Nothing, Nothing)
        Columns.Add(_RTYP_ABFRColumn)
        ' Int32 columns like this one must match the type of the typed table member they wrap.
        ' Changing only one side means this line no longer compiles or binds to a column of
        ' another type.
        _RTYP_ABRZTDLGColumn = New ModelColumn(Of Int32, Int32)("RTYP_ABRZTDLG", RTYP.ABRZTDLGColumn, Nothing, Nothing)
        Columns.Add(_RTYP_ABRZTDLGColumn)
        _RTYP_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("RTYP_BEZEICHNUNG", RTYP.BEZEICHNUNGColumn, Nothing, Nothing)
        Columns.Add(_RTYP_BEZEICHNUNGColumn)
        ' The four DateTime columns are DATUMÄN1 to DATUMÄN3 and DATUMZU. They follow the same
        ' pattern, and only the type arguments differ from the text columns.
        _RTYP_DATUMÄN1Column = New ModelColumn(Of DateTime, DateTime)("RTYP_DATUMÄN1", RTYP.DATUMÄN1Column, Nothing, Nothing)
        Columns.Add(_RTYP_DATUMÄN1Column)
        _RTYP_DATUMÄN2Column = New ModelColumn(Of DateTime, DateTime)("RTYP_DATUMÄN2", RTYP.DATUMÄN2Column, Nothing, Nothing)
        Columns.Add(_RTYP_DATUMÄN2Column)
        _RTYP_DATUMÄN3Column = New ModelColumn(Of DateTime, DateTime)("RTYP_DATUMÄN3", RTYP.DATUMÄN3Column, Nothing, Nothing)
        Columns.Add(_RTYP_DATUMÄN3Column)
        _RTYP_DATUMZUColumn = New ModelColumn(Of DateTime, DateTime)("RTYP_DATUMZU", RTYP.DATUMZUColumn, Nothing, Nothing)
        Columns.Add(_RTYP_DATUMZUColumn)
        _RTYP_DELNULLPOSColumn = New ModelColumn(Of Int32, Int32)("RTYP_DELNULLPOS", RTYP.DELNULLPOSColumn, Nothing, Nothing)
        Columns.Add(_RTYP_DELNULLPOSColumn)
        _RTYP_DLGRGBEARBColumn = New ModelColumn(Of Int32, Int32)("RTYP_DLGRGBEARB", RTYP.DLGRGBEARBColumn, Nothing, Nothing)
        Columns.Add(_RTYP_DLGRGBEARBColumn)
        _RTYP_DLGRGKOPFColumn = New ModelColumn(Of Int32, Int32)("RTYP_DLGRGKOPF", RTYP.DLGRGKOPFColumn, Nothing, Nothing)
        Columns.Add(_RTYP_DLGRGKOPFColumn)
        _RTYP_DLGTXTAUSGAColumn = New ModelColumn(Of Int32, Int32)("RTYP_DLGTXTAUSGA", RTYP.DLGTXTAUSGAColumn, Nothing, Nothing)
        Columns.Add(_RTYP_DLGTXTAUSGAColumn)
        _RTYP_HINBEAColumn = New ModelColumn(Of String, String)("RTYP_HINBEA", RTYP.HINBEAColumn, Nothing, Nothing)
        Columns.Add(_RTYP_HINBEAColumn)
        _RTYP_ISTKNDCDRGColumn = New ModelColumn(Of Int32, Int32)("RTYP_ISTKNDCDRG", RTYP.ISTKNDCDRGColumn, Nothing, Nothing)
        Columns.Add(_RTYP_ISTKNDCDRGColumn)
        _RTYP_ISTTAXColumn = New ModelColumn(Of Int32, Int32)("RTYP_ISTTAX", RTYP.ISTTAXColumn, Nothing, Nothing)
        Columns.Add(_RTYP_ISTTAXColumn)
        _RTYP_NURLKOSColumn = New ModelColumn(Of Int32, Int32)("RTYP_NURLKOS", RTYP.NURLKOSColumn, Nothing, Nothing)
        Columns.Add(_RTYP_NURLKOSColumn)
        ' RTYP_PKEY is an ordinary String column in this method. Nothing here treats it
        ' differently from the other RTYP fields.
        _RTYP_PKEYColumn = New ModelColumn(Of String, String)("RTYP_PKEY", RTYP.PKEYColumn, Nothing, Nothing)
        Columns.Add(_RTYP_PKEYColumn)
        _RTYP_RGKOPIERENColumn = New ModelColumn(Of Int32, Int32)("RTYP_RGKOPIEREN", RTYP.RGKOPIERENColumn, Nothing, Nothing)
        Columns.Add(_RTYP_RGKOPIERENColumn)
        ' The USERÄN1 to USERÄN3 and USERZU columns are String. They mirror the DateTime group
        ' above field for field.
        _RTYP_USERÄN1Column = New ModelColumn(Of String, String)("RTYP_USERÄN1", RTYP.USERÄN1Column, Nothing, Nothing)
        Columns.Add(_RTYP_USERÄN1Column)
        _RTYP_USERÄN2Column = New ModelColumn(Of String, String)("RTYP_USERÄN2", RTYP.USERÄN2Column, Nothing, Nothing)
        Columns.Add(_RTYP_USERÄN2Column)
        _RTYP_USERÄN3Column = New ModelColumn(Of String, String)("RTYP_USERÄN3", RTYP.USERÄN3Column, Nothing, Nothing)
        Columns.Add(_RTYP_USERÄN3Column)
        _RTYP_USERZUColumn = New ModelColumn(Of String, String)("RTYP_USERZU", RTYP.USERZUColumn, Nothing, Nothing)
        Columns.Add(_RTYP_USERZUColumn)
        ' WFLTABID is String, while WFLTABKWE and WFLTABMON below are Int32. The types are not
        ' uniform within this name group, so each one must be checked against its table member
        ' when editing.
        _RTYP_WFLTABIDColumn = New ModelColumn(Of String, String)("RTYP_WFLTABID", RTYP.WFLTABIDColumn, Nothing, Nothing)
        Columns.Add(_RTYP_WFLTABIDColumn)
        _RTYP_WFLTABKWEColumn = New ModelColumn(Of Int32, Int32)("RTYP_WFLTABKWE", RTYP.WFLTABKWEColumn, Nothing, Nothing)
        Columns.Add(_RTYP_WFLTABKWEColumn)
        _RTYP_WFLTABMONColumn = New ModelColumn(Of Int32, Int32)("RTYP_WFLTABMON", RTYP.WFLTABMONColumn, Nothing, Nothing)
        Columns.Add(_RTYP_WFLTABMONColumn)
        ' From here on the columns come from the joined tables. Each table gives the same five
        ' String fields, VALUE, VALUEDB, VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE. The table
        ' key prefix is the only thing that keeps these names apart, so a new table with this
        ' shape needs its own prefix.
        _AUFBREGSL_VALUEColumn = New ModelColumn(Of String, String)("AUFBREGSL_VALUE", AUFBREGSL.VALUEColumn, Nothing, Nothing)
        Columns.Add(_AUFBREGSL_VALUEColumn)
        _AUFBREGSL_VALUEDBColumn = New ModelColumn(Of String, String)("AUFBREGSL_VALUEDB", AUFBREGSL.VALUEDBColumn, Nothing, Nothing)
        Columns.Add(_AUFBREGSL_VALUEDBColumn)
        _AUFBREGSL_VALUEFICColumn = New ModelColumn(Of String, String)("AUFBREGSL_VALUEFIC", AUFBREGSL.VALUEFICColumn, Nothing, Nothing)
        Columns.Add(_AUFBREGSL_VALUEFICColumn)
        _AUFBREGSL_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("AUFBREGSL_VALUEINFOCONDPARAM", AUFBREGSL.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        Columns.Add(_AUFBREGSL_VALUEINFOCONDPARAMColumn)
        _AUFBREGSL_VALUEQMODEColumn = New ModelColumn(Of String, String)("AUFBREGSL_VALUEQMODE", AUFBREGSL.VALUEQMODEColumn, Nothing, Nothing)
        Columns.Add(_AUFBREGSL_VALUEQMODEColumn)
        ' BSTEXT block: the same five fields as AUFBREGSL, read from the BSTEXT variable cast at
        ' the top of the method.
        _BSTEXT_VALUEColumn = New ModelColumn(Of String, String)("BSTEXT_VALUE", BSTEXT.VALUEColumn, Nothing, Nothing)
        Columns.Add(_BSTEXT_VALUEColumn)
        _BSTEXT_VALUEDBColumn = New ModelColumn(Of String, String)("BSTEXT_VALUEDB", BSTEXT.VALUEDBColumn, Nothing, Nothing)
        Columns.Add(_BSTEXT_VALUEDBColumn)
        _BSTEXT_VALUEFICColumn = New ModelColumn(Of String, String)("BSTEXT_VALUEFIC", BSTEXT.VALUEFICColumn, Nothing, Nothing)
        Columns.Add(_BSTEXT_VALUEFICColumn)
        _BSTEXT_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BSTEXT_VALUEINFOCONDPARAM", BSTEXT.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        Columns.Add(_BSTEXT_VALUEINFOCONDPARAMColumn)
        _BSTEXT_VALUEQMODEColumn = New ModelColumn(Of String, String)("BSTEXT_VALUEQMODE", BSTEXT.VALUEQMODEColumn, Nothing, Nothing)
        Columns.Add(_BSTEXT_VALUEQMODEColumn)
        ' BSTEXTNACH block: same five-field shape, bound through the BSTEXTNACH variable.
        _BSTEXTNACH_VALUEColumn = New ModelColumn(Of String, String)("BSTEXTNACH_VALUE", BSTEXTNACH.VALUEColumn, Nothing, Nothing)
        Columns.Add(_BSTEXTNACH_VALUEColumn)
        _BSTEXTNACH_VALUEDBColumn = New ModelColumn(Of String, String)("BSTEXTNACH_VALUEDB", BSTEXTNACH.VALUEDBColumn, Nothing, Nothing)
        Columns.Add(_BSTEXTNACH_VALUEDBColumn)
        _BSTEXTNACH_VALUEFICColumn = New ModelColumn(Of String, String)("BSTEXTNACH_VALUEFIC", BSTEXTNACH.VALUEFICColumn, Nothing, Nothing)
        Columns.Add(_BSTEXTNACH_VALUEFICColumn)
        _BSTEXTNACH_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BSTEXTNACH_VALUEINFOCONDPARAM", BSTEXTNACH.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        Columns.Add(_BSTEXTNACH_VALUEINFOCONDPARAMColumn)
        _BSTEXTNACH_VALUEQMODEColumn = New ModelColumn(Of String, String)("BSTEXTNACH_VALUEQMODE", BSTEXTNACH.VALUEQMODEColumn, Nothing, Nothing)
        Columns.Add(_BSTEXTNACH_VALUEQMODEColumn)
        ' BSTEXTRGKO block: same five-field shape, bound through the BSTEXTRGKO variable.
        _BSTEXTRGKO_VALUEColumn = New ModelColumn(Of String, String)("BSTEXTRGKO_VALUE", BSTEXTRGKO.VALUEColumn, Nothing, Nothing)
        Columns.Add(_BSTEXTRGKO_VALUEColumn)
        _BSTEXTRGKO_VALUEDBColumn = New ModelColumn(Of String, String)("BSTEXTRGKO_VALUEDB", BSTEXTRGKO.VALUEDBColumn, Nothing, Nothing)
        Columns.Add(_BSTEXTRGKO_VALUEDBColumn)
        _BSTEXTRGKO_VALUEFICColumn = New ModelColumn(Of String, String)("BSTEXTRGKO_VALUEFIC", BSTEXTRGKO.VALUEFICColumn, Nothing, Nothing)
        Columns.Add(_BSTEXTRGKO_VALUEFICColumn)
        _BSTEXTRGKO_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BSTEXTRGKO_VALUEINFOCONDPARAM", BSTEXTRGKO.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        Columns.Add(_BSTEXTRGKO_VALUEINFOCONDPARAMColumn)
        _BSTEXTRGKO_VALUEQMODEColumn = New ModelColumn(Of String, String)("BSTEXTRGKO_VALUEQMODE", BSTEXTRGKO.VALUEQMODEColumn, Nothing, Nothing)
        Columns.Add(_BSTEXTRGKO_VALUEQMODEColumn)
        ' FORMBRIEF block: same five-field shape, bound through the FORMBRIEF variable.
        _FORMBRIEF_VALUEColumn = New ModelColumn(Of String, String)("FORMBRIEF_VALUE", FORMBRIEF.VALUEColumn, Nothing, Nothing)
        Columns.Add(_FORMBRIEF_VALUEColumn)
        _FORMBRIEF_VALUEDBColumn = New ModelColumn(Of String, String)("FORMBRIEF_VALUEDB", FORMBRIEF.VALUEDBColumn, Nothing, Nothing)
        Columns.Add(_FORMBRIEF_VALUEDBColumn)
        _FORMBRIEF_VALUEFICColumn = New ModelColumn(Of String, String)("FORMBRIEF_VALUEFIC", FORMBRIEF.VALUEFICColumn, Nothing, Nothing)
        Columns.Add(_FORMBRIEF_VALUEFICColumn)
        _FORMBRIEF_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("FORMBRIEF_VALUEINFOCONDPARAM", FORMBRIEF.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        Columns.Add(_FORMBRIEF_VALUEINFOCONDPARAMColumn)
        _FORMBRIEF_VALUEQMODEColumn = New ModelColumn(Of String, String)("FORMBRIEF_VALUEQMODE", FORMBRIEF.VALUEQMODEColumn, Nothing, Nothing)
        Columns.Add(_FORMBRIEF_VALUEQMODEColumn)
        ' RGSTATUS block: same five-field shape, and the last table the method reads.
        _RGSTATUS_VALUEColumn = New ModelColumn(Of String, String)("RGSTATUS_VALUE", RGSTATUS.VALUEColumn, Nothing, Nothing)
        Columns.Add(_RGSTATUS_VALUEColumn)
        _RGSTATUS_VALUEDBColumn = New ModelColumn(Of String, String)("RGSTATUS_VALUEDB", RGSTATUS.VALUEDBColumn, Nothing, Nothing)
        Columns.Add(_RGSTATUS_VALUEDBColumn)
        _RGSTATUS_VALUEFICColumn = New ModelColumn(Of String, String)("RGSTATUS_VALUEFIC", RGSTATUS.VALUEFICColumn, Nothing, Nothing)
        Columns.Add(_RGSTATUS_VALUEFICColumn)
        _RGSTATUS_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("RGSTATUS_VALUEINFOCONDPARAM", RGSTATUS.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        Columns.Add(_RGSTATUS_VALUEINFOCONDPARAMColumn)
        _RGSTATUS_VALUEQMODEColumn = New ModelColumn(Of String, String)("RGSTATUS_VALUEQMODE", RGSTATUS.VALUEQMODEColumn, Nothing, Nothing)
        ' The last Add of the method. Any column added later needs both a backing field assignment
        ' and its own Columns.Add call, or the property and Columns will disagree.
        Columns.Add(_RGSTATUS_VALUEQMODEColumn)

    End Sub

    ''' <summary>
    ''' Returns the instance created in CreateColumns without building anything. Before that method
    ''' runs, it returns whatever the backing field holds at that time.
    ''' </summary>
    Public ReadOnly Property RTYP_ABFRColumn As ModelColumn(Of String, String)
        Get
            Return _RTYP_ABFRColumn
        End Get
    End Property
    ''' <summary>
    ''' Same accessor pattern as above, typed Int32 to match RTYP.ABRZTDLGColumn. A property and its
    ''' backing field must share the generic arguments used when the column was created.
    ''' </summary>
    Public ReadOnly Property RTYP_ABRZTDLGColumn As ModelColumn(Of Int32, Int32)
        Get
            Return _RTYP_ABRZTDLGColumn
        End Get
    End Property
#End Region

End Class
End Namespace
