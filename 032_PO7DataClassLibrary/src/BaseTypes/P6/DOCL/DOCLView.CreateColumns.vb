' Builds the column set of a model view that joins one main table with four lookup tables. The
' view places 69 typed columns side by side, each one mapped to a column of its source table.
' CreateColumns fetches each source table by name from the inherited Tables collection. For each
' source column it creates a ModelColumn, stores it in a backing field for typed access and adds
' it to the inherited Columns collection. Every view column name is the source table's key, an
' underscore and the source column's name, so same-named source columns from different tables stay
' distinct.
Imports PO7DataClassLibrary.BaseTypes.Abstract.P6.DOCL
Imports ObroFen.Collections.Generic
Imports ObroFen.Data
Imports ObroFen.Data.Sources
Imports ObroFen.Data.Generic
Imports ObroFen.Q
Imports PO7DataClassLibrary.FilterUtils.Base
Imports PO7DataClassLibrary.BaseTypes.Abstract.P6
Imports System.Runtime.CompilerServices
Imports ObroFen.Data.Specialized
Imports PO7DataClassLibrary.BaseTypes.P6.SO
Imports PO7DataClassLibrary.BaseTypes.P6.SO.LB3Value
Imports PO7DataClassLibrary.BaseTypes.P6.VO
Imports PO7DataClassLibrary.BaseTypes.P6.PG

Namespace BaseTypes.P6.DOCL
    Partial Public Class DOCLView
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' Overrides the base view's column-building step. The tables named below must already be
        ''' in Tables when this runs, because every column is bound directly to a column object of a
        ''' fetched table. Each field is assigned before its Columns.Add call, so the field and the
        ''' collection end up holding the same ModelColumn instance. The columns go into Columns in
        ''' the exact order of the Add calls: the 28 DOCL columns, then 5 CASCPKEY, 7 REFCONTEXT, 28
        ''' REFTRAIT and 1 USERDATZUIDBER.
        ''' </summary>
        Protected Overrides Sub CreateColumns()

            ' Each lookup uses a fixed string key, and the result is assigned to a typed table
            ' variable so that its typed column properties can be reached. If an entry is of
            ' another type, the assignment fails. If a lookup yields Nothing, the first column
            ' access on that variable below fails instead.
            Dim docltab As DOCLTable = Tables("DOCL")
            Dim cascpkeytab As CASCPKEYTable = Tables("CASCPKEY")
            Dim refcontexttab As REFCONTEXTTable = Tables("REFCONTEXT")
            Dim reftraittab As REFTRAITTable = Tables("REFTRAIT")
            Dim userdatzuidbertab As USERDATZUIDBERTable = Tables("USERDATZUIDBER")

            ' Both type arguments of every ModelColumn are the same type, which matches the value
            ' type of the source column. Here an Integer source column becomes an Integer view
            ' column. The view name "DOCL_ABSBOTTOM" is the table key "DOCL" plus the source
            ' property name "ABSBOTTOMColumn" without its "Column" suffix. The DOCL columns are
            ' added in alphabetical order of their names.
            _DOCL_ABSBOTTOMColumn = New ModelColumn(Of Integer, Integer)("DOCL_ABSBOTTOM", docltab.ABSBOTTOMColumn)
            Columns.Add(_DOCL_ABSBOTTOMColumn)
            _DOCL_ABSTOPColumn = New ModelColumn(Of Integer, Integer)("DOCL_ABSTOP", docltab.ABSTOPColumn)
            Columns.Add(_DOCL_ABSTOPColumn)
            _DOCL_CLASSColumn = New ModelColumn(Of String, String)("DOCL_CLASS", docltab.CLASSColumn)
            Columns.Add(_DOCL_CLASSColumn)
            _DOCL_CNTXORFREEColumn = New ModelColumn(Of Integer, Integer)("DOCL_CNTXORFREE", docltab.CNTXORFREEColumn)
            Columns.Add(_DOCL_CNTXORFREEColumn)
            _DOCL_CUTMETHODColumn = New ModelColumn(Of String, String)("DOCL_CUTMETHOD", docltab.CUTMETHODColumn)
            Columns.Add(_DOCL_CUTMETHODColumn)
            _DOCL_CUTNGRAMLENGTHColumn = New ModelColumn(Of Integer, Integer)("DOCL_CUTNGRAMLENGTH", docltab.CUTNGRAMLENGTHColumn)
            Columns.Add(_DOCL_CUTNGRAMLENGTHColumn)
            ' These four DOCL columns are the only ones in the view typed as DateTime. Code that
            ' reads them through their fields gets DateTime values without a conversion.
            _DOCL_DATUMÄN1Column = New ModelColumn(Of DateTime, DateTime)("DOCL_DATUMÄN1", docltab.DATUMÄN1Column)
            Columns.Add(_DOCL_DATUMÄN1Column)
            _DOCL_DATUMÄN2Column = New ModelColumn(Of DateTime, DateTime)("DOCL_DATUMÄN2", docltab.DATUMÄN2Column)
            Columns.Add(_DOCL_DATUMÄN2Column)
            _DOCL_DATUMÄN3Column = New ModelColumn(Of DateTime, DateTime)("DOCL_DATUMÄN3", docltab.DATUMÄN3Column)
            Columns.Add(_DOCL_DATUMÄN3Column)
            _DOCL_DATUMZUColumn = New ModelColumn(Of DateTime, DateTime)("DOCL_DATUMZU", docltab.DATUMZUColumn)
            Columns.Add(_DOCL_DATUMZUColumn)
            _DOCL_DESCRIPTIONColumn = New ModelColumn(Of String, String)("DOCL_DESCRIPTION", docltab.DESCRIPTIONColumn)
            Columns.Add(_DOCL_DESCRIPTIONColumn)
            _DOCL_FREEDESCColumn = New ModelColumn(Of String, String)("DOCL_FREEDESC", docltab.FREEDESCColumn)
            Columns.Add(_DOCL_FREEDESCColumn)
            ' This column is typed Integer, not Boolean, so readers get a number rather than a
            ' true/false value.
            _DOCL_ISTRAINEDColumn = New ModelColumn(Of Integer, Integer)("DOCL_ISTRAINED", docltab.ISTRAINEDColumn)
            Columns.Add(_DOCL_ISTRAINEDColumn)
            _DOCL_MODELColumn = New ModelColumn(Of String, String)("DOCL_MODEL", docltab.MODELColumn)
            Columns.Add(_DOCL_MODELColumn)
            _DOCL_NAMEColumn = New ModelColumn(Of String, String)("DOCL_NAME", docltab.NAMEColumn)
            Columns.Add(_DOCL_NAMEColumn)
            _DOCL_PAGESColumn = New ModelColumn(Of String, String)("DOCL_PAGES", docltab.PAGESColumn)
            Columns.Add(_DOCL_PAGESColumn)
            ' The DOCL key column is typed String like most text fields. Nothing here marks it as
            ' a key or treats it differently from the other columns in the view.
            _DOCL_PKEYColumn = New ModelColumn(Of String, String)("DOCL_PKEY", docltab.PKEYColumn)
            Columns.Add(_DOCL_PKEYColumn)
            _DOCL_REFTRAITVZDFIDColumn = New ModelColumn(Of String, String)("DOCL_REFTRAITVZDFID", docltab.REFTRAITVZDFIDColumn)
            Columns.Add(_DOCL_REFTRAITVZDFIDColumn)
            ' RELBOTTOM and RELTOP are the only Decimal columns, while ABSBOTTOM and ABSTOP above
            ' are Integer. Changing one pair's type therefore does not carry over to the other.
            _DOCL_RELBOTTOMColumn = New ModelColumn(Of Decimal, Decimal)("DOCL_RELBOTTOM", docltab.RELBOTTOMColumn)
            Columns.Add(_DOCL_RELBOTTOMColumn)
            _DOCL_RELTOPColumn = New ModelColumn(Of Decimal, Decimal)("DOCL_RELTOP", docltab.RELTOPColumn)
            Columns.Add(_DOCL_RELTOPColumn)
            _DOCL_SCHEMAColumn = New ModelColumn(Of String, String)("DOCL_SCHEMA", docltab.SCHEMAColumn)
            Columns.Add(_DOCL_SCHEMAColumn)
            _DOCL_STATUSColumn = New ModelColumn(Of String, String)("DOCL_STATUS", docltab.STATUSColumn)
            Columns.Add(_DOCL_STATUSColumn)
            ' USBABSCUT and USBRELCUT are both Integer, even though the relative bounds above use
            ' Decimal.
            _DOCL_USBABSCUTColumn = New ModelColumn(Of Integer, Integer)("DOCL_USBABSCUT", docltab.USBABSCUTColumn)
            Columns.Add(_DOCL_USBABSCUTColumn)
            _DOCL_USBRELCUTColumn = New ModelColumn(Of Integer, Integer)("DOCL_USBRELCUT", docltab.USBRELCUTColumn)
            Columns.Add(_DOCL_USBRELCUTColumn)
            _DOCL_USERÄN1Column = New ModelColumn(Of String, String)("DOCL_USERÄN1", docltab.USERÄN1Column)
            Columns.Add(_DOCL_USERÄN1Column)
            _DOCL_USERÄN2Column = New ModelColumn(Of String, String)("DOCL_USERÄN2", docltab.USERÄN2Column)
            Columns.Add(_DOCL_USERÄN2Column)
            _DOCL_USERÄN3Column = New ModelColumn(Of String, String)("DOCL_USERÄN3", docltab.USERÄN3Column)
            Columns.Add(_DOCL_USERÄN3Column)
            _DOCL_USERZUColumn = New ModelColumn(Of String, String)("DOCL_USERZU", docltab.USERZUColumn)
            Columns.Add(_DOCL_USERZUColumn)




            ' CASCPKEY and REFCONTEXT both have source columns named VALUE, VALUEDB, VALUEFIC,
            ' VALUEINFOCONDPARAM and VALUEQMODE. Without the table prefix, "CASCPKEY_VALUE" and
            ' "REFCONTEXT_VALUE" would both be "VALUE". Every column after this point is
            ' String-typed.
            _CASCPKEY_VALUEColumn = New ModelColumn(Of String, String)("CASCPKEY_VALUE", cascpkeytab.VALUEColumn)
            Columns.Add(_CASCPKEY_VALUEColumn)
            _CASCPKEY_VALUEDBColumn = New ModelColumn(Of String, String)("CASCPKEY_VALUEDB", cascpkeytab.VALUEDBColumn)
            Columns.Add(_CASCPKEY_VALUEDBColumn)
            _CASCPKEY_VALUEFICColumn = New ModelColumn(Of String, String)("CASCPKEY_VALUEFIC", cascpkeytab.VALUEFICColumn)
            Columns.Add(_CASCPKEY_VALUEFICColumn)
            _CASCPKEY_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("CASCPKEY_VALUEINFOCONDPARAM", cascpkeytab.VALUEINFOCONDPARAMColumn)
            Columns.Add(_CASCPKEY_VALUEINFOCONDPARAMColumn)
            _CASCPKEY_VALUEQMODEColumn = New ModelColumn(Of String, String)("CASCPKEY_VALUEQMODE", cascpkeytab.VALUEQMODEColumn)
            Columns.Add(_CASCPKEY_VALUEQMODEColumn)
            ' REFCONTEXT repeats the CASCPKEY suffix set and adds VALUE1 and VALUE2, giving 7
            ' columns to CASCPKEY's 5.
            _REFCONTEXT_VALUEColumn = New ModelColumn(Of String, String)("REFCONTEXT_VALUE", refcontexttab.VALUEColumn)
            Columns.Add(_REFCONTEXT_VALUEColumn)
            _REFCONTEXT_VALUE1Column = New ModelColumn(Of String, String)("REFCONTEXT_VALUE1", refcontexttab.VALUE1Column)
            Columns.Add(_REFCONTEXT_VALUE1Column)
            _REFCONTEXT_VALUE2Column = New ModelColumn(Of String, String)("REFCONTEXT_VALUE2", refcontexttab.VALUE2Column)
            Columns.Add(_REFCONTEXT_VALUE2Column)
            _REFCONTEXT_VALUEDBColumn = New ModelColumn(Of String, String)("REFCONTEXT_VALUEDB", refcontexttab.VALUEDBColumn)
            Columns.Add(_REFCONTEXT_VALUEDBColumn)
            _REFCONTEXT_VALUEFICColumn = New ModelColumn(Of String, String)("REFCONTEXT_VALUEFIC", refcontexttab.VALUEFICColumn)
            Columns.Add(_REFCONTEXT_VALUEFICColumn)
            _REFCONTEXT_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("REFCONTEXT_VALUEINFOCONDPARAM", refcontexttab.VALUEINFOCONDPARAMColumn)
            Columns.Add(_REFCONTEXT_VALUEINFOCONDPARAMColumn)
            _REFCONTEXT_VALUEQMODEColumn = New ModelColumn(Of String, String)("REFCONTEXT_VALUEQMODE", refcontexttab.VALUEQMODEColumn)
            Columns.Add(_REFCONTEXT_VALUEQMODEColumn)



            ' The REFTRAIT VALUE columns follow string sort order, not numeric order. The sequence
            ' runs VALUE, VALUE1, VALUE10 through VALUE19, then VALUE2, VALUE20 through VALUE23,
            ' then VALUE3 through VALUE9. Anything that relies on the position of a column in
            ' Columns has to use this order.
            _REFTRAIT_VALUEColumn = New ModelColumn(Of String, String)("REFTRAIT_VALUE", reftraittab.VALUEColumn)
            Columns.Add(_REFTRAIT_VALUEColumn)
            _REFTRAIT_VALUE1Column = New ModelColumn(Of String, String)("REFTRAIT_VALUE1", reftraittab.VALUE1Column)
            Columns.Add(_REFTRAIT_VALUE1Column)
            _REFTRAIT_VALUE10Column = New ModelColumn(Of String, String)("REFTRAIT_VALUE10", reftraittab.VALUE10Column)
            Columns.Add(_REFTRAIT_VALUE10Column)
            _REFTRAIT_VALUE11Column = New ModelColumn(Of String, String)("REFTRAIT_VALUE11", reftraittab.VALUE11Column)
            Columns.Add(_REFTRAIT_VALUE11Column)
            _REFTRAIT_VALUE12Column = New ModelColumn(Of String, String)("REFTRAIT_VALUE12", reftraittab.VALUE12Column)
            Columns.Add(_REFTRAIT_VALUE12Column)
            _REFTRAIT_VALUE13Column = New ModelColumn(Of String, String)("REFTRAIT_VALUE13", reftraittab.VALUE13Column)
            Columns.Add(_REFTRAIT_VALUE13Column)
            _REFTRAIT_VALUE14Column = New ModelColumn(Of String, String)("REFTRAIT_VALUE14", reftraittab.VALUE14Column)
            Columns.Add(_REFTRAIT_VALUE14Column)
            _REFTRAIT_VALUE15Column = New ModelColumn(Of String, String)("REFTRAIT_VALUE15", reftraittab.VALUE15Column)
            Columns.Add(_REFTRAIT_VALUE15Column)
            _REFTRAIT_VALUE16Column = New ModelColumn(Of String, String)("REFTRAIT_VALUE16", reftraittab.VALUE16Column)
            Columns.Add(_REFTRAIT_VALUE16Column)
            _REFTRAIT_VALUE17Column = New ModelColumn(Of String, String)("REFTRAIT_VALUE17", reftraittab.VALUE17Column)
            Columns.Add(_REFTRAIT_VALUE17Column)
            _REFTRAIT_VALUE18Column = New ModelColumn(Of String, String)("REFTRAIT_VALUE18", reftraittab.VALUE18Column)
            Columns.Add(_REFTRAIT_VALUE18Column)
            _REFTRAIT_VALUE19Column = New ModelColumn(Of String, String)("REFTRAIT_VALUE19", reftraittab.VALUE19Column)
            Columns.Add(_REFTRAIT_VALUE19Column)
            ' VALUE2 comes after VALUE19 because, in string order, the character "2" sorts after
            ' "1". This places VALUE2 thirteenth among the numbered REFTRAIT columns, not second.
            _REFTRAIT_VALUE2Column = New ModelColumn(Of String, String)("REFTRAIT_VALUE2", reftraittab.VALUE2Column)
            Columns.Add(_REFTRAIT_VALUE2Column)
            _REFTRAIT_VALUE20Column = New ModelColumn(Of String, String)("REFTRAIT_VALUE20", reftraittab.VALUE20Column)
            Columns.Add(_REFTRAIT_VALUE20Column)
            _REFTRAIT_VALUE21Column = New ModelColumn(Of String, String)("REFTRAIT_VALUE21", reftraittab.VALUE21Column)
            Columns.Add(_REFTRAIT_VALUE21Column)
            _REFTRAIT_VALUE22Column = New ModelColumn(Of String, String)("REFTRAIT_VALUE22", reftraittab.VALUE22Column)
            Columns.Add(_REFTRAIT_VALUE22Column)
            _REFTRAIT_VALUE23Column = New ModelColumn(Of String, String)("REFTRAIT_VALUE23", reftraittab.VALUE23Column)
            Columns.Add(_REFTRAIT_VALUE23Column)
            ' The single-digit columns VALUE3 to VALUE9 close the numbered run. They come after
            ' all of the 20s for the same string-order reason.
            _REFTRAIT_VALUE3Column = New ModelColumn(Of String, String)("REFTRAIT_VALUE3", reftraittab.VALUE3Column)
            Columns.Add(_REFTRAIT_VALUE3Column)
            _REFTRAIT_VALUE4Column = New ModelColumn(Of String, String)("REFTRAIT_VALUE4", reftraittab.VALUE4Column)
            Columns.Add(_REFTRAIT_VALUE4Column)
            _REFTRAIT_VALUE5Column = New ModelColumn(Of String, String)("REFTRAIT_VALUE5", reftraittab.VALUE5Column)
            Columns.Add(_REFTRAIT_VALUE5Column)
            _REFTRAIT_VALUE6Column = New ModelColumn(Of String, String)("REFTRAIT_VALUE6", reftraittab.VALUE6Column)
            Columns.Add(_REFTRAIT_VALUE6Column)
            _REFTRAIT_VALUE7Column = New ModelColumn(Of String, String)("REFTRAIT_VALUE7", reftraittab.VALUE7Column)
            Columns.Add(_REFTRAIT_VALUE7Column)
            _REFTRAIT_VALUE8Column = New ModelColumn(Of String, String)("REFTRAIT_VALUE8", reftraittab.VALUE8Column)
            Columns.Add(_REFTRAIT_VALUE8Column)
            _REFTRAIT_VALUE9Column = New ModelColumn(Of String, String)("REFTRAIT_VALUE9", reftraittab.VALUE9Column)
            Columns.Add(_REFTRAIT_VALUE9Column)
            ' The four suffix columns end REFTRAIT in the same relative order as in CASCPKEY and
            ' REFCONTEXT. This gives REFTRAIT 28 columns: VALUE, VALUE1 to VALUE23, and these
            ' four.
            _REFTRAIT_VALUEDBColumn = New ModelColumn(Of String, String)("REFTRAIT_VALUEDB", reftraittab.VALUEDBColumn)
            Columns.Add(_REFTRAIT_VALUEDBColumn)
            _REFTRAIT_VALUEFICColumn = New ModelColumn(Of String, String)("REFTRAIT_VALUEFIC", reftraittab.VALUEFICColumn)
            Columns.Add(_REFTRAIT_VALUEFICColumn)
            _REFTRAIT_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("REFTRAIT_VALUEINFOCONDPARAM", reftraittab.VALUEINFOCONDPARAMColumn)
            Columns.Add(_REFTRAIT_VALUEINFOCONDPARAMColumn)
            _REFTRAIT_VALUEQMODEColumn = New ModelColumn(Of String, String)("REFTRAIT_VALUEQMODE", reftraittab.VALUEQMODEColumn)
            Columns.Add(_REFTRAIT_VALUEQMODEColumn)


            ' USERDATZUIDBER adds only its VALUE column. It is the last column added, and its
            ' prefix keeps it apart from the other VALUE columns.
            _USERDATZUIDBER_VALUEColumn = New ModelColumn(Of String, String)("USERDATZUIDBER_VALUE", userdatzuidbertab.VALUEColumn)
            Columns.Add(_USERDATZUIDBER_VALUEColumn)


        End Sub


    End Class
End Namespace
