' Builds the view's column list for the S018 model view. The CreateColumns override fetches six
' typed tables from the _tables lookup by key, then creates one ModelColumn per source column and
' appends it to Columns, in the order the statements appear. The S018 table's own columns come
' first, followed by the VALUE-family columns of the CURRENCYID, INSTEADOFNULL, UNITID,
' VARFIELDCONTEXT and VZDFID tables. Each created column is also stored in a private field, so the
' typed read-only properties return Nothing until CreateColumns has run.
Option Explicit On
Option Infer On
Option Strict On

Imports ObroFen.Data.Pattern.Definitions
Imports ObroFen.Data


Namespace BaseTypes.PO.S018
  Partial Public Class S018View : Inherits ObroFen.Data.Specialized.ModelView

#Region "Overrides"

    ''' <summary>
    ''' Erzeugt alle Viewspalten
    ''' </summary>
    Protected Overrides Sub CreateColumns()

      ' The key strings must match the entries in _tables exactly. CType throws
      ' InvalidCastException if an entry is a different table type. If an entry holds Nothing, the
      ' cast still succeeds, and the first member access on that table further down throws
      ' NullReferenceException.
      Dim s018tbl As S018Table = CType(_tables.Value("S018"), S018Table)
      Dim currencyidtbl As CURRENCYIDTable = CType(_tables.Value("CURRENCYID"), CURRENCYIDTable)
      ' The same lookup as the other tables, only under a differently styled local name. The key
      ' is still "INSTEADOFNULL".
      Dim instead_of_null As INSTEADOFNULLTable =
                                                CType(_tables.Value("INSTEADOFNULL"), INSTEADOFNULLTable)
      Dim unitidtbl As UNITIDTable = CType(_tables.Value("UNITID"), UNITIDTable)
      Dim varfield_ctx As VARFIELDCONTEXTTable = CType(_tables.Value("VARFIELDCONTEXT"), VARFIELDCONTEXTTable)
      Dim vzdfidtbl As VZDFIDTable = CType(_tables.Value("VZDFID"), VZDFIDTable)

      ' Every column follows one pattern: a view name made of the table key, an underscore and the
      ' source column name; the source column taken from the typed table; a converter; and a
      ' fourth value matching the column's type. Columns receives them in statement order, so
      ' moving a block changes that column's position in Columns.
      _S018_ATRTYPEColumn = New ObroFen.Data.Generic.ModelColumn(Of Int32, Int32) _
          ("S018_ATRTYPE", s018tbl.ATRTYPEColumn, Nothing, 0)
      Columns.Add(_S018_ATRTYPEColumn)

      ' String columns pass Nothing for both the converter and the fourth argument, because the
      ' two type arguments are identical and no conversion is needed.
      _S018_BEZEICHNUNGColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String) _
          ("S018_BEZEICHNUNG", s018tbl.BEZEICHNUNGColumn, Nothing, Nothing)
      Columns.Add(_S018_BEZEICHNUNGColumn)

      _S018_CAPTIONVALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String) _
          ("S018_CAPTIONVALUE", s018tbl.CAPTIONVALUEColumn, Nothing, Nothing)
      Columns.Add(_S018_CAPTIONVALUEColumn)

      ' Columns declared Of Boolean, Int32 are the only ones given a converter, an
      ' Int32BooleanConverter. Each gets a new converter instance, and all of them pass a Boolean
      ' fourth argument, here False.
      _S018_COLORGRADIENTColumn = New ObroFen.Data.Generic.ModelColumn(Of Boolean, Int32)("S018_COLORGRADIENT", s018tbl.COLORGRADIENTColumn, New ObroFen.ValueConverter.Int32BooleanConverter(), False)
      Columns.Add(_S018_COLORGRADIENTColumn)

      ' Int32 columns such as this one have identical type arguments, take no converter and pass 0
      ' as the fourth argument.
      _S018_COPYMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of Int32, Int32) _
          ("S018_COPYMODE", s018tbl.COPYMODEColumn, Nothing, 0)
      Columns.Add(_S018_COPYMODEColumn)

      _S018_DOMAINRESTRICTIONColumn = New ObroFen.Data.Generic.ModelColumn(Of Int32, Int32) _
          ("S018_DOMAINRESTRICTION", s018tbl.DOMAINRESTRICTIONColumn, Nothing, 0)
      Columns.Add(_S018_DOMAINRESTRICTIONColumn)

      ' This is the only Boolean column here whose fourth argument is True. Every other
      ' Int32BooleanConverter column passes False, so copying this block as a template carries
      ' that difference along.
      _S018_ISATTRIBUTEColumn = New ObroFen.Data.Generic.ModelColumn(Of Boolean, Int32)("S018_ISATTRIBUTE", s018tbl.ISATTRIBUTEColumn, New ObroFen.ValueConverter.Int32BooleanConverter(), True)
      Columns.Add(_S018_ISATTRIBUTEColumn)

      ' MUSTSETDATE and NULLVALUEALLOWED stay plain Int32 columns without a converter, so callers
      ' see the stored integer rather than a Boolean.
      _S018_MUSTSETDATEColumn = New ObroFen.Data.Generic.ModelColumn(Of Int32, Int32) _
          ("S018_MUSTSETDATE", s018tbl.MUSTSETDATEColumn, Nothing, 0)
      Columns.Add(_S018_MUSTSETDATEColumn)

      _S018_NULLVALUEALLOWEDColumn = New ObroFen.Data.Generic.ModelColumn(Of Int32, Int32) _
          ("S018_NULLVALUEALLOWED", s018tbl.NULLVALUEALLOWEDColumn, Nothing, 0)
      Columns.Add(_S018_NULLVALUEALLOWEDColumn)

      _S018_ONLYONCEColumn = New ObroFen.Data.Generic.ModelColumn(Of Boolean, Int32)("S018_ONLYONCE", s018tbl.ONLYONCEColumn, New ObroFen.ValueConverter.Int32BooleanConverter(), False)
      Columns.Add(_S018_ONLYONCEColumn)

      _S018_PATTERNColumn = New ObroFen.Data.Generic.ModelColumn(Of Int32, Int32) _
          ("S018_PATTERN", s018tbl.PATTERNColumn, Nothing, 0)
      Columns.Add(_S018_PATTERNColumn)

      ' The PKEY column is added like any other String column. Nothing in this method treats it
      ' differently from the descriptive text columns.
      _S018_PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String) _
          ("S018_PKEY", s018tbl.PKEYColumn, Nothing, Nothing)
      Columns.Add(_S018_PKEYColumn)

      _S018_PROTECTColumn = New ObroFen.Data.Generic.ModelColumn(Of Boolean, Int32)("S018_PROTECT", s018tbl.PROTECTColumn, New ObroFen.ValueConverter.Int32BooleanConverter(), False)
      Columns.Add(_S018_PROTECTColumn)

      _S018_TOOLTIPTEXTColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String) _
          ("S018_TOOLTIPTEXT", s018tbl.TOOLTIPTEXTColumn, Nothing, Nothing)
      Columns.Add(_S018_TOOLTIPTEXTColumn)

      _S018_UNITDECIMALColumn = New ObroFen.Data.Generic.ModelColumn(Of Int32, Int32) _
          ("S018_UNITDECIMAL", s018tbl.UNITDECIMALColumn, Nothing, 0)
      Columns.Add(_S018_UNITDECIMALColumn)

      ' UNITMAX and UNITMIN are the only Decimal columns. The 0D literal keeps the fourth argument
      ' typed as Decimal, matching both type arguments.
      _S018_UNITMAXColumn = New ObroFen.Data.Generic.ModelColumn(Of Decimal, Decimal) _
          ("S018_UNITMAX", s018tbl.UNITMAXColumn, Nothing, 0D)
      Columns.Add(_S018_UNITMAXColumn)

      _S018_UNITMINColumn = New ObroFen.Data.Generic.ModelColumn(Of Decimal, Decimal) _
          ("S018_UNITMIN", s018tbl.UNITMINColumn, Nothing, 0D)
      Columns.Add(_S018_UNITMINColumn)

      ' USEUNITMAX and USEUNITMIN go through the Int32BooleanConverter with False, just like the
      ' other flag columns above.
      _S018_USEUNITMAXColumn = New ObroFen.Data.Generic.ModelColumn(Of Boolean, Int32)("S018_USEUNITMAX", s018tbl.USEUNITMAXColumn, New ObroFen.ValueConverter.Int32BooleanConverter(), False)
      Columns.Add(_S018_USEUNITMAXColumn)

      _S018_USEUNITMINColumn = New ObroFen.Data.Generic.ModelColumn(Of Boolean, Int32)("S018_USEUNITMIN", s018tbl.USEUNITMINColumn, New ObroFen.ValueConverter.Int32BooleanConverter(), False)
      Columns.Add(_S018_USEUNITMINColumn)

      _S018_VARFIELDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String) _
          ("S018_VARFIELDQMODE", s018tbl.VARFIELDQMODEColumn, Nothing, Nothing)
      Columns.Add(_S018_VARFIELDQMODEColumn)

      ' WITHCOLORSCALE and WITHDATE are Int32 columns without a converter, while WITHREFERENCE
      ' just below is a converted Boolean column. Check the declared type before treating these as
      ' alike.
      _S018_WITHCOLORSCALEColumn = New ObroFen.Data.Generic.ModelColumn(Of Int32, Int32) _
          ("S018_WITHCOLORSCALE", s018tbl.WITHCOLORSCALEColumn, Nothing, 0)
      Columns.Add(_S018_WITHCOLORSCALEColumn)

      _S018_WITHDATEColumn = New ObroFen.Data.Generic.ModelColumn(Of Int32, Int32) _
          ("S018_WITHDATE", s018tbl.WITHDATEColumn, Nothing, 0)
      Columns.Add(_S018_WITHDATEColumn)

      _S018_WITHREFERENCEColumn = New ObroFen.Data.Generic.ModelColumn(Of Boolean, Int32)("S018_WITHREFERENCE", s018tbl.WITHREFERENCEColumn, New ObroFen.ValueConverter.Int32BooleanConverter(), False)
      Columns.Add(_S018_WITHREFERENCEColumn)

      ' From here on, the columns come from the lookup tables rather than S018. Each lookup table
      ' contributes VALUE, VALUEDB, VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE, all String with
      ' Nothing for converter and fourth argument. The table key prefix keeps the view names
      ' unique even though the source column names repeat.
      _CURRENCYID_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String) _
          ("CURRENCYID_VALUE", currencyidtbl.VALUEColumn, Nothing, Nothing)
      Columns.Add(_CURRENCYID_VALUEColumn)

      _CURRENCYID_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String) _
          ("CURRENCYID_VALUEDB", currencyidtbl.VALUEDBColumn, Nothing, Nothing)
      Columns.Add(_CURRENCYID_VALUEDBColumn)

      _CURRENCYID_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String) _
          ("CURRENCYID_VALUEFIC", currencyidtbl.VALUEFICColumn, Nothing, Nothing)
      Columns.Add(_CURRENCYID_VALUEFICColumn)

      _CURRENCYID_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String) _
          ("CURRENCYID_VALUEINFOCONDPARAM", currencyidtbl.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
      Columns.Add(_CURRENCYID_VALUEINFOCONDPARAMColumn)

      _CURRENCYID_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String) _
          ("CURRENCYID_VALUEQMODE", currencyidtbl.VALUEQMODEColumn, Nothing, Nothing)
      Columns.Add(_CURRENCYID_VALUEQMODEColumn)

      ' The INSTEADOFNULL columns are read through the instead_of_null local, with the same five
      ' VALUE columns as CURRENCYID.
      _INSTEADOFNULL_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String) _
          ("INSTEADOFNULL_VALUE", instead_of_null.VALUEColumn, Nothing, Nothing)
      Columns.Add(_INSTEADOFNULL_VALUEColumn)

      _INSTEADOFNULL_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String) _
          ("INSTEADOFNULL_VALUEDB", instead_of_null.VALUEDBColumn, Nothing, Nothing)
      Columns.Add(_INSTEADOFNULL_VALUEDBColumn)

      _INSTEADOFNULL_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String) _
          ("INSTEADOFNULL_VALUEFIC", instead_of_null.VALUEFICColumn, Nothing, Nothing)
      Columns.Add(_INSTEADOFNULL_VALUEFICColumn)

      _INSTEADOFNULL_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String) _
          ("INSTEADOFNULL_VALUEINFOCONDPARAM", instead_of_null.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
      Columns.Add(_INSTEADOFNULL_VALUEINFOCONDPARAMColumn)

      _INSTEADOFNULL_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String) _
          ("INSTEADOFNULL_VALUEQMODE", instead_of_null.VALUEQMODEColumn, Nothing, Nothing)
      Columns.Add(_INSTEADOFNULL_VALUEQMODEColumn)

      ' UNITID adds the same five columns, in the same order as the two tables before it.
      _UNITID_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String) _
          ("UNITID_VALUE", unitidtbl.VALUEColumn, Nothing, Nothing)
      Columns.Add(_UNITID_VALUEColumn)

      _UNITID_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String) _
          ("UNITID_VALUEDB", unitidtbl.VALUEDBColumn, Nothing, Nothing)
      Columns.Add(_UNITID_VALUEDBColumn)

      _UNITID_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String) _
          ("UNITID_VALUEFIC", unitidtbl.VALUEFICColumn, Nothing, Nothing)
      Columns.Add(_UNITID_VALUEFICColumn)

      _UNITID_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String) _
          ("UNITID_VALUEINFOCONDPARAM", unitidtbl.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
      Columns.Add(_UNITID_VALUEINFOCONDPARAMColumn)

      _UNITID_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String) _
          ("UNITID_VALUEQMODE", unitidtbl.VALUEQMODEColumn, Nothing, Nothing)
      Columns.Add(_UNITID_VALUEQMODEColumn)

      ' VARFIELDCONTEXT adds VALUE1 and VALUE2 between VALUE and VALUEDB, so its block contributes
      ' seven columns instead of five.
      _VARFIELDCONTEXT_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String) _
          ("VARFIELDCONTEXT_VALUE", varfield_ctx.VALUEColumn, Nothing, Nothing)
      Columns.Add(_VARFIELDCONTEXT_VALUEColumn)

      _VARFIELDCONTEXT_VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String, String) _
          ("VARFIELDCONTEXT_VALUE1", varfield_ctx.VALUE1Column, Nothing, Nothing)
      Columns.Add(_VARFIELDCONTEXT_VALUE1Column)

      _VARFIELDCONTEXT_VALUE2Column = New ObroFen.Data.Generic.ModelColumn(Of String, String) _
          ("VARFIELDCONTEXT_VALUE2", varfield_ctx.VALUE2Column, Nothing, Nothing)
      Columns.Add(_VARFIELDCONTEXT_VALUE2Column)

      _VARFIELDCONTEXT_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String) _
          ("VARFIELDCONTEXT_VALUEDB", varfield_ctx.VALUEDBColumn, Nothing, Nothing)
      Columns.Add(_VARFIELDCONTEXT_VALUEDBColumn)

      _VARFIELDCONTEXT_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String) _
          ("VARFIELDCONTEXT_VALUEFIC", varfield_ctx.VALUEFICColumn, Nothing, Nothing)
      Columns.Add(_VARFIELDCONTEXT_VALUEFICColumn)

      _VARFIELDCONTEXT_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String) _
          ("VARFIELDCONTEXT_VALUEINFOCONDPARAM", varfield_ctx.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
      Columns.Add(_VARFIELDCONTEXT_VALUEINFOCONDPARAMColumn)

      _VARFIELDCONTEXT_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String) _
          ("VARFIELDCONTEXT_VALUEQMODE", varfield_ctx.VALUEQMODEColumn, Nothing, Nothing)
      Columns.Add(_VARFIELDCONTEXT_VALUEQMODEColumn)

      ' VZDFID has the widest set, VALUE through VALUE3 plus the four shared columns, eight in
      ' all. It is also the last table added, so its columns end the Columns list.
      _VZDFID_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String) _
          ("VZDFID_VALUE", vzdfidtbl.VALUEColumn, Nothing, Nothing)
      Columns.Add(_VZDFID_VALUEColumn)

      _VZDFID_VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String, String) _
          ("VZDFID_VALUE1", vzdfidtbl.VALUE1Column, Nothing, Nothing)
      Columns.Add(_VZDFID_VALUE1Column)

      _VZDFID_VALUE2Column = New ObroFen.Data.Generic.ModelColumn(Of String, String) _
          ("VZDFID_VALUE2", vzdfidtbl.VALUE2Column, Nothing, Nothing)
      Columns.Add(_VZDFID_VALUE2Column)

      _VZDFID_VALUE3Column = New ObroFen.Data.Generic.ModelColumn(Of String, String) _
          ("VZDFID_VALUE3", vzdfidtbl.VALUE3Column, Nothing, Nothing)
      Columns.Add(_VZDFID_VALUE3Column)

      _VZDFID_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String) _
          ("VZDFID_VALUEDB", vzdfidtbl.VALUEDBColumn, Nothing, Nothing)
      Columns.Add(_VZDFID_VALUEDBColumn)

      _VZDFID_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String) _
          ("VZDFID_VALUEFIC", vzdfidtbl.VALUEFICColumn, Nothing, Nothing)
      Columns.Add(_VZDFID_VALUEFICColumn)

      _VZDFID_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String) _
          ("VZDFID_VALUEINFOCONDPARAM", vzdfidtbl.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
      Columns.Add(_VZDFID_VALUEINFOCONDPARAMColumn)

      _VZDFID_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String) _
          ("VZDFID_VALUEQMODE", vzdfidtbl.VALUEQMODEColumn, Nothing, Nothing)
      Columns.Add(_VZDFID_VALUEQMODEColumn)

    End Sub


#End Region


    ''' <summary>
    ''' Returns the field filled by CreateColumns. Before that method has run, this property yields
    ''' Nothing, and any later change to the field's assignment shows up here directly.
    ''' </summary>
    Public ReadOnly Property S018_ATRTYPEColumn() As ObroFen.Data.Generic.ModelColumn(Of Int32, Int32)
      Get
        Return _S018_ATRTYPEColumn
      End Get
    End Property
    ''' <summary>
    ''' Like the other properties here, this is a plain pass-through of the stored column. It never
    ''' builds a column itself.
    ''' </summary>
    Public ReadOnly Property S018_BEZEICHNUNGColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _S018_BEZEICHNUNGColumn
      End Get
    End Property
    Public ReadOnly Property S018_CAPTIONVALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _S018_CAPTIONVALUEColumn
      End Get
    End Property
    ''' <summary>
    ''' The exposed type is ModelColumn(Of Boolean, Int32), matching the converter-based
    ''' construction in CreateColumns. Changing one without the other breaks compilation under
    ''' Option Strict On.
    ''' </summary>
    Public ReadOnly Property S018_COLORGRADIENTColumn() As ObroFen.Data.Generic.ModelColumn(Of Boolean, Int32)
      Get
        Return _S018_COLORGRADIENTColumn
      End Get
    End Property
    Public ReadOnly Property S018_COPYMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of Int32, Int32)
      Get
        Return _S018_COPYMODEColumn
      End Get
    End Property
    ''' <summary>
    ''' The last typed accessor declared in this part. It returns the same instance that was added
    ''' to Columns.
    ''' </summary>
    Public ReadOnly Property S018_DOMAINRESTRICTIONColumn() As ObroFen.Data.Generic.ModelColumn(Of Int32, Int32)
      Get
        Return _S018_DOMAINRESTRICTIONColumn
      End Get
    End Property
    ''' <summary>
    ''' In the code shown, these fields are written only inside CreateColumns and read only by the
    ''' matching properties. Their declared generic types must match the ModelColumn constructed for
    ''' each.
    ''' </summary>
    Private _S018_ATRTYPEColumn As ObroFen.Data.Generic.ModelColumn(Of Int32, Int32)
    Private _S018_BEZEICHNUNGColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Private _S018_CAPTIONVALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Private _S018_COLORGRADIENTColumn As ObroFen.Data.Generic.ModelColumn(Of Boolean, Int32)
    Private _S018_COPYMODEColumn As ObroFen.Data.Generic.ModelColumn(Of Int32, Int32)
    Private _S018_DOMAINRESTRICTIONColumn As ObroFen.Data.Generic.ModelColumn(Of Int32, Int32)


  End Class

End Namespace
