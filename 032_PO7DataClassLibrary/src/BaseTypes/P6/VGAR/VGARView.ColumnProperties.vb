' Exposes the column descriptors of a view over VGARTable.VGARRow records as read-only properties,
' and supplies the row factory and row type that the ModelView base class overrides call for. Each
' of the 149 column properties returns its own backing field unchanged, with no lazy creation,
' null check or copy, so every caller gets the very ModelColumn instance this view holds. The
' properties fall into a block of 24 VGAR_-prefixed columns typed Integer, String or Date,
' followed by string-typed families that share a stem. NewRow and RowType both name VGARRowView,
' so the type the view reports is the type of the rows it builds.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic

Namespace BaseTypes.P6.VGAR


Partial Public Class VGARView
  Inherits ObroFen.Data.Specialized.ModelView

#Region "Column properties"


  ''' <summary>
  ''' Integer-typed column, and the first of the VGAR_-prefixed block, which lists its 24 columns in
  ''' alphabetical order. ModelColumn receives the same type twice here, as it does for every column
  ''' in this class. The getter returns the field as it stands: if the field was never assigned, the
  ''' property yields Nothing rather than building a column. ReadOnly only stops callers from
  ''' replacing the field through this property; it does nothing to the returned object itself.
  ''' </summary>
  Public ReadOnly Property VGAR_AKTSTBLATTDLGColumn() As ModelColumn(Of Integer, Integer)
    Get
      Return Me._VGAR_AKTSTBLATTDLGColumn
    End Get
  End Property

  ''' <summary>
  ''' Integer-typed like the column above. Six VGAR_ columns use Integer: this one,
  ''' VGAR_AKTSTBLATTDLG, VGAR_FOBRDLG, VGAR_PAVISBLATTDLG, VGAR_SSTWENNNURDATUM and
  ''' VGAR_VERPROBUNGAJ. Code that walks these columns generically cannot assume a single value type
  ''' for the prefix.
  ''' </summary>
  Public ReadOnly Property VGAR_AKTYOPTVARTColumn() As ModelColumn(Of Integer, Integer)
    Get
      Return Me._VGAR_AKTYOPTVARTColumn
    End Get
  End Property

  ''' <summary>
  ''' String-typed. Fourteen of the 24 VGAR_ columns are String, so String is the most common type
  ''' in this block, but it is not the only one.
  ''' </summary>
  Public ReadOnly Property VGAR_ANSCHLTXVWColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._VGAR_ANSCHLTXVWColumn
    End Get
  End Property

  ''' <summary>
  ''' String-typed, returned directly from its field like every other column property here.
  ''' </summary>
  Public ReadOnly Property VGAR_BEZEICHNUNGColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._VGAR_BEZEICHNUNGColumn
    End Get
  End Property

  ''' <summary>
  ''' First of four Date-typed columns: VGAR_DATUMÄN1 to VGAR_DATUMÄN3, then VGAR_DATUMZU. Date is a
  ''' value type, so in VB assigning Nothing to a Date gives its default value, not a null. The Ä in
  ''' these names is a legal VB identifier character, and callers must use that exact letter to bind
  ''' to the property.
  ''' </summary>
  Public ReadOnly Property VGAR_DATUMÄN1Column() As ModelColumn(Of Date, Date)
    Get
      Return Me._VGAR_DATUMÄN1Column
    End Get
  End Property

  ''' <summary>
  ''' Date-typed, second of the numbered DATUMÄN trio. It differs from its neighbours only by the
  ''' trailing digit, so a mistyped digit still compiles and silently binds to a different column.
  ''' </summary>
  Public ReadOnly Property VGAR_DATUMÄN2Column() As ModelColumn(Of Date, Date)
    Get
      Return Me._VGAR_DATUMÄN2Column
    End Get
  End Property

  ''' <summary>
  ''' Date-typed, last of the numbered DATUMÄN columns. It sits before VGAR_DATUMZUColumn because
  ''' the listing is alphabetical.
  ''' </summary>
  Public ReadOnly Property VGAR_DATUMÄN3Column() As ModelColumn(Of Date, Date)
    Get
      Return Me._VGAR_DATUMÄN3Column
    End Get
  End Property

  ''' <summary>
  ''' Last of the four Date columns. Its name mirrors VGAR_USERZUColumn further down, which is
  ''' String-typed, so the two parallel names do not share a value type.
  ''' </summary>
  Public ReadOnly Property VGAR_DATUMZUColumn() As ModelColumn(Of Date, Date)
    Get
      Return Me._VGAR_DATUMZUColumn
    End Get
  End Property

  ''' <summary>
  ''' Integer-typed. Its name contains the stem FOBR, which is also the stem of the string family
  ''' starting at FOBR_VALUEColumn, but nothing in this class links the two, so renaming or retyping
  ''' one leaves the other unchanged.
  ''' </summary>
  Public ReadOnly Property VGAR_FOBRDLGColumn() As ModelColumn(Of Integer, Integer)
    Get
      Return Me._VGAR_FOBRDLGColumn
    End Get
  End Property

  ''' <summary>
  ''' Integer-typed. Its name contains PAVISBLATT, the same stem as the PAVISBLATT_ string family
  ''' below, and as with FOBR no code here ties the two together.
  ''' </summary>
  Public ReadOnly Property VGAR_PAVISBLATTDLGColumn() As ModelColumn(Of Integer, Integer)
    Get
      Return Me._VGAR_PAVISBLATTDLGColumn
    End Get
  End Property

  ''' <summary>
  ''' String-typed and returned directly. The getter treats it no differently from any other column
  ''' in the block.
  ''' </summary>
  Public ReadOnly Property VGAR_PKEYColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._VGAR_PKEYColumn
    End Get
  End Property

  ''' <summary>
  ''' String-typed, one of the VGAR_ columns whose names end in GRU, along with VGAR_SORTGRUColumn.
  ''' </summary>
  Public ReadOnly Property VGAR_RABATTGRUColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._VGAR_RABATTGRUColumn
    End Get
  End Property

  ''' <summary>
  ''' String-typed, the second of the two GRU-suffixed VGAR_ columns.
  ''' </summary>
  Public ReadOnly Property VGAR_SORTGRUColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._VGAR_SORTGRUColumn
    End Get
  End Property

  ''' <summary>
  ''' String-typed; it and VGAR_SSTWENNNURDATUMColumn share the SST start but differ in type, String
  ''' here and Integer there.
  ''' </summary>
  Public ReadOnly Property VGAR_SSTVERKNColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._VGAR_SSTVERKNColumn
    End Get
  End Property

  ''' <summary>
  ''' Integer-typed despite the DATUM in its name; the Date columns in this block are only the
  ''' DATUMÄN and DATUMZU ones.
  ''' </summary>
  Public ReadOnly Property VGAR_SSTWENNNURDATUMColumn() As ModelColumn(Of Integer, Integer)
    Get
      Return Me._VGAR_SSTWENNNURDATUMColumn
    End Get
  End Property

  ''' <summary>
  ''' String-typed. Its name shares the ERM ending with the TAXERM_ family below, but that family is
  ''' a separate set of string columns.
  ''' </summary>
  Public ReadOnly Property VGAR_TEXTERMColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._VGAR_TEXTERMColumn
    End Get
  End Property

  ''' <summary>
  ''' First of three numbered USERÄN String columns. Their names parallel the DATUMÄN Date columns,
  ''' but their value type is String, and the two sets are separate fields.
  ''' </summary>
  Public ReadOnly Property VGAR_USERÄN1Column() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._VGAR_USERÄN1Column
    End Get
  End Property

  ''' <summary>
  ''' String-typed, the middle of the USERÄN1 to USERÄN3 run.
  ''' </summary>
  Public ReadOnly Property VGAR_USERÄN2Column() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._VGAR_USERÄN2Column
    End Get
  End Property

  ''' <summary>
  ''' String-typed, the last numbered USERÄN column.
  ''' </summary>
  Public ReadOnly Property VGAR_USERÄN3Column() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._VGAR_USERÄN3Column
    End Get
  End Property

  ''' <summary>
  ''' String-typed counterpart in name to VGAR_DATUMZUColumn, which holds a Date.
  ''' </summary>
  Public ReadOnly Property VGAR_USERZUColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._VGAR_USERZUColumn
    End Get
  End Property

  ''' <summary>
  ''' String-typed. It contains the non-ASCII letter Ä, like the DATUMÄN and USERÄN names, so it
  ''' needs the exact character when referenced.
  ''' </summary>
  Public ReadOnly Property VGAR_UZPRÄFIXColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._VGAR_UZPRÄFIXColumn
    End Get
  End Property

  ''' <summary>
  ''' String-typed; it is followed by VGAR_UZSUFFIXLDColumn, which extends this name with LD but is
  ''' a separate column.
  ''' </summary>
  Public ReadOnly Property VGAR_UZSUFFIXColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._VGAR_UZSUFFIXColumn
    End Get
  End Property

  ''' <summary>
  ''' String-typed, a separate column from VGAR_UZSUFFIXColumn despite the shared prefix.
  ''' </summary>
  Public ReadOnly Property VGAR_UZSUFFIXLDColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._VGAR_UZSUFFIXLDColumn
    End Get
  End Property

  ''' <summary>
  ''' Integer-typed and the last VGAR_ column. From the next property on, no name carries the VGAR_
  ''' prefix and every column is String-typed.
  ''' </summary>
  Public ReadOnly Property VGAR_VERPROBUNGAJColumn() As ModelColumn(Of Integer, Integer)
    Get
      Return Me._VGAR_VERPROBUNGAJColumn
    End Get
  End Property

  ''' <summary>
  ''' Starts the string-typed families: 21 stems, 125 properties, with stems in alphabetical order.
  ''' Each family has VALUE, VALUEDB, VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE, in that order.
  ''' Five families also carry numbered VALUE variants, placed between VALUE and VALUEDB. This stem
  ''' also appears inside VGAR_AKTSTBLATTDLGColumn, though no code here relates them.
  ''' </summary>
  Public ReadOnly Property AKTSTBLATT_VALUEColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._AKTSTBLATT_VALUEColumn
    End Get
  End Property

  ''' <summary>
  ''' DB member of the AKTSTBLATT family, String like every family member.
  ''' </summary>
  Public ReadOnly Property AKTSTBLATT_VALUEDBColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._AKTSTBLATT_VALUEDBColumn
    End Get
  End Property

  ''' <summary>
  ''' FIC member of the AKTSTBLATT family.
  ''' </summary>
  Public ReadOnly Property AKTSTBLATT_VALUEFICColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._AKTSTBLATT_VALUEFICColumn
    End Get
  End Property

  ''' <summary>
  ''' INFOCONDPARAM member of the AKTSTBLATT family.
  ''' </summary>
  Public ReadOnly Property AKTSTBLATT_VALUEINFOCONDPARAMColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._AKTSTBLATT_VALUEINFOCONDPARAMColumn
    End Get
  End Property

  ''' <summary>
  ''' QMODE member, which closes the five-member AKTSTBLATT family.
  ''' </summary>
  Public ReadOnly Property AKTSTBLATT_VALUEQMODEColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._AKTSTBLATT_VALUEQMODEColumn
    End Get
  End Property

  ''' <summary>
  ''' AKTYGRU family, five String columns with the standard suffix set and no numbered variants.
  ''' </summary>
  Public ReadOnly Property AKTYGRU_VALUEColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._AKTYGRU_VALUEColumn
    End Get
  End Property

  Public ReadOnly Property AKTYGRU_VALUEDBColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._AKTYGRU_VALUEDBColumn
    End Get
  End Property

  Public ReadOnly Property AKTYGRU_VALUEFICColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._AKTYGRU_VALUEFICColumn
    End Get
  End Property

  Public ReadOnly Property AKTYGRU_VALUEINFOCONDPARAMColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._AKTYGRU_VALUEINFOCONDPARAMColumn
    End Get
  End Property

  Public ReadOnly Property AKTYGRU_VALUEQMODEColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._AKTYGRU_VALUEQMODEColumn
    End Get
  End Property

  ''' <summary>
  ''' ANSCHLPRG family, five members. It starts with ANSCHL like VGAR_ANSCHLTXVWColumn and the
  ''' ANSCHLUAKT family, but all of these are separate fields.
  ''' </summary>
  Public ReadOnly Property ANSCHLPRG_VALUEColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._ANSCHLPRG_VALUEColumn
    End Get
  End Property

  Public ReadOnly Property ANSCHLPRG_VALUEDBColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._ANSCHLPRG_VALUEDBColumn
    End Get
  End Property

  Public ReadOnly Property ANSCHLPRG_VALUEFICColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._ANSCHLPRG_VALUEFICColumn
    End Get
  End Property

  Public ReadOnly Property ANSCHLPRG_VALUEINFOCONDPARAMColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._ANSCHLPRG_VALUEINFOCONDPARAMColumn
    End Get
  End Property

  Public ReadOnly Property ANSCHLPRG_VALUEQMODEColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._ANSCHLPRG_VALUEQMODEColumn
    End Get
  End Property

  ''' <summary>
  ''' ANSCHLUAKT family, five members.
  ''' </summary>
  Public ReadOnly Property ANSCHLUAKT_VALUEColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._ANSCHLUAKT_VALUEColumn
    End Get
  End Property

  Public ReadOnly Property ANSCHLUAKT_VALUEDBColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._ANSCHLUAKT_VALUEDBColumn
    End Get
  End Property

  Public ReadOnly Property ANSCHLUAKT_VALUEFICColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._ANSCHLUAKT_VALUEFICColumn
    End Get
  End Property

  Public ReadOnly Property ANSCHLUAKT_VALUEINFOCONDPARAMColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._ANSCHLUAKT_VALUEINFOCONDPARAMColumn
    End Get
  End Property

  Public ReadOnly Property ANSCHLUAKT_VALUEQMODEColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._ANSCHLUAKT_VALUEQMODEColumn
    End Get
  End Property

  ''' <summary>
  ''' AUSLFAKT family, five members in the standard order.
  ''' </summary>
  Public ReadOnly Property AUSLFAKT_VALUEColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._AUSLFAKT_VALUEColumn
    End Get
  End Property

  Public ReadOnly Property AUSLFAKT_VALUEDBColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._AUSLFAKT_VALUEDBColumn
    End Get
  End Property

  Public ReadOnly Property AUSLFAKT_VALUEFICColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._AUSLFAKT_VALUEFICColumn
    End Get
  End Property

  Public ReadOnly Property AUSLFAKT_VALUEINFOCONDPARAMColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._AUSLFAKT_VALUEINFOCONDPARAMColumn
    End Get
  End Property

  Public ReadOnly Property AUSLFAKT_VALUEQMODEColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._AUSLFAKT_VALUEQMODEColumn
    End Get
  End Property

  ''' <summary>
  ''' AUSWGR family, five members.
  ''' </summary>
  Public ReadOnly Property AUSWGR_VALUEColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._AUSWGR_VALUEColumn
    End Get
  End Property

  Public ReadOnly Property AUSWGR_VALUEDBColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._AUSWGR_VALUEDBColumn
    End Get
  End Property

  Public ReadOnly Property AUSWGR_VALUEFICColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._AUSWGR_VALUEFICColumn
    End Get
  End Property

  Public ReadOnly Property AUSWGR_VALUEINFOCONDPARAMColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._AUSWGR_VALUEINFOCONDPARAMColumn
    End Get
  End Property

  Public ReadOnly Property AUSWGR_VALUEQMODEColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._AUSWGR_VALUEQMODEColumn
    End Get
  End Property

  ''' <summary>
  ''' BETERM family, the first with numbered variants, VALUE1 to VALUE4. That gives nine members:
  ''' VALUE, four numbered, then DB, FIC, INFOCONDPARAM and QMODE.
  ''' </summary>
  Public ReadOnly Property BETERM_VALUEColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._BETERM_VALUEColumn
    End Get
  End Property

  ''' <summary>
  ''' First numbered BETERM variant. The numbered members sit between the plain VALUE member and
  ''' VALUEDB, so the suffixed members keep the same relative order as in five-member families.
  ''' </summary>
  Public ReadOnly Property BETERM_VALUE1Column() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._BETERM_VALUE1Column
    End Get
  End Property

  Public ReadOnly Property BETERM_VALUE2Column() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._BETERM_VALUE2Column
    End Get
  End Property

  Public ReadOnly Property BETERM_VALUE3Column() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._BETERM_VALUE3Column
    End Get
  End Property

  ''' <summary>
  ''' Highest BETERM number; the DB, FIC, INFOCONDPARAM and QMODE members follow.
  ''' </summary>
  Public ReadOnly Property BETERM_VALUE4Column() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._BETERM_VALUE4Column
    End Get
  End Property

  Public ReadOnly Property BETERM_VALUEDBColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._BETERM_VALUEDBColumn
    End Get
  End Property

  Public ReadOnly Property BETERM_VALUEFICColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._BETERM_VALUEFICColumn
    End Get
  End Property

  Public ReadOnly Property BETERM_VALUEINFOCONDPARAMColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._BETERM_VALUEINFOCONDPARAMColumn
    End Get
  End Property

  Public ReadOnly Property BETERM_VALUEQMODEColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._BETERM_VALUEQMODEColumn
    End Get
  End Property

  ''' <summary>
  ''' DATEVKOSTST family, five members.
  ''' </summary>
  Public ReadOnly Property DATEVKOSTST_VALUEColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._DATEVKOSTST_VALUEColumn
    End Get
  End Property

  Public ReadOnly Property DATEVKOSTST_VALUEDBColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._DATEVKOSTST_VALUEDBColumn
    End Get
  End Property

  Public ReadOnly Property DATEVKOSTST_VALUEFICColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._DATEVKOSTST_VALUEFICColumn
    End Get
  End Property

  Public ReadOnly Property DATEVKOSTST_VALUEINFOCONDPARAMColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._DATEVKOSTST_VALUEINFOCONDPARAMColumn
    End Get
  End Property

  Public ReadOnly Property DATEVKOSTST_VALUEQMODEColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._DATEVKOSTST_VALUEQMODEColumn
    End Get
  End Property

  ''' <summary>
  ''' DENNEVGART family with VALUE1 to VALUE3, eight members in all.
  ''' </summary>
  Public ReadOnly Property DENNEVGART_VALUEColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._DENNEVGART_VALUEColumn
    End Get
  End Property

  Public ReadOnly Property DENNEVGART_VALUE1Column() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._DENNEVGART_VALUE1Column
    End Get
  End Property

  Public ReadOnly Property DENNEVGART_VALUE2Column() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._DENNEVGART_VALUE2Column
    End Get
  End Property

  ''' <summary>
  ''' Last numbered DENNEVGART variant before its DB member.
  ''' </summary>
  Public ReadOnly Property DENNEVGART_VALUE3Column() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._DENNEVGART_VALUE3Column
    End Get
  End Property

  Public ReadOnly Property DENNEVGART_VALUEDBColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._DENNEVGART_VALUEDBColumn
    End Get
  End Property

  Public ReadOnly Property DENNEVGART_VALUEFICColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._DENNEVGART_VALUEFICColumn
    End Get
  End Property

  Public ReadOnly Property DENNEVGART_VALUEINFOCONDPARAMColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._DENNEVGART_VALUEINFOCONDPARAMColumn
    End Get
  End Property

  Public ReadOnly Property DENNEVGART_VALUEQMODEColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._DENNEVGART_VALUEQMODEColumn
    End Get
  End Property

  ''' <summary>
  ''' FOBR family, five String members. The same stem sits inside the Integer-typed
  ''' VGAR_FOBRDLGColumn, and the types differ.
  ''' </summary>
  Public ReadOnly Property FOBR_VALUEColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._FOBR_VALUEColumn
    End Get
  End Property

  Public ReadOnly Property FOBR_VALUEDBColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._FOBR_VALUEDBColumn
    End Get
  End Property

  Public ReadOnly Property FOBR_VALUEFICColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._FOBR_VALUEFICColumn
    End Get
  End Property

  Public ReadOnly Property FOBR_VALUEINFOCONDPARAMColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._FOBR_VALUEINFOCONDPARAMColumn
    End Get
  End Property

  Public ReadOnly Property FOBR_VALUEQMODEColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._FOBR_VALUEQMODEColumn
    End Get
  End Property

  ''' <summary>
  ''' GRAFIKPRALGO family, five members.
  ''' </summary>
  Public ReadOnly Property GRAFIKPRALGO_VALUEColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._GRAFIKPRALGO_VALUEColumn
    End Get
  End Property

  Public ReadOnly Property GRAFIKPRALGO_VALUEDBColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._GRAFIKPRALGO_VALUEDBColumn
    End Get
  End Property

  Public ReadOnly Property GRAFIKPRALGO_VALUEFICColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._GRAFIKPRALGO_VALUEFICColumn
    End Get
  End Property

  Public ReadOnly Property GRAFIKPRALGO_VALUEINFOCONDPARAMColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._GRAFIKPRALGO_VALUEINFOCONDPARAMColumn
    End Get
  End Property

  Public ReadOnly Property GRAFIKPRALGO_VALUEQMODEColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._GRAFIKPRALGO_VALUEQMODEColumn
    End Get
  End Property

  ''' <summary>
  ''' LANDSL family with two numbered variants, VALUE1 and VALUE2, seven members in all.
  ''' </summary>
  Public ReadOnly Property LANDSL_VALUEColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._LANDSL_VALUEColumn
    End Get
  End Property

  Public ReadOnly Property LANDSL_VALUE1Column() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._LANDSL_VALUE1Column
    End Get
  End Property

  Public ReadOnly Property LANDSL_VALUE2Column() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._LANDSL_VALUE2Column
    End Get
  End Property

  Public ReadOnly Property LANDSL_VALUEDBColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._LANDSL_VALUEDBColumn
    End Get
  End Property

  Public ReadOnly Property LANDSL_VALUEFICColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._LANDSL_VALUEFICColumn
    End Get
  End Property

  Public ReadOnly Property LANDSL_VALUEINFOCONDPARAMColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._LANDSL_VALUEINFOCONDPARAMColumn
    End Get
  End Property

  Public ReadOnly Property LANDSL_VALUEQMODEColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._LANDSL_VALUEQMODEColumn
    End Get
  End Property

  ''' <summary>
  ''' PAERZGRU family, the largest, with VALUE1 to VALUE8, thirteen members in all: VALUE, eight
  ''' numbered, then DB, FIC, INFOCONDPARAM and QMODE.
  ''' </summary>
  Public ReadOnly Property PAERZGRU_VALUEColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._PAERZGRU_VALUEColumn
    End Get
  End Property

  Public ReadOnly Property PAERZGRU_VALUE1Column() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._PAERZGRU_VALUE1Column
    End Get
  End Property

  Public ReadOnly Property PAERZGRU_VALUE2Column() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._PAERZGRU_VALUE2Column
    End Get
  End Property

  Public ReadOnly Property PAERZGRU_VALUE3Column() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._PAERZGRU_VALUE3Column
    End Get
  End Property

  Public ReadOnly Property PAERZGRU_VALUE4Column() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._PAERZGRU_VALUE4Column
    End Get
  End Property

  Public ReadOnly Property PAERZGRU_VALUE5Column() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._PAERZGRU_VALUE5Column
    End Get
  End Property

  Public ReadOnly Property PAERZGRU_VALUE6Column() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._PAERZGRU_VALUE6Column
    End Get
  End Property

  Public ReadOnly Property PAERZGRU_VALUE7Column() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._PAERZGRU_VALUE7Column
    End Get
  End Property

  ''' <summary>
  ''' Highest numbered variant in this class. After it, PAERZGRU returns to the standard DB, FIC,
  ''' INFOCONDPARAM, QMODE tail.
  ''' </summary>
  Public ReadOnly Property PAERZGRU_VALUE8Column() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._PAERZGRU_VALUE8Column
    End Get
  End Property

  Public ReadOnly Property PAERZGRU_VALUEDBColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._PAERZGRU_VALUEDBColumn
    End Get
  End Property

  Public ReadOnly Property PAERZGRU_VALUEFICColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._PAERZGRU_VALUEFICColumn
    End Get
  End Property

  Public ReadOnly Property PAERZGRU_VALUEINFOCONDPARAMColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._PAERZGRU_VALUEINFOCONDPARAMColumn
    End Get
  End Property

  Public ReadOnly Property PAERZGRU_VALUEQMODEColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._PAERZGRU_VALUEQMODEColumn
    End Get
  End Property

  ''' <summary>
  ''' PAVISBLATT family, five members. Its stem also appears in the Integer-typed
  ''' VGAR_PAVISBLATTDLGColumn.
  ''' </summary>
  Public ReadOnly Property PAVISBLATT_VALUEColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._PAVISBLATT_VALUEColumn
    End Get
  End Property

  Public ReadOnly Property PAVISBLATT_VALUEDBColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._PAVISBLATT_VALUEDBColumn
    End Get
  End Property

  Public ReadOnly Property PAVISBLATT_VALUEFICColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._PAVISBLATT_VALUEFICColumn
    End Get
  End Property

  Public ReadOnly Property PAVISBLATT_VALUEINFOCONDPARAMColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._PAVISBLATT_VALUEINFOCONDPARAMColumn
    End Get
  End Property

  Public ReadOnly Property PAVISBLATT_VALUEQMODEColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._PAVISBLATT_VALUEQMODEColumn
    End Get
  End Property

  ''' <summary>
  ''' PAVISVGART family with VALUE1 to VALUE3, eight members, the same shape as DENNEVGART.
  ''' </summary>
  Public ReadOnly Property PAVISVGART_VALUEColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._PAVISVGART_VALUEColumn
    End Get
  End Property

  Public ReadOnly Property PAVISVGART_VALUE1Column() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._PAVISVGART_VALUE1Column
    End Get
  End Property

  Public ReadOnly Property PAVISVGART_VALUE2Column() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._PAVISVGART_VALUE2Column
    End Get
  End Property

  Public ReadOnly Property PAVISVGART_VALUE3Column() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._PAVISVGART_VALUE3Column
    End Get
  End Property

  Public ReadOnly Property PAVISVGART_VALUEDBColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._PAVISVGART_VALUEDBColumn
    End Get
  End Property

  Public ReadOnly Property PAVISVGART_VALUEFICColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._PAVISVGART_VALUEFICColumn
    End Get
  End Property

  Public ReadOnly Property PAVISVGART_VALUEINFOCONDPARAMColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._PAVISVGART_VALUEINFOCONDPARAMColumn
    End Get
  End Property

  Public ReadOnly Property PAVISVGART_VALUEQMODEColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._PAVISVGART_VALUEQMODEColumn
    End Get
  End Property

  ''' <summary>
  ''' PRÜFALGO family, five members. The Ü is part of the identifier and must be typed exactly.
  ''' </summary>
  Public ReadOnly Property PRÜFALGO_VALUEColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._PRÜFALGO_VALUEColumn
    End Get
  End Property

  Public ReadOnly Property PRÜFALGO_VALUEDBColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._PRÜFALGO_VALUEDBColumn
    End Get
  End Property

  Public ReadOnly Property PRÜFALGO_VALUEFICColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._PRÜFALGO_VALUEFICColumn
    End Get
  End Property

  Public ReadOnly Property PRÜFALGO_VALUEINFOCONDPARAMColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._PRÜFALGO_VALUEINFOCONDPARAMColumn
    End Get
  End Property

  Public ReadOnly Property PRÜFALGO_VALUEQMODEColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._PRÜFALGO_VALUEQMODEColumn
    End Get
  End Property

  ''' <summary>
  ''' REZIGRU family, five members.
  ''' </summary>
  Public ReadOnly Property REZIGRU_VALUEColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._REZIGRU_VALUEColumn
    End Get
  End Property

  Public ReadOnly Property REZIGRU_VALUEDBColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._REZIGRU_VALUEDBColumn
    End Get
  End Property

  Public ReadOnly Property REZIGRU_VALUEFICColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._REZIGRU_VALUEFICColumn
    End Get
  End Property

  Public ReadOnly Property REZIGRU_VALUEINFOCONDPARAMColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._REZIGRU_VALUEINFOCONDPARAMColumn
    End Get
  End Property

  Public ReadOnly Property REZIGRU_VALUEQMODEColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._REZIGRU_VALUEQMODEColumn
    End Get
  End Property

  ''' <summary>
  ''' STAASWGRU family, five members.
  ''' </summary>
  Public ReadOnly Property STAASWGRU_VALUEColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._STAASWGRU_VALUEColumn
    End Get
  End Property

  Public ReadOnly Property STAASWGRU_VALUEDBColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._STAASWGRU_VALUEDBColumn
    End Get
  End Property

  Public ReadOnly Property STAASWGRU_VALUEFICColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._STAASWGRU_VALUEFICColumn
    End Get
  End Property

  Public ReadOnly Property STAASWGRU_VALUEINFOCONDPARAMColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._STAASWGRU_VALUEINFOCONDPARAMColumn
    End Get
  End Property

  Public ReadOnly Property STAASWGRU_VALUEQMODEColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._STAASWGRU_VALUEQMODEColumn
    End Get
  End Property

  ''' <summary>
  ''' TAXERM family, five members.
  ''' </summary>
  Public ReadOnly Property TAXERM_VALUEColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._TAXERM_VALUEColumn
    End Get
  End Property

  Public ReadOnly Property TAXERM_VALUEDBColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._TAXERM_VALUEDBColumn
    End Get
  End Property

  Public ReadOnly Property TAXERM_VALUEFICColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._TAXERM_VALUEFICColumn
    End Get
  End Property

  Public ReadOnly Property TAXERM_VALUEINFOCONDPARAMColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._TAXERM_VALUEINFOCONDPARAMColumn
    End Get
  End Property

  Public ReadOnly Property TAXERM_VALUEQMODEColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._TAXERM_VALUEQMODEColumn
    End Get
  End Property

  ''' <summary>
  ''' UAKTGRU family, five members.
  ''' </summary>
  Public ReadOnly Property UAKTGRU_VALUEColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._UAKTGRU_VALUEColumn
    End Get
  End Property

  Public ReadOnly Property UAKTGRU_VALUEDBColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._UAKTGRU_VALUEDBColumn
    End Get
  End Property

  Public ReadOnly Property UAKTGRU_VALUEFICColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._UAKTGRU_VALUEFICColumn
    End Get
  End Property

  Public ReadOnly Property UAKTGRU_VALUEINFOCONDPARAMColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._UAKTGRU_VALUEINFOCONDPARAMColumn
    End Get
  End Property

  Public ReadOnly Property UAKTGRU_VALUEQMODEColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._UAKTGRU_VALUEQMODEColumn
    End Get
  End Property

  ''' <summary>
  ''' ÜBERGKLA family, the last of the 21. It sits after UAKTGRU in the alphabetical run, and its
  ''' name starts with Ü, which VB accepts as a first identifier character.
  ''' </summary>
  Public ReadOnly Property ÜBERGKLA_VALUEColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._ÜBERGKLA_VALUEColumn
    End Get
  End Property

  Public ReadOnly Property ÜBERGKLA_VALUEDBColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._ÜBERGKLA_VALUEDBColumn
    End Get
  End Property

  Public ReadOnly Property ÜBERGKLA_VALUEFICColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._ÜBERGKLA_VALUEFICColumn
    End Get
  End Property

  Public ReadOnly Property ÜBERGKLA_VALUEINFOCONDPARAMColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._ÜBERGKLA_VALUEINFOCONDPARAMColumn
    End Get
  End Property

  ''' <summary>
  ''' Last column property in this class, closing the ÜBERGKLA family.
  ''' </summary>
  Public ReadOnly Property ÜBERGKLA_VALUEQMODEColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return Me._ÜBERGKLA_VALUEQMODEColumn
    End Get
  End Property


#End Region


  ''' <summary>
  ''' Factory for the row objects of this view. It pairs the view with the inner row so the
  ''' resulting VGARRowView can reach both, and returns it typed as ModelRowBase to match the
  ''' override's signature.
  ''' </summary>
  Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase

    ' CType on a reference type throws InvalidCastException at run time when innerRow is not a
    ' VGARTable.VGARRow. A Nothing innerRow converts to Nothing without error and is passed on as
    ' is.
    Return New VGARRowView(Me, CType(innerRow, VGARTable.VGARRow))

  End Function

  ''' <summary>
  ''' Reports the same class that NewRow constructs. If NewRow is changed to build a different row
  ''' type, this property must change with it, or the two will disagree.
  ''' </summary>
  Public Overrides ReadOnly Property RowType() As System.Type
    Get
      ' GetType is resolved at compile time, so this getter allocates nothing and returns the same
      ' Type object on every call.
      Return GetType(VGARRowView)
    End Get
  End Property


End Class


End Namespace
