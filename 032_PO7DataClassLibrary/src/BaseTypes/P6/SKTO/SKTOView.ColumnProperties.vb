Namespace BaseTypes.P6.SKTO
    Partial Public Class SKTOView
        Inherits ObroFen.Data.Specialized.ModelView


        ''' <summary>
        ''' Each SKTO_ property hands back its stored column object as it is. Nothing is built or
        ''' looked up on read, so repeated reads return whatever the field holds at that moment.
        ''' </summary>
        Public ReadOnly Property SKTO_BANKNAMColumn() As _
            ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
            Get
                ' Inside a Get, assigning to the property's own name sets the return value. It is
                ' not a recursive call to the property.
                SKTO_BANKNAMColumn = _SKTO_BANKNAMColumn
            End Get
        End Property
        ''' <summary>
        ''' System.DateTime here and Date in SKTOTable are the same type. Likewise, System.Int32 in
        ''' this view and Integer in the table are one type.
        ''' </summary>
        Public ReadOnly Property SKTO_BEBUBISColumn() As _
            ObroFen.Data.Generic.ModelColumn(Of System.DateTime, System.DateTime)
            Get
                ' BEBUBISColumn in SKTOTable is ModelColumn(Of Date), so the DateTime arguments
                ' here match it. BEBUBIS is the only date column outside the DATUMÄN/DATUMZU
                ' change-date group.
                SKTO_BEBUBISColumn = _SKTO_BEBUBISColumn
            End Get
        End Property
        ''' <summary>
        ''' Despite the DAT ending, this column is Int32, as are BESTDAT, BWADAT, GELDDAT, KSTDAT
        ''' and PABUDAT. Only BEBUBIS and the DATUM columns are DateTime, so no DAT column here can
        ''' be read as a date without converting it.
        ''' </summary>
        Public ReadOnly Property SKTO_BEMDATColumn() As _
            ObroFen.Data.Generic.ModelColumn(Of System.Int32, System.Int32)
            Get
                ' The matching table field BEMDATColumn is built as ModelColumn(Of Integer) with
                ' the name "BEMDAT". If this property were retyped to DateTime and that field were
                ' not, the view and the table would disagree on the same column.
                SKTO_BEMDATColumn = _SKTO_BEMDATColumn
            End Get
        End Property
        ''' <summary>
        ''' Paired with BEMERKUNGColumn in SKTOTable. The view adds the SKTO_ prefix to the property
        ''' name, while the table's name string stays the bare "BEMERKUNG".
        ''' </summary>
        Public ReadOnly Property SKTO_BEMERKUNGColumn() As _
            ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
            Get
                SKTO_BEMERKUNGColumn = _SKTO_BEMERKUNGColumn
            End Get
        End Property
        ''' <summary>
        ''' BERSTA is a String column in both layers. The table builds it 23rd, after KSTDAT and
        ''' before BEMDAT.
        ''' </summary>
        Public ReadOnly Property SKTO_BERSTAColumn() As _
            ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
            Get
                SKTO_BERSTAColumn = _SKTO_BERSTAColumn
            End Get
        End Property
        ''' <summary>
        ''' BESTDATColumn on the table side is the 11th column built and the first Integer one,
        ''' coming right after BEZEICHNUNG.
        ''' </summary>
        Public ReadOnly Property SKTO_BESTDATColumn() As _
            ObroFen.Data.Generic.ModelColumn(Of System.Int32, System.Int32)
            Get
                SKTO_BESTDATColumn = _SKTO_BESTDATColumn
            End Get
        End Property
        ''' <summary>
        ''' BEZEICHNUNG is the first column the table builds after the four date/user pairs. The
        ''' view exposes it as a String column.
        ''' </summary>
        Public ReadOnly Property SKTO_BEZEICHNUNGColumn() As _
            ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
            Get
                SKTO_BEZEICHNUNGColumn = _SKTO_BEZEICHNUNGColumn
            End Get
        End Property
        ''' <summary>
        ''' BLZ, KTOBA, IBAN and SWIFT are all plain strings. Nothing in this class checks their
        ''' format or length.
        ''' </summary>
        Public ReadOnly Property SKTO_BLZColumn() As _
            ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
            Get
                ' The table builds BLZ 16th, between KTOBA and BANKNAM. The view's alphabetical
                ' order puts BLZ ahead of both BWADAT and KTOBA.
                SKTO_BLZColumn = _SKTO_BLZColumn
            End Get
        End Property
        ''' <summary>
        ''' BWADAT is one of the twelve Int32 columns in this view. Its table field is built 26th,
        ''' directly after BEMERKUNG.
        ''' </summary>
        Public ReadOnly Property SKTO_BWADATColumn() As _
            ObroFen.Data.Generic.ModelColumn(Of System.Int32, System.Int32)
            Get
                SKTO_BWADATColumn = _SKTO_BWADATColumn
            End Get
        End Property
        ''' <summary>
        ''' DATEVAUTOMATIK is Int32 here and Integer in the table, where it is built 31st, just
        ''' before KSTOBL and IBAN.
        ''' </summary>
        Public ReadOnly Property SKTO_DATEVAUTOMATIKColumn() As _
            ObroFen.Data.Generic.ModelColumn(Of System.Int32, System.Int32)
            Get
                SKTO_DATEVAUTOMATIKColumn = _SKTO_DATEVAUTOMATIKColumn
            End Get
        End Property
        ''' <summary>
        ''' DATUMÄN1 to DATUMÄN3 go with USERÄN1 to USERÄN3 by index, and DATUMZU goes with USERZU.
        ''' SKTOTable declares and constructs them in those same date/user pairs, so a new slot
        ''' needs both halves in both places.
        ''' </summary>
        Public ReadOnly Property SKTO_DATUMÄN1Column() As _
            ObroFen.Data.Generic.ModelColumn(Of System.DateTime, System.DateTime)
            Get
                ' Slot 1 of the change-date group, partnered with SKTO_USERÄN1Column. In the
                ' table, DATUMÄN1Column is built second, right after PKEY.
                SKTO_DATUMÄN1Column = _SKTO_DATUMÄN1Column
            End Get
        End Property
        Public ReadOnly Property SKTO_DATUMÄN2Column() As _
            ObroFen.Data.Generic.ModelColumn(Of System.DateTime, System.DateTime)
            Get
                ' Slot 2. The table builds DATUMÄN2 fourth and USERÄN2 immediately after it.
                SKTO_DATUMÄN2Column = _SKTO_DATUMÄN2Column
            End Get
        End Property
        Public ReadOnly Property SKTO_DATUMÄN3Column() As _
            ObroFen.Data.Generic.ModelColumn(Of System.DateTime, System.DateTime)
            Get
                ' Slot 3 is the last numbered slot, and there is no DATUMÄN4 on either side. A
                ' fourth slot would need a date column and a user column in the view as well as in
                ' the table's field list and constructor.
                SKTO_DATUMÄN3Column = _SKTO_DATUMÄN3Column
            End Get
        End Property
        Public ReadOnly Property SKTO_DATUMZUColumn() As _
            ObroFen.Data.Generic.ModelColumn(Of System.DateTime, System.DateTime)
            Get
                ' Unlike the numbered slots, DATUMZU carries no digit. Its partner is
                ' SKTO_USERZUColumn, and the table builds this pair eighth and ninth.
                SKTO_DATUMZUColumn = _SKTO_DATUMZUColumn
            End Get
        End Property
        Public ReadOnly Property SKTO_GELDDATColumn() As _
            ObroFen.Data.Generic.ModelColumn(Of System.Int32, System.Int32)
            Get
                ' GELDDAT is typed Int32 like the other DAT columns. The table builds it 12th,
                ' directly after BESTDAT.
                SKTO_GELDDATColumn = _SKTO_GELDDATColumn
            End Get
        End Property
        Public ReadOnly Property SKTO_IBANColumn() As _
            ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
            Get
                ' IBAN is 16th of the 33 SKTO_ properties in the view's order, but it is the 33rd
                ' and last column that SKTOTable assigns before AddColumns.
                SKTO_IBANColumn = _SKTO_IBANColumn
            End Get
        End Property
        ''' <summary>
        ''' KREDIT is a String column, not a numeric one.
        ''' </summary>
        Public ReadOnly Property SKTO_KREDITColumn() As _
            ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
            Get
                ' The table side, KREDITColumn, is also ModelColumn(Of String). A caller that
                ' needs a number has to convert the text itself.
                SKTO_KREDITColumn = _SKTO_KREDITColumn
            End Get
        End Property
        Public ReadOnly Property SKTO_KSTDATColumn() As _
            ObroFen.Data.Generic.ModelColumn(Of System.Int32, System.Int32)
            Get
                ' KSTDAT is Int32 and sits 22nd in the table's build order, between STATUS and
                ' BERSTA.
                SKTO_KSTDATColumn = _SKTO_KSTDATColumn
            End Get
        End Property
        Public ReadOnly Property SKTO_KSTOBLColumn() As _
            ObroFen.Data.Generic.ModelColumn(Of System.Int32, System.Int32)
            Get
                ' KSTOBL is Int32 in both layers. It is the second-to-last column the table
                ' builds, just ahead of IBAN.
                SKTO_KSTOBLColumn = _SKTO_KSTOBLColumn
            End Get
        End Property
        Public ReadOnly Property SKTO_KTOBAColumn() As _
            ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
            Get
                ' KTOBA is a String column. The table builds it 15th, immediately before BLZ.
                SKTO_KTOBAColumn = _SKTO_KTOBAColumn
            End Get
        End Property
        Public ReadOnly Property SKTO_KTOBLJAHRESWColumn() As _
            ObroFen.Data.Generic.ModelColumn(Of System.Int32, System.Int32)
            Get
                ' KTOBLJAHRESW is Int32. In the table its constructor call wraps the Nothing
                ' argument onto a second line, which does not change the column.
                SKTO_KTOBLJAHRESWColumn = _SKTO_KTOBLJAHRESWColumn
            End Get
        End Property
        Public ReadOnly Property SKTO_PABUDATColumn() As _
            ObroFen.Data.Generic.ModelColumn(Of System.Int32, System.Int32)
            Get
                ' PABUDAT shares its PABU start with PABUMANPZ and with three lookup groups
                ' further down. It is a plain Int32 column of SKTOTable, not a lookup.
                SKTO_PABUDATColumn = _SKTO_PABUDATColumn
            End Get
        End Property
        ''' <summary>
        ''' PABUMANPZ is the only Decimal column, in both the view and SKTOTable. A type change here
        ''' has to be made in both places to keep them the same.
        ''' </summary>
        Public ReadOnly Property SKTO_PABUMANPZColumn() As _
            ObroFen.Data.Generic.ModelColumn(Of System.Decimal, System.Decimal)
            Get
                ' The backing table field PABUMANPZColumn is ModelColumn(Of Decimal). It is built
                ' 29th, between PABUDAT and USTVAZUO.
                SKTO_PABUMANPZColumn = _SKTO_PABUMANPZColumn
            End Get
        End Property
        Public ReadOnly Property SKTO_PERSOBLColumn() As _
            ObroFen.Data.Generic.ModelColumn(Of System.Int32, System.Int32)
            Get
                ' PERSOBL is Int32. The table builds it 14th, right after UZOBL.
                SKTO_PERSOBLColumn = _SKTO_PERSOBLColumn
            End Get
        End Property
        ''' <summary>
        ''' This view column corresponds to the single table column that SKTOTable builds with
        ''' IsPKey set.
        ''' </summary>
        Public ReadOnly Property SKTO_PKEYColumn() As _
            ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
            Get
                ' In the table, PKEY is the first column built and the one the With initializer
                ' marks. Every other SKTO_ property here maps to a table column without that flag.
                SKTO_PKEYColumn = _SKTO_PKEYColumn
            End Get
        End Property
        Public ReadOnly Property SKTO_STATUSColumn() As _
            ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
            Get
                ' STATUS is typed as String, not as a number or an enumeration. Any fixed set of
                ' allowed values is therefore not enforced by this type.
                SKTO_STATUSColumn = _SKTO_STATUSColumn
            End Get
        End Property
        Public ReadOnly Property SKTO_SWIFTColumn() As _
            ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
            Get
                ' SWIFT is String in both layers. The table builds it 18th, after BANKNAM and
                ' before KREDIT.
                SKTO_SWIFTColumn = _SKTO_SWIFTColumn
            End Get
        End Property
        Public ReadOnly Property SKTO_USERÄN1Column() As _
            ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
            Get
                ' Slot 1 of the change-user group, partnered with SKTO_DATUMÄN1Column. The table
                ' builds USERÄN1 third.
                SKTO_USERÄN1Column = _SKTO_USERÄN1Column
            End Get
        End Property
        Public ReadOnly Property SKTO_USERÄN2Column() As _
            ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
            Get
                ' Slot 2 user column, paired by index with SKTO_DATUMÄN2Column. The table builds
                ' it fifth.
                SKTO_USERÄN2Column = _SKTO_USERÄN2Column
            End Get
        End Property
        Public ReadOnly Property SKTO_USERÄN3Column() As _
            ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
            Get
                ' Slot 3 user column, paired with SKTO_DATUMÄN3Column. The table builds it
                ' seventh.
                SKTO_USERÄN3Column = _SKTO_USERÄN3Column
            End Get
        End Property
        Public ReadOnly Property SKTO_USERZUColumn() As _
            ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
            Get
                ' Partner of SKTO_DATUMZUColumn. It is String, like the three numbered user
                ' columns.
                SKTO_USERZUColumn = _SKTO_USERZUColumn
            End Get
        End Property
        Public ReadOnly Property SKTO_USTVAZUOColumn() As _
            ObroFen.Data.Generic.ModelColumn(Of System.Int32, System.Int32)
            Get
                ' USTVAZUO is an SKTO_ column typed Int32. It is distinct from the USTVAKENNZAHL
                ' lookup further down, despite the shared UST start.
                SKTO_USTVAZUOColumn = _SKTO_USTVAZUOColumn
            End Get
        End Property
        Public ReadOnly Property SKTO_UZOBLColumn() As _
            ObroFen.Data.Generic.ModelColumn(Of System.Int32, System.Int32)
            Get
                ' UZOBL is the last SKTO_ property in the view's alphabetical run, yet the table
                ' builds it 13th.
                SKTO_UZOBLColumn = _SKTO_UZOBLColumn
            End Get
        End Property

        ''' <summary>
        ''' From here on, each lookup contributes five String columns named VALUE, VALUEDB,
        ''' VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE. SKTOTable declares no column under any of
        ''' these names.
        ''' </summary>
        Public ReadOnly Property ASLHAB_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                ' These lookup properties are written with String instead of System.String. That
                ' is the same type, so ModelColumn(Of String, String) here is identical to the
                ' type of the SKTO_ string columns.
                ASLHAB_VALUEColumn = _ASLHAB_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property ASLHAB_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                ' The suffixes appear in this same sequence for all twelve lookups. PABUKENSH is
                ' the only one that breaks it, by inserting VALUE1 to VALUE3 after VALUE.
                ASLHAB_VALUEDBColumn = _ASLHAB_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property ASLHAB_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                ' ASLHAB, ASLSOL and ASLSUS share the ASL start but are three separate lookups,
                ' each with its own five columns.
                ASLHAB_VALUEFICColumn = _ASLHAB_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property ASLHAB_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                ' Each lookup property name is built as the lookup name, an underscore, the
                ' suffix, and then Column. VALUEINFOCONDPARAM is the longest suffix.
                ASLHAB_VALUEINFOCONDPARAMColumn = _ASLHAB_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property ASLHAB_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                ' VALUEQMODE closes the ASLHAB group. The next property starts the ASLSOL group.
                ASLHAB_VALUEQMODEColumn = _ASLHAB_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property ASLSOL_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                ' Second lookup group. Its five String columns are typed exactly like ASLHAB's.
                ASLSOL_VALUEColumn = _ASLSOL_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property ASLSOL_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                ASLSOL_VALUEDBColumn = _ASLSOL_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property ASLSOL_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                ASLSOL_VALUEFICColumn = _ASLSOL_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property ASLSOL_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                ASLSOL_VALUEINFOCONDPARAMColumn = _ASLSOL_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property ASLSOL_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                ASLSOL_VALUEQMODEColumn = _ASLSOL_VALUEQMODEColumn
            End Get
        End Property
        ''' <summary>
        ''' Third ASL lookup. Eleven lookups of five columns plus PABUKENSH's eight give 63 lookup
        ''' columns in all, beside the view's 33 SKTO_ columns.
        ''' </summary>
        Public ReadOnly Property ASLSUS_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                ASLSUS_VALUEColumn = _ASLSUS_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property ASLSUS_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                ASLSUS_VALUEDBColumn = _ASLSUS_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property ASLSUS_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                ASLSUS_VALUEFICColumn = _ASLSUS_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property ASLSUS_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                ASLSUS_VALUEINFOCONDPARAMColumn = _ASLSUS_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property ASLSUS_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                ASLSUS_VALUEQMODEColumn = _ASLSUS_VALUEQMODEColumn
            End Get
        End Property
        ''' <summary>
        ''' KSTNR lookup group. No SKTOTable field carries this name, so these columns have no
        ''' counterpart in the table's constructor.
        ''' </summary>
        Public ReadOnly Property KSTNR_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                KSTNR_VALUEColumn = _KSTNR_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property KSTNR_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                KSTNR_VALUEDBColumn = _KSTNR_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property KSTNR_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                KSTNR_VALUEFICColumn = _KSTNR_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property KSTNR_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                KSTNR_VALUEINFOCONDPARAMColumn = _KSTNR_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property KSTNR_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                KSTNR_VALUEQMODEColumn = _KSTNR_VALUEQMODEColumn
            End Get
        End Property
        ''' <summary>
        ''' KTKL lookup group, with the same five String columns as the others.
        ''' </summary>
        Public ReadOnly Property KTKL_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                KTKL_VALUEColumn = _KTKL_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property KTKL_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                KTKL_VALUEDBColumn = _KTKL_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property KTKL_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                KTKL_VALUEFICColumn = _KTKL_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property KTKL_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                KTKL_VALUEINFOCONDPARAMColumn = _KTKL_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property KTKL_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                KTKL_VALUEQMODEColumn = _KTKL_VALUEQMODEColumn
            End Get
        End Property
        ''' <summary>
        ''' PABUHABENKTO and PABUSOLLKTO are separate groups, and PABUKENSH sits between them
        ''' alphabetically.
        ''' </summary>
        Public ReadOnly Property PABUHABENKTO_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                PABUHABENKTO_VALUEColumn = _PABUHABENKTO_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property PABUHABENKTO_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                PABUHABENKTO_VALUEDBColumn = _PABUHABENKTO_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property PABUHABENKTO_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                PABUHABENKTO_VALUEFICColumn = _PABUHABENKTO_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property PABUHABENKTO_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                PABUHABENKTO_VALUEINFOCONDPARAMColumn = _PABUHABENKTO_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property PABUHABENKTO_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                PABUHABENKTO_VALUEQMODEColumn = _PABUHABENKTO_VALUEQMODEColumn
            End Get
        End Property
        ''' <summary>
        ''' PABUKENSH is the one lookup with three extra columns, VALUE1 to VALUE3, alongside the
        ''' usual five.
        ''' </summary>
        Public ReadOnly Property PABUKENSH_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                ' VALUE stays first in this group. The numbered columns follow it and come before
                ' VALUEDB.
                PABUKENSH_VALUEColumn = _PABUKENSH_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property PABUKENSH_VALUE1Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                ' VALUE1 to VALUE3 exist only for PABUKENSH. Code that walks a lookup's suffixes
                ' must therefore handle eight names here and five for every other lookup.
                PABUKENSH_VALUE1Column = _PABUKENSH_VALUE1Column
            End Get
        End Property
        Public ReadOnly Property PABUKENSH_VALUE2Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                PABUKENSH_VALUE2Column = _PABUKENSH_VALUE2Column
            End Get
        End Property
        Public ReadOnly Property PABUKENSH_VALUE3Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                PABUKENSH_VALUE3Column = _PABUKENSH_VALUE3Column
            End Get
        End Property
        ''' <summary>
        ''' From VALUEDB on, PABUKENSH has the same four suffixes as every other lookup group.
        ''' </summary>
        Public ReadOnly Property PABUKENSH_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                PABUKENSH_VALUEDBColumn = _PABUKENSH_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property PABUKENSH_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                PABUKENSH_VALUEFICColumn = _PABUKENSH_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property PABUKENSH_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                PABUKENSH_VALUEINFOCONDPARAMColumn = _PABUKENSH_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property PABUKENSH_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                PABUKENSH_VALUEQMODEColumn = _PABUKENSH_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property PABUSOLLKTO_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                ' PABUSOLLKTO group. It follows the standard five-suffix layout, unlike the
                ' PABUKENSH group just above it.
                PABUSOLLKTO_VALUEColumn = _PABUSOLLKTO_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property PABUSOLLKTO_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                PABUSOLLKTO_VALUEDBColumn = _PABUSOLLKTO_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property PABUSOLLKTO_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                PABUSOLLKTO_VALUEFICColumn = _PABUSOLLKTO_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property PABUSOLLKTO_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                PABUSOLLKTO_VALUEINFOCONDPARAMColumn = _PABUSOLLKTO_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property PABUSOLLKTO_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                PABUSOLLKTO_VALUEQMODEColumn = _PABUSOLLKTO_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property SECZUO_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                ' SECZUO lookup group, with five String columns and no table counterpart.
                SECZUO_VALUEColumn = _SECZUO_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property SECZUO_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                SECZUO_VALUEDBColumn = _SECZUO_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property SECZUO_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                SECZUO_VALUEFICColumn = _SECZUO_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property SECZUO_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                SECZUO_VALUEINFOCONDPARAMColumn = _SECZUO_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property SECZUO_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                SECZUO_VALUEQMODEColumn = _SECZUO_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property UST_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                ' UST is a prefix of USTVAKENNZAHL. A text search for "UST" finds both groups and
                ' SKTO_USTVAZUO, while "UST_" finds only this group.
                UST_VALUEColumn = _UST_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property UST_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                UST_VALUEDBColumn = _UST_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property UST_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                UST_VALUEFICColumn = _UST_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property UST_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                UST_VALUEINFOCONDPARAMColumn = _UST_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property UST_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                UST_VALUEQMODEColumn = _UST_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property USTVAKENNZAHL_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                ' USTVAKENNZAHL group. Its name starts with the same letters as the UST group
                ' above and as SKTO_USTVAZUO, but it is a separate lookup.
                USTVAKENNZAHL_VALUEColumn = _USTVAKENNZAHL_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property USTVAKENNZAHL_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                USTVAKENNZAHL_VALUEDBColumn = _USTVAKENNZAHL_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property USTVAKENNZAHL_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                USTVAKENNZAHL_VALUEFICColumn = _USTVAKENNZAHL_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property USTVAKENNZAHL_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                USTVAKENNZAHL_VALUEINFOCONDPARAMColumn = _USTVAKENNZAHL_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property USTVAKENNZAHL_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                USTVAKENNZAHL_VALUEQMODEColumn = _USTVAKENNZAHL_VALUEQMODEColumn
            End Get
        End Property
        ''' <summary>
        ''' The Ä in this identifier must survive the file's encoding. If it is lost, the property
        ''' name changes and callers no longer match it.
        ''' </summary>
        Public ReadOnly Property WÄHRBEZ_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                WÄHRBEZ_VALUEColumn = _WÄHRBEZ_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property WÄHRBEZ_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                ' WÄHRBEZ is the twelfth and last lookup group. Its VALUEDB and later suffixes
                ' match every other group.
                WÄHRBEZ_VALUEDBColumn = _WÄHRBEZ_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property WÄHRBEZ_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                WÄHRBEZ_VALUEFICColumn = _WÄHRBEZ_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property WÄHRBEZ_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                WÄHRBEZ_VALUEINFOCONDPARAMColumn = _WÄHRBEZ_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property WÄHRBEZ_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                ' This is the last lookup property. The row factory and the row type follow it.
                WÄHRBEZ_VALUEQMODEColumn = _WÄHRBEZ_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' Wraps the table row in a typed SKTORowView that keeps a reference to this view. CType
        ''' throws InvalidCastException when innerRow is some other row type, and Nothing passes
        ''' through as Nothing.
        ''' </summary>
        Protected Overrides Function _
            NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            ' Me is passed so the new row view keeps a link to this view. The result is typed as
            ' ModelRowBase, so a caller that needs SKTORowView members must cast it back.
            ' SKTOTable.SKTORow resolves through the SKTOTable class nested below.
            NewRow = New SKTORowView(Me, CType(innerRow, SKTOTable.SKTORow))
        End Function

        ''' <summary>
        ''' Must name the same type that NewRow creates, so the two have to be changed together.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                ' GetType(SKTORowView) is fixed when the code is compiled. This property therefore
                ' reports the row type even before any row exists.
                RowType = GetType(SKTORowView)
            End Get
        End Property


        Partial Public Class SKTOTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' These fields are ReadOnly, so each one can be assigned only in the constructor
            ''' below. Their names lack the SKTO_ prefix that the view's properties carry, and their
            ''' declaration order differs from the view's alphabetical order. Position in one list
            ''' therefore says nothing about position in the other.
            ''' </summary>
            Public ReadOnly PKEYColumn As _
                ObroFen.Data.Generic.ModelColumn(Of String)

            ''' <summary>
            ''' The change-date and change-user columns are declared in pairs, slots 1 to 3,
            ''' followed by the DATUMZU/USERZU pair.
            ''' </summary>
            Public ReadOnly DATUMÄN1Column As _
                ObroFen.Data.Generic.ModelColumn(Of Date)
            ''' <summary>
            ''' USERÄN1 follows its date partner directly, so slots 1 to 3 read date, user, date,
            ''' user in the field list.
            ''' </summary>
            Public ReadOnly USERÄN1Column As _
                ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly DATUMÄN2Column As _
                ObroFen.Data.Generic.ModelColumn(Of Date)
            Public ReadOnly USERÄN2Column As _
                ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly DATUMÄN3Column As _
                ObroFen.Data.Generic.ModelColumn(Of Date)
            Public ReadOnly USERÄN3Column As _
                ObroFen.Data.Generic.ModelColumn(Of String)
            ''' <summary>
            ''' The table says Date where the view says System.DateTime. Both name one type, so no
            ''' conversion happens between the layers.
            ''' </summary>
            Public ReadOnly DATUMZUColumn As _
                ObroFen.Data.Generic.ModelColumn(Of Date)
            Public ReadOnly USERZUColumn As _
                ObroFen.Data.Generic.ModelColumn(Of String)
            ''' <summary>
            ''' BEZEICHNUNG starts the columns that are not paired. From here on, the field list
            ''' follows neither the view's alphabetical order nor any pairing.
            ''' </summary>
            Public ReadOnly BEZEICHNUNGColumn As _
                ObroFen.Data.Generic.ModelColumn(Of String)
            ''' <summary>
            ''' This column is typed Integer, like every other DAT column in the table.
            ''' </summary>
            Public ReadOnly BESTDATColumn As _
                ObroFen.Data.Generic.ModelColumn(Of Integer)
            ''' <summary>
            ''' GELDDAT is Integer, matching the Int32 type of SKTO_GELDDATColumn in the view.
            ''' </summary>
            Public ReadOnly GELDDATColumn As _
                ObroFen.Data.Generic.ModelColumn(Of Integer)
            Public ReadOnly UZOBLColumn As _
                ObroFen.Data.Generic.ModelColumn(Of Integer)
            Public ReadOnly PERSOBLColumn As _
                ObroFen.Data.Generic.ModelColumn(Of Integer)
            Public ReadOnly KTOBAColumn As _
                ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly BLZColumn As _
                ObroFen.Data.Generic.ModelColumn(Of String)
            ''' <summary>
            ''' Example of the order mismatch: BANKNAM is the first SKTO_ property in the view but
            ''' the 17th field here, counting PKEY as first.
            ''' </summary>
            Public ReadOnly BANKNAMColumn As _
                ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly SWIFTColumn As _
                ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly KREDITColumn As _
                ObroFen.Data.Generic.ModelColumn(Of String)
            ''' <summary>
            ''' BEBUBIS is the only Date field outside the change-date pairs.
            ''' </summary>
            Public ReadOnly BEBUBISColumn As _
                ObroFen.Data.Generic.ModelColumn(Of Date)
            Public ReadOnly STATUSColumn As _
                ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly KSTDATColumn As _
                ObroFen.Data.Generic.ModelColumn(Of Integer)
            Public ReadOnly BERSTAColumn As _
                ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly BEMDATColumn As _
                ObroFen.Data.Generic.ModelColumn(Of Integer)
            Public ReadOnly BEMERKUNGColumn As _
                ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly BWADATColumn As _
                ObroFen.Data.Generic.ModelColumn(Of Integer)
            Public ReadOnly KTOBLJAHRESWColumn As _
                ObroFen.Data.Generic.ModelColumn(Of Integer)
            Public ReadOnly PABUDATColumn As _
                ObroFen.Data.Generic.ModelColumn(Of Integer)
            ''' <summary>
            ''' PABUMANPZ is the only Decimal field. Every other numeric field in this list is
            ''' Integer.
            ''' </summary>
            Public ReadOnly PABUMANPZColumn As _
                ObroFen.Data.Generic.ModelColumn(Of Decimal)
            Public ReadOnly USTVAZUOColumn As _
                ObroFen.Data.Generic.ModelColumn(Of Integer)
            Public ReadOnly DATEVAUTOMATIKColumn As _
                ObroFen.Data.Generic.ModelColumn(Of Integer)
            Public ReadOnly KSTOBLColumn As _
                ObroFen.Data.Generic.ModelColumn(Of Integer)
            ''' <summary>
            ''' The fields are declared in the same order the constructor assigns them, PKEY through
            ''' IBAN. A new field belongs in both lists; a ReadOnly field the constructor skips is
            ''' never assigned.
            ''' </summary>
            Public ReadOnly IBANColumn As _
                ObroFen.Data.Generic.ModelColumn(Of String)


            ''' <summary>
            ''' Because this constructor is Protected, only this class or one derived from it can
            ''' create the table. Every column is built first, then AddColumns runs, then InitClass.
            ''' </summary>
            Protected Sub New()
                ' SKTO is the name handed to the base table. The view's SKTO_ property prefix
                ' repeats it.
                MyBase.New("SKTO")

                ' PKEY is the only column built with IsPKey set. The With block sets the flag on
                ' the new column before the field receives it, so the field never holds an
                ' unflagged key column.
                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String) _
                                 ("PKEY", Nothing) With _
                             {
                                 .IsPKey = True
                                 }

                ' Every column gets a name string equal to its field name without Column, plus
                ' Nothing as the second argument. The Ä in the string and in the field name must
                ' stay identical.
                DATUMÄN1Column = _
                    New ObroFen.Data.Generic.ModelColumn(Of Date)("DATUMÄN1", Nothing)
                ' USERÄN1 is built right after DATUMÄN1, following the same order as the field
                ' declarations.
                USERÄN1Column = _
                    New ObroFen.Data.Generic.ModelColumn(Of String)("USERÄN1", Nothing)
                DATUMÄN2Column = _
                    New ObroFen.Data.Generic.ModelColumn(Of Date)("DATUMÄN2", Nothing)
                USERÄN2Column = _
                    New ObroFen.Data.Generic.ModelColumn(Of String)("USERÄN2", Nothing)
                DATUMÄN3Column = _
                    New ObroFen.Data.Generic.ModelColumn(Of Date)("DATUMÄN3", Nothing)
                USERÄN3Column = _
                    New ObroFen.Data.Generic.ModelColumn(Of String)("USERÄN3", Nothing)
                ' The DATUMZU/USERZU pair is built last of the pairs, eighth and ninth, before
                ' BEZEICHNUNG.
                DATUMZUColumn = _
                    New ObroFen.Data.Generic.ModelColumn(Of Date)("DATUMZU", Nothing)
                USERZUColumn = _
                    New ObroFen.Data.Generic.ModelColumn(Of String)("USERZU", Nothing)
                ' BEZEICHNUNG is the tenth column built and the first outside the date/user pairs.
                BEZEICHNUNGColumn = _
                    New ObroFen.Data.Generic.ModelColumn(Of String)("BEZEICHNUNG", Nothing)
                BESTDATColumn = _
                    New ObroFen.Data.Generic.ModelColumn(Of Integer)("BESTDAT", Nothing)
                GELDDATColumn = _
                    New ObroFen.Data.Generic.ModelColumn(Of Integer)("GELDDAT", Nothing)
                UZOBLColumn = _
                    New ObroFen.Data.Generic.ModelColumn(Of Integer)("UZOBL", Nothing)
                PERSOBLColumn = _
                    New ObroFen.Data.Generic.ModelColumn(Of Integer)("PERSOBL", Nothing)
                KTOBAColumn = _
                    New ObroFen.Data.Generic.ModelColumn(Of String)("KTOBA", Nothing)
                BLZColumn = _
                    New ObroFen.Data.Generic.ModelColumn(Of String)("BLZ", Nothing)
                BANKNAMColumn = _
                    New ObroFen.Data.Generic.ModelColumn(Of String)("BANKNAM", Nothing)
                SWIFTColumn = _
                    New ObroFen.Data.Generic.ModelColumn(Of String)("SWIFT", Nothing)
                KREDITColumn = _
                    New ObroFen.Data.Generic.ModelColumn(Of String)("KREDIT", Nothing)
                ' BEBUBIS is built as ModelColumn(Of Date), the only Date column built outside the
                ' pairs.
                BEBUBISColumn = _
                    New ObroFen.Data.Generic.ModelColumn(Of Date)("BEBUBIS", Nothing)
                STATUSColumn = _
                    New ObroFen.Data.Generic.ModelColumn(Of String)("STATUS", Nothing)
                KSTDATColumn = _
                    New ObroFen.Data.Generic.ModelColumn(Of Integer)("KSTDAT", Nothing)
                BERSTAColumn = _
                    New ObroFen.Data.Generic.ModelColumn(Of String)("BERSTA", Nothing)
                BEMDATColumn = _
                    New ObroFen.Data.Generic.ModelColumn(Of Integer)("BEMDAT", Nothing)
                BEMERKUNGColumn = _
                    New ObroFen.Data.Generic.ModelColumn(Of String)("BEMERKUNG", Nothing)
                BWADATColumn = _
                    New ObroFen.Data.Generic.ModelColumn(Of Integer)("BWADAT", Nothing)
                ' The argument list continues after the comma without an underscore, because
                ' Visual Basic allows an implicit line continuation there. The second argument is
                ' still Nothing.
                KTOBLJAHRESWColumn = _
                    New ObroFen.Data.Generic.ModelColumn(Of Integer)("KTOBLJAHRESW",
                                                                                 Nothing)
                PABUDATColumn = _
                    New ObroFen.Data.Generic.ModelColumn(Of Integer)("PABUDAT", Nothing)
                ' PABUMANPZ is the single ModelColumn(Of Decimal), built 29th. Its Decimal type
                ' must match SKTO_PABUMANPZColumn in the view.
                PABUMANPZColumn = _
                    New ObroFen.Data.Generic.ModelColumn(Of Decimal)("PABUMANPZ",
                                                                                 Nothing)
                USTVAZUOColumn = _
                    New ObroFen.Data.Generic.ModelColumn(Of Integer)("USTVAZUO", Nothing)
                ' DATEVAUTOMATIK is wrapped the same way as KTOBLJAHRESW and PABUMANPZ. It is
                ' built 31st.
                DATEVAUTOMATIKColumn = _
                    New ObroFen.Data.Generic.ModelColumn(Of Integer)("DATEVAUTOMATIK",
                                                                                 Nothing)
                ' KSTOBL is the 32nd column built and the last Integer one before IBAN.
                KSTOBLColumn = _
                    New ObroFen.Data.Generic.ModelColumn(Of Integer)("KSTOBL", Nothing)
                ' IBAN is the last column assigned. Any column added later has to be assigned
                ' above AddColumns as well.
                IBANColumn = _
                    New ObroFen.Data.Generic.ModelColumn(Of String)("IBAN", Nothing)


                ' Every ReadOnly column field is assigned before this call. A field assigned after
                ' it would still be Nothing while AddColumns runs.
                AddColumns()

                ' InitClass runs only after AddColumns has finished, so every column field is
                ' already set when it starts.
                InitClass()
            End Sub
        End Class
    End Class
End Namespace
