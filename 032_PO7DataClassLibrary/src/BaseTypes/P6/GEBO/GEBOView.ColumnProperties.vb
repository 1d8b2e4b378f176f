' Exposes the columns of a GEBO view on top of an inner GEBOTable, and wires up how the view loads
' and builds its rows. The GEBO_-prefixed properties cover the 26 columns that GEBOTable declares
' as fields, with matching value types. The other string columns come in groups, one group per
' name stem, each with a _VALUE, _VALUEDB, _VALUEFIC, _VALUEINFOCONDPARAM and _VALUEQMODE variant.
' AddLoadedHandler registers the view with its base loadable and then with eight named entries of
' Tables. NewRow and RowType must agree: every inner GEBORow is wrapped in a GEBORowView, and
' RowType reports that same type.
Imports PO7DataClassLibrary.BaseTypes.P6
Imports ObroFen.Data.Generic
Imports ObroFen.Data
Imports ObroFen.Factories
Imports ObroFen.Data.Types

Namespace BaseTypes.P6.GEBO
    Partial Public Class GEBOView
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' Start of the 26 GEBO_ properties, listed alphabetically. Each matches the GEBOTable
        ''' field of the same name without the prefix and with the same value type, though in a
        ''' different order. Adding a column to GEBOTable without a matching property here leaves it
        ''' with no typed access through the view.
        ''' </summary>
        Public ReadOnly Property GEBO_ABFRColumn As ModelColumn(Of String, String)
            Get
                ' Every getter in this class only returns its stored column object, and no
                ' property has a setter. Callers can read and configure a column but cannot swap
                ' it for another instance. Assigning the backing fields is left to other code of
                ' this partial class.
                Return Me._GEBO_ABFRColumn
            End Get
        End Property
        ''' <summary>
        ''' One of three Double columns, with GEBO_HGRUFAR and GEBO_VGRUFAR. The type must stay
        ''' Double on both sides, like GEBOTable.ANTEILColumn, or the view column and the table
        ''' field no longer describe the same data.
        ''' </summary>
        Public ReadOnly Property GEBO_ANTEILColumn As ModelColumn(Of Double, Double)
            Get
                Return Me._GEBO_ANTEILColumn
            End Get
        End Property
        ''' <summary>
        ''' One of six Integer columns: AUS, HIN, ISMUSTERMASKE, ISTTAX, TAX5JG and ÜBERWEINZLPOS.
        ''' They are typed Integer here and in GEBOTable, so any change of type has to be made in
        ''' both places together.
        ''' </summary>
        Public ReadOnly Property GEBO_AUSColumn As ModelColumn(Of Integer, Integer)
            Get
                Return Me._GEBO_AUSColumn
            End Get
        End Property
        Public ReadOnly Property GEBO_BEZEICHNUNGColumn As ModelColumn(Of String, String)
            Get
                Return Me._GEBO_BEZEICHNUNGColumn
            End Get
        End Property
        ''' <summary>
        ''' The three numbered DATUMÄN columns pair with the three numbered USERÄN string columns
        ''' further down, and DATUMZU pairs with USERZU. GEBOTable declares them interleaved in
        ''' these pairs, while this view lists dates and users in separate alphabetical runs.
        ''' </summary>
        Public ReadOnly Property GEBO_DATUMÄN1Column As ModelColumn(Of Date, Date)
            Get
                Return Me._GEBO_DATUMÄN1Column
            End Get
        End Property
        Public ReadOnly Property GEBO_DATUMÄN2Column As ModelColumn(Of Date, Date)
            Get
                Return Me._GEBO_DATUMÄN2Column
            End Get
        End Property
        Public ReadOnly Property GEBO_DATUMÄN3Column As ModelColumn(Of Date, Date)
            Get
                Return Me._GEBO_DATUMÄN3Column
            End Get
        End Property
        Public ReadOnly Property GEBO_DATUMZUColumn As ModelColumn(Of Date, Date)
            Get
                Return Me._GEBO_DATUMZUColumn
            End Get
        End Property
        ''' <summary>
        ''' EXTGEBNR is typed String here and in the table, so values are kept as text even if they
        ''' hold only digits.
        ''' </summary>
        Public ReadOnly Property GEBO_EXTGEBNRColumn As ModelColumn(Of String, String)
            Get
                Return Me._GEBO_EXTGEBNRColumn
            End Get
        End Property
        Public ReadOnly Property GEBO_HGRUFARColumn As ModelColumn(Of Double, Double)
            Get
                Return Me._GEBO_HGRUFARColumn
            End Get
        End Property
        Public ReadOnly Property GEBO_HINColumn As ModelColumn(Of Integer, Integer)
            Get
                Return Me._GEBO_HINColumn
            End Get
        End Property
        ''' <summary>
        ''' HINTXT is the String column next to the Integer GEBO_HIN column. The two have different
        ''' types and are separate columns, so setting one does not change the other.
        ''' </summary>
        Public ReadOnly Property GEBO_HINTXTColumn As ModelColumn(Of String, String)
            Get
                Return Me._GEBO_HINTXTColumn
            End Get
        End Property
        Public ReadOnly Property GEBO_ISMUSTERMASKEColumn As ModelColumn(Of Integer, Integer)
            Get
                Return Me._GEBO_ISMUSTERMASKEColumn
            End Get
        End Property
        Public ReadOnly Property GEBO_ISTTAXColumn As ModelColumn(Of Integer, Integer)
            Get
                Return Me._GEBO_ISTTAXColumn
            End Get
        End Property
        ''' <summary>
        ''' LFDNR is a String column, not an Integer one. If it is ever compared or sorted as a
        ''' string, the order is textual, so "10" comes before "9".
        ''' </summary>
        Public ReadOnly Property GEBO_LFDNRColumn As ModelColumn(Of String, String)
            Get
                Return Me._GEBO_LFDNRColumn
            End Get
        End Property
        Public ReadOnly Property GEBO_LSTKSTGRColumn As ModelColumn(Of String, String)
            Get
                Return Me._GEBO_LSTKSTGRColumn
            End Get
        End Property
        ''' <summary>
        ''' PKEY is a String column. In GEBOTable its field is declared first, before all the
        ''' DATUM/USER pairs.
        ''' </summary>
        Public ReadOnly Property GEBO_PKEYColumn As ModelColumn(Of String, String)
            Get
                Return Me._GEBO_PKEYColumn
            End Get
        End Property
        ''' <summary>
        ''' PREISDATUM is the only Date column without a USER partner, and GEBOTable declares it as
        ''' its last field.
        ''' </summary>
        Public ReadOnly Property GEBO_PREISDATUMColumn As ModelColumn(Of Date, Date)
            Get
                Return Me._GEBO_PREISDATUMColumn
            End Get
        End Property
        Public ReadOnly Property GEBO_TAX5JGColumn As ModelColumn(Of Integer, Integer)
            Get
                Return Me._GEBO_TAX5JGColumn
            End Get
        End Property
        Public ReadOnly Property GEBO_ÜBERWEINZLPOSColumn As ModelColumn(Of Integer, Integer)
            Get
                Return Me._GEBO_ÜBERWEINZLPOSColumn
            End Get
        End Property
        ''' <summary>
        ''' USERÄN1 to USERÄN3 and USERZU are the String halves of the DATUMÄN/DATUMZU pairs above.
        ''' Keep each pair together when adding or removing a change slot.
        ''' </summary>
        Public ReadOnly Property GEBO_USERÄN1Column As ModelColumn(Of String, String)
            Get
                Return Me._GEBO_USERÄN1Column
            End Get
        End Property
        Public ReadOnly Property GEBO_USERÄN2Column As ModelColumn(Of String, String)
            Get
                Return Me._GEBO_USERÄN2Column
            End Get
        End Property
        Public ReadOnly Property GEBO_USERÄN3Column As ModelColumn(Of String, String)
            Get
                Return Me._GEBO_USERÄN3Column
            End Get
        End Property
        Public ReadOnly Property GEBO_USERZUColumn As ModelColumn(Of String, String)
            Get
                Return Me._GEBO_USERZUColumn
            End Get
        End Property
        ''' <summary>
        ''' VGRUFAR is the third Double column, next to GEBO_HGRUFAR and GEBO_ANTEIL. It maps to
        ''' GEBOTable.VGRUFARColumn.
        ''' </summary>
        Public ReadOnly Property GEBO_VGRUFARColumn As ModelColumn(Of Double, Double)
            Get
                Return Me._GEBO_VGRUFARColumn
            End Get
        End Property
        Public ReadOnly Property GEBO_VTXTELColumn As ModelColumn(Of String, String)
            Get
                Return Me._GEBO_VTXTELColumn
            End Get
        End Property
        ''' <summary>
        ''' The grouped string columns start here. BEARBEITER has one extra variant, VALUE1, which
        ''' sits between VALUE and VALUEDB. The only other groups with extra variants are GEMID
        ''' (VALUE1) and LANDSLSTR (VALUE1 and VALUE2).
        ''' </summary>
        Public ReadOnly Property BEARBEITER_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return Me._BEARBEITER_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property BEARBEITER_VALUE1Column As ModelColumn(Of String, String)
            Get
                Return Me._BEARBEITER_VALUE1Column
            End Get
        End Property
        Public ReadOnly Property BEARBEITER_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return Me._BEARBEITER_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property BEARBEITER_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return Me._BEARBEITER_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property BEARBEITER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return Me._BEARBEITER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property BEARBEITER_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return Me._BEARBEITER_VALUEQMODEColumn
            End Get
        End Property
        ''' <summary>
        ''' BEREICHSTR has exactly the five standard variants. Its stem is not among the eight table
        ''' names in AddLoadedHandler, so this override registers nothing for it.
        ''' </summary>
        Public ReadOnly Property BEREICHSTR_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return Me._BEREICHSTR_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property BEREICHSTR_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return Me._BEREICHSTR_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property BEREICHSTR_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return Me._BEREICHSTR_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property BEREICHSTR_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return Me._BEREICHSTR_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property BEREICHSTR_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return Me._BEREICHSTR_VALUEQMODEColumn
            End Get
        End Property
        ''' <summary>
        ''' ABRCDEL is the first of the eight stems whose name is also passed to Tables.Value in
        ''' AddLoadedHandler. Renaming the stem here without changing that string leaves the two out
        ''' of step.
        ''' </summary>
        Public ReadOnly Property ABRCDEL_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return Me._ABRCDEL_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property ABRCDEL_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return Me._ABRCDEL_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property ABRCDEL_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return Me._ABRCDEL_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property ABRCDEL_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return Me._ABRCDEL_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property ABRCDEL_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return Me._ABRCDEL_VALUEQMODEColumn
            End Get
        End Property
        ''' <summary>
        ''' BETRCDEL has the five standard variants. It is the second table registered in
        ''' AddLoadedHandler.
        ''' </summary>
        Public ReadOnly Property BETRCDEL_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return Me._BETRCDEL_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property BETRCDEL_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return Me._BETRCDEL_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property BETRCDEL_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return Me._BETRCDEL_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property BETRCDEL_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return Me._BETRCDEL_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property BETRCDEL_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return Me._BETRCDEL_VALUEQMODEColumn
            End Get
        End Property
        ''' <summary>
        ''' FAKTEL has the five standard variants. It is registered as the third table in
        ''' AddLoadedHandler.
        ''' </summary>
        Public ReadOnly Property FAKTEL_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return Me._FAKTEL_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property FAKTEL_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return Me._FAKTEL_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property FAKTEL_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return Me._FAKTEL_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property FAKTEL_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return Me._FAKTEL_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property FAKTEL_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return Me._FAKTEL_VALUEQMODEColumn
            End Get
        End Property
        ''' <summary>
        ''' ICDEL has the five standard variants. It is the fourth table registered in
        ''' AddLoadedHandler.
        ''' </summary>
        Public ReadOnly Property ICDEL_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return Me._ICDEL_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property ICDEL_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return Me._ICDEL_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property ICDEL_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return Me._ICDEL_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property ICDEL_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return Me._ICDEL_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property ICDEL_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return Me._ICDEL_VALUEQMODEColumn
            End Get
        End Property
        ''' <summary>
        ''' SECIDEL has the five standard variants. It is registered fifth in AddLoadedHandler.
        ''' </summary>
        Public ReadOnly Property SECIDEL_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return Me._SECIDEL_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property SECIDEL_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return Me._SECIDEL_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property SECIDEL_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return Me._SECIDEL_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property SECIDEL_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return Me._SECIDEL_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property SECIDEL_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return Me._SECIDEL_VALUEQMODEColumn
            End Get
        End Property
        ''' <summary>
        ''' TAXANLEL has the five standard variants. It is the sixth table registered in
        ''' AddLoadedHandler.
        ''' </summary>
        Public ReadOnly Property TAXANLEL_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return Me._TAXANLEL_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property TAXANLEL_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return Me._TAXANLEL_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property TAXANLEL_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return Me._TAXANLEL_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property TAXANLEL_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return Me._TAXANLEL_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property TAXANLEL_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return Me._TAXANLEL_VALUEQMODEColumn
            End Get
        End Property
        ''' <summary>
        ''' The WÄHREL stem contains an umlaut. The key passed to Tables.Value in AddLoadedHandler
        ''' spells it the same way, and the two must stay identical.
        ''' </summary>
        Public ReadOnly Property WÄHREL_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return Me._WÄHREL_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property WÄHREL_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return Me._WÄHREL_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property WÄHREL_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return Me._WÄHREL_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property WÄHREL_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return Me._WÄHREL_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property WÄHREL_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return Me._WÄHREL_VALUEQMODEColumn
            End Get
        End Property
        ''' <summary>
        ''' GEBOVGARTSTR starts with GEBO but is not one of the GEBO_ table columns. It is a grouped
        ''' stem like the others, and the last of the eight registered in AddLoadedHandler.
        ''' </summary>
        Public ReadOnly Property GEBOVGARTSTR_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return Me._GEBOVGARTSTR_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property GEBOVGARTSTR_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return Me._GEBOVGARTSTR_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property GEBOVGARTSTR_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return Me._GEBOVGARTSTR_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property GEBOVGARTSTR_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return Me._GEBOVGARTSTR_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property GEBOVGARTSTR_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return Me._GEBOVGARTSTR_VALUEQMODEColumn
            End Get
        End Property
        ''' <summary>
        ''' GEMID carries the extra VALUE1 variant, like BEARBEITER. It is not registered in
        ''' AddLoadedHandler.
        ''' </summary>
        Public ReadOnly Property GEMID_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return Me._GEMID_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property GEMID_VALUE1Column As ModelColumn(Of String, String)
            Get
                Return Me._GEMID_VALUE1Column
            End Get
        End Property
        Public ReadOnly Property GEMID_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return Me._GEMID_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property GEMID_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return Me._GEMID_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property GEMID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return Me._GEMID_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property GEMID_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return Me._GEMID_VALUEQMODEColumn
            End Get
        End Property
        ''' <summary>
        ''' HGRU is a grouped stem whose columns are all strings. It is separate from the Double
        ''' column GEBO_HGRUFAR, and nothing here links their values.
        ''' </summary>
        Public ReadOnly Property HGRU_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return Me._HGRU_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property HGRU_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return Me._HGRU_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property HGRU_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return Me._HGRU_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property HGRU_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return Me._HGRU_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property HGRU_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return Me._HGRU_VALUEQMODEColumn
            End Get
        End Property
        ''' <summary>
        ''' LANDSLSTR is the only group with seven variants, adding VALUE1 and VALUE2 to the
        ''' standard five. Code that loops over a group by the standard suffixes will miss these two
        ''' extras.
        ''' </summary>
        Public ReadOnly Property LANDSLSTR_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return Me._LANDSLSTR_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property LANDSLSTR_VALUE1Column As ModelColumn(Of String, String)
            Get
                Return Me._LANDSLSTR_VALUE1Column
            End Get
        End Property
        Public ReadOnly Property LANDSLSTR_VALUE2Column As ModelColumn(Of String, String)
            Get
                Return Me._LANDSLSTR_VALUE2Column
            End Get
        End Property
        Public ReadOnly Property LANDSLSTR_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return Me._LANDSLSTR_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property LANDSLSTR_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return Me._LANDSLSTR_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property LANDSLSTR_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return Me._LANDSLSTR_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property LANDSLSTR_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return Me._LANDSLSTR_VALUEQMODEColumn
            End Get
        End Property
        ''' <summary>
        ''' SORTKY has the five standard variants and is not registered in AddLoadedHandler.
        ''' </summary>
        Public ReadOnly Property SORTKY_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return Me._SORTKY_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property SORTKY_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return Me._SORTKY_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property SORTKY_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return Me._SORTKY_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property SORTKY_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return Me._SORTKY_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property SORTKY_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return Me._SORTKY_VALUEQMODEColumn
            End Get
        End Property
        ''' <summary>
        ''' TXTAUFBRG has the five standard variants and no registration in AddLoadedHandler.
        ''' </summary>
        Public ReadOnly Property TXTAUFBRG_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return Me._TXTAUFBRG_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property TXTAUFBRG_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return Me._TXTAUFBRG_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property TXTAUFBRG_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return Me._TXTAUFBRG_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property TXTAUFBRG_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return Me._TXTAUFBRG_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property TXTAUFBRG_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return Me._TXTAUFBRG_VALUEQMODEColumn
            End Get
        End Property
        ''' <summary>
        ''' ÜBERWBEZAUF contains an umlaut in its stem. It has the five standard variants and is not
        ''' among the eight registered tables.
        ''' </summary>
        Public ReadOnly Property ÜBERWBEZAUF_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return Me._ÜBERWBEZAUF_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property ÜBERWBEZAUF_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return Me._ÜBERWBEZAUF_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property ÜBERWBEZAUF_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return Me._ÜBERWBEZAUF_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property ÜBERWBEZAUF_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return Me._ÜBERWBEZAUF_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property ÜBERWBEZAUF_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return Me._ÜBERWBEZAUF_VALUEQMODEColumn
            End Get
        End Property
        ''' <summary>
        ''' UGRU has the five standard variants. Like HGRU, it is not registered in
        ''' AddLoadedHandler.
        ''' </summary>
        Public ReadOnly Property UGRU_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return Me._UGRU_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property UGRU_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return Me._UGRU_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property UGRU_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return Me._UGRU_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property UGRU_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return Me._UGRU_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property UGRU_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return Me._UGRU_VALUEQMODEColumn
            End Get
        End Property
        ''' <summary>
        ''' VERZID has the five standard variants and no registration in AddLoadedHandler.
        ''' </summary>
        Public ReadOnly Property VERZID_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return Me._VERZID_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property VERZID_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return Me._VERZID_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property VERZID_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return Me._VERZID_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property VERZID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return Me._VERZID_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property VERZID_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return Me._VERZID_VALUEQMODEColumn
            End Get
        End Property
        ''' <summary>
        ''' ZTRGICD is the last group, with the five standard variants and no table registration.
        ''' </summary>
        Public ReadOnly Property ZTRGICD_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return Me._ZTRGICD_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property ZTRGICD_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return Me._ZTRGICD_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property ZTRGICD_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return Me._ZTRGICD_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property ZTRGICD_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return Me._ZTRGICD_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property ZTRGICD_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return Me._ZTRGICD_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' Extends the base registration to eight more tables, so this view is also passed to
        ''' ModelView.AddLoadedHandler for each of them. The passed loadable goes only to the base
        ''' call. The eight extra tables are always looked up from this view's own Tables, whatever
        ''' loadable is passed in.
        ''' </summary>
        Protected Overrides Sub AddLoadedHandler(loadable As ObroFen.Interfaces.ILoadable)
            ' The base class handles the loadable it was given before any extra registration runs.
            ' The eight added registrations therefore come after it, in the order listed below.
            MyBase.AddLoadedHandler(loadable)
            ' Tables.Value looks up the table by its string key. Each key here must exactly match
            ' the name under which that table is stored, because a mismatch breaks the lookup
            ' rather than silently skipping it.
            ModelView.AddLoadedHandler(Me, Me.Tables.Value("ABRCDEL"))
            ModelView.AddLoadedHandler(Me, Me.Tables.Value("BETRCDEL"))
            ModelView.AddLoadedHandler(Me, Me.Tables.Value("FAKTEL"))
            ModelView.AddLoadedHandler(Me, Me.Tables.Value("ICDEL"))
            ModelView.AddLoadedHandler(Me, Me.Tables.Value("SECIDEL"))
            ModelView.AddLoadedHandler(Me, Me.Tables.Value("TAXANLEL"))
            ' The key contains the umlaut Ä. It must be byte-for-byte the same as the stored table
            ' name.
            ModelView.AddLoadedHandler(Me, Me.Tables.Value("WÄHREL"))
            ' GEBOVGARTSTR is the last registration. Any grouped stem not listed in these eight
            ' calls gets no handler from this override.
            ModelView.AddLoadedHandler(Me, Me.Tables.Value("GEBOVGARTSTR"))

        End Sub

        ''' <summary>
        ''' Called by the base ModelView to wrap each inner row. The result is always a GEBORowView
        ''' tied to this view, which matches the type RowType reports.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            ' Casting through Object lets the code compile whatever the declared relation between
            ' ModelRowBase and GEBORow is. At run time, DirectCast throws InvalidCastException if
            ' innerRow is not a GEBOView.GEBOTable.GEBORow.
            Return New GEBORowView(Me, DirectCast(DirectCast(innerRow, Object), GEBOView.GEBOTable.GEBORow))
        End Function

        ''' <summary>
        ''' Reports GEBORowView as the row type of this view. It must name the same class that
        ''' NewRow creates, or code that relies on RowType gets rows of an unexpected type.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(GEBOView.GEBORowView)
            End Get
        End Property

    End Class
    Partial Public Class GEBOView
        Partial Public Class GEBOTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' GEBOTable exposes its 26 columns as public ReadOnly fields, which in Visual Basic
            ''' can be assigned only in a declaration or a constructor. Each one is paired with a
            ''' GEBO_-prefixed view property of the same value type.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            ''' <summary>
            ''' DATUMÄN1 and USERÄN1 form the first of three numbered change pairs, each a Date
            ''' followed by a String. DATUMZU and USERZU follow them as a fourth pair.
            ''' </summary>
            Public ReadOnly DATUMÄN1Column As ModelColumn(Of Date)
            Public ReadOnly USERÄN1Column As ModelColumn(Of String)
            Public ReadOnly DATUMÄN2Column As ModelColumn(Of Date)
            Public ReadOnly USERÄN2Column As ModelColumn(Of String)
            Public ReadOnly DATUMÄN3Column As ModelColumn(Of Date)
            Public ReadOnly USERÄN3Column As ModelColumn(Of String)
            Public ReadOnly DATUMZUColumn As ModelColumn(Of Date)
            Public ReadOnly USERZUColumn As ModelColumn(Of String)
            ''' <summary>
            ''' BEZEICHNUNG through HINTXT are declared after the date/user pairs. AUS and HIN are
            ''' the Integer columns in this run.
            ''' </summary>
            Public ReadOnly BEZEICHNUNGColumn As ModelColumn(Of String)
            Public ReadOnly VTXTELColumn As ModelColumn(Of String)
            Public ReadOnly ABFRColumn As ModelColumn(Of String)
            Public ReadOnly AUSColumn As ModelColumn(Of Integer)
            Public ReadOnly HINColumn As ModelColumn(Of Integer)
            Public ReadOnly HINTXTColumn As ModelColumn(Of String)
            Public ReadOnly LSTKSTGRColumn As ModelColumn(Of String)
            ''' <summary>
            ''' ANTEIL is the first Double column in the table. HGRUFAR and VGRUFAR, declared below,
            ''' are the other two.
            ''' </summary>
            Public ReadOnly ANTEILColumn As ModelColumn(Of Double)
            Public ReadOnly LFDNRColumn As ModelColumn(Of String)
            ''' <summary>
            ''' ISTTAX, ISMUSTERMASKE, TAX5JG and ÜBERWEINZLPOS are Integer columns. The view
            ''' declares each with the same type.
            ''' </summary>
            Public ReadOnly ISTTAXColumn As ModelColumn(Of Integer)
            Public ReadOnly ISMUSTERMASKEColumn As ModelColumn(Of Integer)
            Public ReadOnly TAX5JGColumn As ModelColumn(Of Integer)
            Public ReadOnly ÜBERWEINZLPOSColumn As ModelColumn(Of Integer)
            Public ReadOnly EXTGEBNRColumn As ModelColumn(Of String)
            Public ReadOnly HGRUFARColumn As ModelColumn(Of Double)
            Public ReadOnly VGRUFARColumn As ModelColumn(Of Double)
            ''' <summary>
            ''' PREISDATUM is the last field declared, a Date column with no USER partner.
            ''' </summary>
            Public ReadOnly PREISDATUMColumn As ModelColumn(Of Date)

        End Class

    End Class
End Namespace
