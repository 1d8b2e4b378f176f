' Builds the column layout of the APDF model view by mapping fields of nine source tables, already
' held in the inherited _tables lookup, onto typed ModelColumn objects. CreateColumns first
' resolves every table by its string key. It then creates one ModelColumn per field, stores it in
' a backing field declared elsewhere in the partial class, and adds it to the inherited Columns
' collection. Each column carries a model name of the form table key, underscore, field name, plus
' a source column from the resolved table, an optional value converter, a default value and an
' empty filter set. The tables must be registered in _tables under the exact keys used here before
' this override runs.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Collections.Generic
Imports ObroFen.Interfaces
Imports ObroFen.ValueConverter


Namespace BaseTypes.PS.APDF

Partial Public Class APDFView
  Inherits ObroFen.Data.Specialized.ModelView


  ''' <summary>
  ''' Fills in the column set for this view from the tables in _tables, reading nothing else.
  ''' Nothing here clears Columns first; the 66 Add calls go to whatever Columns already holds.
  ''' </summary>
  Protected Overrides Sub CreateColumns()

    ' One local per source table; the declared types decide which strongly typed column
    ' properties, such as APDFTYPColumn on APDFTable, can be read below. The two APDFST01View
    ' types are table classes nested in another view that this view reuses.
    Dim T1 As APDFTable
    Dim T2 As APDFST01View.APDFST01Table
    Dim T4 As APDFST01View.LFLDPKEYTable
    Dim T5 As APDXCONTEXTTable
    Dim T6 As BASECONTEXTTable
    Dim T8 As COREFUNCTIONTable
    Dim T9 As ICONTable
    Dim T10 As LISTPKEYTable
    Dim T11 As QERYTable

    ' All nine tables are resolved up front by key, and the entry stored under each key has to be
    ' usable as the declared table type of its local. Each key string also matches the prefix of
    ' the model names built from that table: key "APDF" gives "APDF_CAPTION", and key "LFLDPKEY"
    ' gives "LFLDPKEY_VALUE". Changing a key therefore breaks that correspondence unless the model
    ' names change with it.
    T1 = Me._tables.Value("APDF")
    T2 = Me._tables.Value("APDFST01")
    T4 = Me._tables.Value("LFLDPKEY")
    T5 = Me._tables.Value("APDXCONTEXT")
    T6 = Me._tables.Value("BASECONTEXT")
    T8 = Me._tables.Value("COREFUNCTION")
    T9 = Me._tables.Value("ICON")
    T10 = Me._tables.Value("LISTPKEY")
    T11 = Me._tables.Value("QERY")

    ' Argument pattern used for every column: model name, source column, converter, default value,
    ' filters. For same-typed Integer columns the converter is Nothing cast to IValueConverter(Of
    ' Integer, Integer), so the argument keeps the parameter's type while supplying no converter
    ' object, and the default is 0.
    Me._APDF_APDFTYPColumn = New ModelColumn(Of Integer, Integer)("APDF_APDFTYP", T1.APDFTYPColumn, CType(Nothing, IValueConverter(Of Integer, Integer)), 0, New ModelColumnFilter() {})
    Me.Columns.Add(Me._APDF_APDFTYPColumn)

    ' String columns pass Nothing as the default value argument, where numeric columns pass a zero
    ' of their own type.
    Me._APDF_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("APDF_BEZEICHNUNG", T1.BEZEICHNUNGColumn, CType(Nothing, IValueConverter(Of String, String)), Nothing, New ModelColumnFilter() {})
    Me.Columns.Add(Me._APDF_BEZEICHNUNGColumn)

    Me._APDF_CAPTIONColumn = New ModelColumn(Of String, String)("APDF_CAPTION", T1.CAPTIONColumn, CType(Nothing, IValueConverter(Of String, String)), Nothing, New ModelColumnFilter() {})
    Me.Columns.Add(Me._APDF_CAPTIONColumn)

    Me._APDF_COPYMODEColumn = New ModelColumn(Of Integer, Integer)("APDF_COPYMODE", T1.COPYMODEColumn, CType(Nothing, IValueConverter(Of Integer, Integer)), 0, New ModelColumnFilter() {})
    Me.Columns.Add(Me._APDF_COPYMODEColumn)

    Me._APDF_DOMAINRESTRICTIONColumn = New ModelColumn(Of Integer, Integer)("APDF_DOMAINRESTRICTION", T1.DOMAINRESTRICTIONColumn, CType(Nothing, IValueConverter(Of Integer, Integer)), 0, New ModelColumnFilter() {})
    Me.Columns.Add(Me._APDF_DOMAINRESTRICTIONColumn)

    Me._APDF_FUNCTIONNAMEColumn = New ModelColumn(Of String, String)("APDF_FUNCTIONNAME", T1.FUNCTIONNAMEColumn, CType(Nothing, IValueConverter(Of String, String)), Nothing, New ModelColumnFilter() {})
    Me.Columns.Add(Me._APDF_FUNCTIONNAMEColumn)

    ' ICONINDEX and ICONSOURCE are the only Double columns, so their default is the Double literal
    ' 0.0. A plain 0 would be an Integer literal that Visual Basic widens to Double.
    Me._APDF_ICONINDEXColumn = New ModelColumn(Of Double, Double)("APDF_ICONINDEX", T1.ICONINDEXColumn, CType(Nothing, IValueConverter(Of Double, Double)), 0.0, New ModelColumnFilter() {})
    Me.Columns.Add(Me._APDF_ICONINDEXColumn)

    Me._APDF_ICONSOURCEColumn = New ModelColumn(Of Double, Double)("APDF_ICONSOURCE", T1.ICONSOURCEColumn, CType(Nothing, IValueConverter(Of Double, Double)), 0.0, New ModelColumnFilter() {})
    Me.Columns.Add(Me._APDF_ICONSOURCEColumn)

    ' LARGEICON is one of only two columns whose model type differs from the stored type. The type
    ' arguments are (Of Boolean, Integer), and an Int32BooleanConverter typed as
    ' IValueConverter(Of Integer, Boolean) bridges the Integer source field and the Boolean model
    ' value, with False as default. The interface lists Integer first while ModelColumn lists
    ' Boolean first; new columns of this kind need the same two orders.
    Me._APDF_LARGEICONColumn = New ModelColumn(Of Boolean, Integer)("APDF_LARGEICON", T1.LARGEICONColumn, CType(New Int32BooleanConverter(), IValueConverter(Of Integer, Boolean)), False, New ModelColumnFilter() {})
    Me.Columns.Add(Me._APDF_LARGEICONColumn)

    Me._APDF_LISTFILTERColumn = New ModelColumn(Of String, String)("APDF_LISTFILTER", T1.LISTFILTERColumn, CType(Nothing, IValueConverter(Of String, String)), Nothing, New ModelColumnFilter() {})
    Me.Columns.Add(Me._APDF_LISTFILTERColumn)

    ' LOADTYPE follows the same Integer-to-Boolean pattern as LARGEICON, and each of the two
    ' columns gets its own converter instance.
    Me._APDF_LOADTYPEColumn = New ModelColumn(Of Boolean, Integer)("APDF_LOADTYPE", T1.LOADTYPEColumn, CType(New Int32BooleanConverter(), IValueConverter(Of Integer, Boolean)), False, New ModelColumnFilter() {})
    Me.Columns.Add(Me._APDF_LOADTYPEColumn)

    ' PKEY, like the other APDF text fields, is a same-typed String column with no converter; only
    ' the type arguments and default differ between the String, Integer and Double columns of this
    ' table.
    Me._APDF_PKEYColumn = New ModelColumn(Of String, String)("APDF_PKEY", T1.PKEYColumn, CType(Nothing, IValueConverter(Of String, String)), Nothing, New ModelColumnFilter() {})
    Me.Columns.Add(Me._APDF_PKEYColumn)

    Me._APDF_PRECONDITIONColumn = New ModelColumn(Of String, String)("APDF_PRECONDITION", T1.PRECONDITIONColumn, CType(Nothing, IValueConverter(Of String, String)), Nothing, New ModelColumnFilter() {})
    Me.Columns.Add(Me._APDF_PRECONDITIONColumn)

    Me._APDF_PRIOColumn = New ModelColumn(Of Integer, Integer)("APDF_PRIO", T1.PRIOColumn, CType(Nothing, IValueConverter(Of Integer, Integer)), 0, New ModelColumnFilter() {})
    Me.Columns.Add(Me._APDF_PRIOColumn)

    Me._APDF_QMODEColumn = New ModelColumn(Of String, String)("APDF_QMODE", T1.QMODEColumn, CType(Nothing, IValueConverter(Of String, String)), Nothing, New ModelColumnFilter() {})
    Me.Columns.Add(Me._APDF_QMODEColumn)

    Me._APDF_TARGETFILTERColumn = New ModelColumn(Of String, String)("APDF_TARGETFILTER", T1.TARGETFILTERColumn, CType(Nothing, IValueConverter(Of String, String)), Nothing, New ModelColumnFilter() {})
    Me.Columns.Add(Me._APDF_TARGETFILTERColumn)

    ' From here the source columns come from the two APDFST01View nested tables. IDX and
    ' LFLDPARAMS come from T2, then the twelve LFLDPKEY columns come from T4, each under its own
    ' key prefix rather than the APDF one.
    Me._APDFST01_IDXColumn = New ModelColumn(Of Integer, Integer)("APDFST01_IDX", T2.IDXColumn, CType(Nothing, IValueConverter(Of Integer, Integer)), 0, New ModelColumnFilter() {})
    Me.Columns.Add(Me._APDFST01_IDXColumn)

    Me._APDFST01_LFLDPARAMSColumn = New ModelColumn(Of String, String)("APDFST01_LFLDPARAMS", T2.LFLDPARAMSColumn, CType(Nothing, IValueConverter(Of String, String)), Nothing, New ModelColumnFilter() {})
    Me.Columns.Add(Me._APDFST01_LFLDPARAMSColumn)

    ' LFLDPKEY supplies the widest field set of the lookup tables: VALUE, VALUE1 through VALUE7,
    ' then VALUEDB, VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE. All of them are String, with no
    ' converter and a Nothing default.
    Me._LFLDPKEY_VALUEColumn = New ModelColumn(Of String, String)("LFLDPKEY_VALUE", T4.VALUEColumn, CType(Nothing, IValueConverter(Of String, String)), Nothing, New ModelColumnFilter() {})
    Me.Columns.Add(Me._LFLDPKEY_VALUEColumn)

    Me._LFLDPKEY_VALUE1Column = New ModelColumn(Of String, String)("LFLDPKEY_VALUE1", T4.VALUE1Column, CType(Nothing, IValueConverter(Of String, String)), Nothing, New ModelColumnFilter() {})
    Me.Columns.Add(Me._LFLDPKEY_VALUE1Column)

    Me._LFLDPKEY_VALUE2Column = New ModelColumn(Of String, String)("LFLDPKEY_VALUE2", T4.VALUE2Column, CType(Nothing, IValueConverter(Of String, String)), Nothing, New ModelColumnFilter() {})
    Me.Columns.Add(Me._LFLDPKEY_VALUE2Column)

    Me._LFLDPKEY_VALUE3Column = New ModelColumn(Of String, String)("LFLDPKEY_VALUE3", T4.VALUE3Column, CType(Nothing, IValueConverter(Of String, String)), Nothing, New ModelColumnFilter() {})
    Me.Columns.Add(Me._LFLDPKEY_VALUE3Column)

    Me._LFLDPKEY_VALUE4Column = New ModelColumn(Of String, String)("LFLDPKEY_VALUE4", T4.VALUE4Column, CType(Nothing, IValueConverter(Of String, String)), Nothing, New ModelColumnFilter() {})
    Me.Columns.Add(Me._LFLDPKEY_VALUE4Column)

    Me._LFLDPKEY_VALUE5Column = New ModelColumn(Of String, String)("LFLDPKEY_VALUE5", T4.VALUE5Column, CType(Nothing, IValueConverter(Of String, String)), Nothing, New ModelColumnFilter() {})
    Me.Columns.Add(Me._LFLDPKEY_VALUE5Column)

    Me._LFLDPKEY_VALUE6Column = New ModelColumn(Of String, String)("LFLDPKEY_VALUE6", T4.VALUE6Column, CType(Nothing, IValueConverter(Of String, String)), Nothing, New ModelColumnFilter() {})
    Me.Columns.Add(Me._LFLDPKEY_VALUE6Column)

    Me._LFLDPKEY_VALUE7Column = New ModelColumn(Of String, String)("LFLDPKEY_VALUE7", T4.VALUE7Column, CType(Nothing, IValueConverter(Of String, String)), Nothing, New ModelColumnFilter() {})
    Me.Columns.Add(Me._LFLDPKEY_VALUE7Column)

    Me._LFLDPKEY_VALUEDBColumn = New ModelColumn(Of String, String)("LFLDPKEY_VALUEDB", T4.VALUEDBColumn, CType(Nothing, IValueConverter(Of String, String)), Nothing, New ModelColumnFilter() {})
    Me.Columns.Add(Me._LFLDPKEY_VALUEDBColumn)

    Me._LFLDPKEY_VALUEFICColumn = New ModelColumn(Of String, String)("LFLDPKEY_VALUEFIC", T4.VALUEFICColumn, CType(Nothing, IValueConverter(Of String, String)), Nothing, New ModelColumnFilter() {})
    Me.Columns.Add(Me._LFLDPKEY_VALUEFICColumn)

    Me._LFLDPKEY_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("LFLDPKEY_VALUEINFOCONDPARAM", T4.VALUEINFOCONDPARAMColumn, CType(Nothing, IValueConverter(Of String, String)), Nothing, New ModelColumnFilter() {})
    Me.Columns.Add(Me._LFLDPKEY_VALUEINFOCONDPARAMColumn)

    Me._LFLDPKEY_VALUEQMODEColumn = New ModelColumn(Of String, String)("LFLDPKEY_VALUEQMODE", T4.VALUEQMODEColumn, CType(Nothing, IValueConverter(Of String, String)), Nothing, New ModelColumnFilter() {})
    Me.Columns.Add(Me._LFLDPKEY_VALUEQMODEColumn)

    ' Every table from here on (APDXCONTEXT, BASECONTEXT, COREFUNCTION, ICON, LISTPKEY, QERY)
    ' contributes VALUE, VALUEDB, VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE, as LFLDPKEY does.
    ' They differ only in how many numbered VALUEn fields they add; APDXCONTEXT adds VALUE1 and
    ' VALUE2, for seven columns.
    Me._APDXCONTEXT_VALUEColumn = New ModelColumn(Of String, String)("APDXCONTEXT_VALUE", T5.VALUEColumn, CType(Nothing, IValueConverter(Of String, String)), Nothing, New ModelColumnFilter() {})
    Me.Columns.Add(Me._APDXCONTEXT_VALUEColumn)

    Me._APDXCONTEXT_VALUE1Column = New ModelColumn(Of String, String)("APDXCONTEXT_VALUE1", T5.VALUE1Column, CType(Nothing, IValueConverter(Of String, String)), Nothing, New ModelColumnFilter() {})
    Me.Columns.Add(Me._APDXCONTEXT_VALUE1Column)

    Me._APDXCONTEXT_VALUE2Column = New ModelColumn(Of String, String)("APDXCONTEXT_VALUE2", T5.VALUE2Column, CType(Nothing, IValueConverter(Of String, String)), Nothing, New ModelColumnFilter() {})
    Me.Columns.Add(Me._APDXCONTEXT_VALUE2Column)

    Me._APDXCONTEXT_VALUEDBColumn = New ModelColumn(Of String, String)("APDXCONTEXT_VALUEDB", T5.VALUEDBColumn, CType(Nothing, IValueConverter(Of String, String)), Nothing, New ModelColumnFilter() {})
    Me.Columns.Add(Me._APDXCONTEXT_VALUEDBColumn)

    Me._APDXCONTEXT_VALUEFICColumn = New ModelColumn(Of String, String)("APDXCONTEXT_VALUEFIC", T5.VALUEFICColumn, CType(Nothing, IValueConverter(Of String, String)), Nothing, New ModelColumnFilter() {})
    Me.Columns.Add(Me._APDXCONTEXT_VALUEFICColumn)

    Me._APDXCONTEXT_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("APDXCONTEXT_VALUEINFOCONDPARAM", T5.VALUEINFOCONDPARAMColumn, CType(Nothing, IValueConverter(Of String, String)), Nothing, New ModelColumnFilter() {})
    Me.Columns.Add(Me._APDXCONTEXT_VALUEINFOCONDPARAMColumn)

    Me._APDXCONTEXT_VALUEQMODEColumn = New ModelColumn(Of String, String)("APDXCONTEXT_VALUEQMODE", T5.VALUEQMODEColumn, CType(Nothing, IValueConverter(Of String, String)), Nothing, New ModelColumnFilter() {})
    Me.Columns.Add(Me._APDXCONTEXT_VALUEQMODEColumn)

    ' BASECONTEXT mirrors APDXCONTEXT field for field, seven columns in the same order, with its
    ' own prefix and T6 as source.
    Me._BASECONTEXT_VALUEColumn = New ModelColumn(Of String, String)("BASECONTEXT_VALUE", T6.VALUEColumn, CType(Nothing, IValueConverter(Of String, String)), Nothing, New ModelColumnFilter() {})
    Me.Columns.Add(Me._BASECONTEXT_VALUEColumn)

    Me._BASECONTEXT_VALUE1Column = New ModelColumn(Of String, String)("BASECONTEXT_VALUE1", T6.VALUE1Column, CType(Nothing, IValueConverter(Of String, String)), Nothing, New ModelColumnFilter() {})
    Me.Columns.Add(Me._BASECONTEXT_VALUE1Column)

    Me._BASECONTEXT_VALUE2Column = New ModelColumn(Of String, String)("BASECONTEXT_VALUE2", T6.VALUE2Column, CType(Nothing, IValueConverter(Of String, String)), Nothing, New ModelColumnFilter() {})
    Me.Columns.Add(Me._BASECONTEXT_VALUE2Column)

    Me._BASECONTEXT_VALUEDBColumn = New ModelColumn(Of String, String)("BASECONTEXT_VALUEDB", T6.VALUEDBColumn, CType(Nothing, IValueConverter(Of String, String)), Nothing, New ModelColumnFilter() {})
    Me.Columns.Add(Me._BASECONTEXT_VALUEDBColumn)

    Me._BASECONTEXT_VALUEFICColumn = New ModelColumn(Of String, String)("BASECONTEXT_VALUEFIC", T6.VALUEFICColumn, CType(Nothing, IValueConverter(Of String, String)), Nothing, New ModelColumnFilter() {})
    Me.Columns.Add(Me._BASECONTEXT_VALUEFICColumn)

    Me._BASECONTEXT_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BASECONTEXT_VALUEINFOCONDPARAM", T6.VALUEINFOCONDPARAMColumn, CType(Nothing, IValueConverter(Of String, String)), Nothing, New ModelColumnFilter() {})
    Me.Columns.Add(Me._BASECONTEXT_VALUEINFOCONDPARAMColumn)

    Me._BASECONTEXT_VALUEQMODEColumn = New ModelColumn(Of String, String)("BASECONTEXT_VALUEQMODE", T6.VALUEQMODEColumn, CType(Nothing, IValueConverter(Of String, String)), Nothing, New ModelColumnFilter() {})
    Me.Columns.Add(Me._BASECONTEXT_VALUEQMODEColumn)

    ' COREFUNCTION has no numbered VALUEn fields, so it yields just the five shared columns.
    Me._COREFUNCTION_VALUEColumn = New ModelColumn(Of String, String)("COREFUNCTION_VALUE", T8.VALUEColumn, CType(Nothing, IValueConverter(Of String, String)), Nothing, New ModelColumnFilter() {})
    Me.Columns.Add(Me._COREFUNCTION_VALUEColumn)

    Me._COREFUNCTION_VALUEDBColumn = New ModelColumn(Of String, String)("COREFUNCTION_VALUEDB", T8.VALUEDBColumn, CType(Nothing, IValueConverter(Of String, String)), Nothing, New ModelColumnFilter() {})
    Me.Columns.Add(Me._COREFUNCTION_VALUEDBColumn)

    Me._COREFUNCTION_VALUEFICColumn = New ModelColumn(Of String, String)("COREFUNCTION_VALUEFIC", T8.VALUEFICColumn, CType(Nothing, IValueConverter(Of String, String)), Nothing, New ModelColumnFilter() {})
    Me.Columns.Add(Me._COREFUNCTION_VALUEFICColumn)

    Me._COREFUNCTION_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("COREFUNCTION_VALUEINFOCONDPARAM", T8.VALUEINFOCONDPARAMColumn, CType(Nothing, IValueConverter(Of String, String)), Nothing, New ModelColumnFilter() {})
    Me.Columns.Add(Me._COREFUNCTION_VALUEINFOCONDPARAMColumn)

    Me._COREFUNCTION_VALUEQMODEColumn = New ModelColumn(Of String, String)("COREFUNCTION_VALUEQMODE", T8.VALUEQMODEColumn, CType(Nothing, IValueConverter(Of String, String)), Nothing, New ModelColumnFilter() {})
    Me.Columns.Add(Me._COREFUNCTION_VALUEQMODEColumn)

    ' ICON adds only VALUE1 to the shared five, for six columns. Its model names start with ICON_,
    ' so they stay distinct from APDF_ICONINDEX and APDF_ICONSOURCE, which are Double columns read
    ' from the APDF table itself.
    Me._ICON_VALUEColumn = New ModelColumn(Of String, String)("ICON_VALUE", T9.VALUEColumn, CType(Nothing, IValueConverter(Of String, String)), Nothing, New ModelColumnFilter() {})
    Me.Columns.Add(Me._ICON_VALUEColumn)

    Me._ICON_VALUE1Column = New ModelColumn(Of String, String)("ICON_VALUE1", T9.VALUE1Column, CType(Nothing, IValueConverter(Of String, String)), Nothing, New ModelColumnFilter() {})
    Me.Columns.Add(Me._ICON_VALUE1Column)

    Me._ICON_VALUEDBColumn = New ModelColumn(Of String, String)("ICON_VALUEDB", T9.VALUEDBColumn, CType(Nothing, IValueConverter(Of String, String)), Nothing, New ModelColumnFilter() {})
    Me.Columns.Add(Me._ICON_VALUEDBColumn)

    Me._ICON_VALUEFICColumn = New ModelColumn(Of String, String)("ICON_VALUEFIC", T9.VALUEFICColumn, CType(Nothing, IValueConverter(Of String, String)), Nothing, New ModelColumnFilter() {})
    Me.Columns.Add(Me._ICON_VALUEFICColumn)

    Me._ICON_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ICON_VALUEINFOCONDPARAM", T9.VALUEINFOCONDPARAMColumn, CType(Nothing, IValueConverter(Of String, String)), Nothing, New ModelColumnFilter() {})
    Me.Columns.Add(Me._ICON_VALUEINFOCONDPARAMColumn)

    Me._ICON_VALUEQMODEColumn = New ModelColumn(Of String, String)("ICON_VALUEQMODE", T9.VALUEQMODEColumn, CType(Nothing, IValueConverter(Of String, String)), Nothing, New ModelColumnFilter() {})
    Me.Columns.Add(Me._ICON_VALUEQMODEColumn)

    ' LISTPKEY, like COREFUNCTION, contributes only the five shared columns.
    Me._LISTPKEY_VALUEColumn = New ModelColumn(Of String, String)("LISTPKEY_VALUE", T10.VALUEColumn, CType(Nothing, IValueConverter(Of String, String)), Nothing, New ModelColumnFilter() {})
    Me.Columns.Add(Me._LISTPKEY_VALUEColumn)

    Me._LISTPKEY_VALUEDBColumn = New ModelColumn(Of String, String)("LISTPKEY_VALUEDB", T10.VALUEDBColumn, CType(Nothing, IValueConverter(Of String, String)), Nothing, New ModelColumnFilter() {})
    Me.Columns.Add(Me._LISTPKEY_VALUEDBColumn)

    Me._LISTPKEY_VALUEFICColumn = New ModelColumn(Of String, String)("LISTPKEY_VALUEFIC", T10.VALUEFICColumn, CType(Nothing, IValueConverter(Of String, String)), Nothing, New ModelColumnFilter() {})
    Me.Columns.Add(Me._LISTPKEY_VALUEFICColumn)

    Me._LISTPKEY_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("LISTPKEY_VALUEINFOCONDPARAM", T10.VALUEINFOCONDPARAMColumn, CType(Nothing, IValueConverter(Of String, String)), Nothing, New ModelColumnFilter() {})
    Me.Columns.Add(Me._LISTPKEY_VALUEINFOCONDPARAMColumn)

    Me._LISTPKEY_VALUEQMODEColumn = New ModelColumn(Of String, String)("LISTPKEY_VALUEQMODE", T10.VALUEQMODEColumn, CType(Nothing, IValueConverter(Of String, String)), Nothing, New ModelColumnFilter() {})
    Me.Columns.Add(Me._LISTPKEY_VALUEQMODEColumn)

    ' QERY has the same shape as ICON: VALUE, VALUE1 and the four suffixed fields, taken from T11.
    Me._QERY_VALUEColumn = New ModelColumn(Of String, String)("QERY_VALUE", T11.VALUEColumn, CType(Nothing, IValueConverter(Of String, String)), Nothing, New ModelColumnFilter() {})
    Me.Columns.Add(Me._QERY_VALUEColumn)

    Me._QERY_VALUE1Column = New ModelColumn(Of String, String)("QERY_VALUE1", T11.VALUE1Column, CType(Nothing, IValueConverter(Of String, String)), Nothing, New ModelColumnFilter() {})
    Me.Columns.Add(Me._QERY_VALUE1Column)

    Me._QERY_VALUEDBColumn = New ModelColumn(Of String, String)("QERY_VALUEDB", T11.VALUEDBColumn, CType(Nothing, IValueConverter(Of String, String)), Nothing, New ModelColumnFilter() {})
    Me.Columns.Add(Me._QERY_VALUEDBColumn)

    Me._QERY_VALUEFICColumn = New ModelColumn(Of String, String)("QERY_VALUEFIC", T11.VALUEFICColumn, CType(Nothing, IValueConverter(Of String, String)), Nothing, New ModelColumnFilter() {})
    Me.Columns.Add(Me._QERY_VALUEFICColumn)

    Me._QERY_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("QERY_VALUEINFOCONDPARAM", T11.VALUEINFOCONDPARAMColumn, CType(Nothing, IValueConverter(Of String, String)), Nothing, New ModelColumnFilter() {})
    Me.Columns.Add(Me._QERY_VALUEINFOCONDPARAMColumn)

    ' Last column added. Every column this method adds has a String, Integer, Double or Boolean
    ' model type, and all 66 carry an empty ModelColumnFilter array.
    Me._QERY_VALUEQMODEColumn = New ModelColumn(Of String, String)("QERY_VALUEQMODE", T11.VALUEQMODEColumn, CType(Nothing, IValueConverter(Of String, String)), Nothing, New ModelColumnFilter() {})
    Me.Columns.Add(Me._QERY_VALUEQMODEColumn)

  End Sub

End Class

End Namespace
