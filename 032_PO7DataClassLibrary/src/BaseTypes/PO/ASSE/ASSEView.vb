Imports System.ComponentModel
Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic
Imports PatConstants

Namespace BaseTypes.PO.ASSE
   Partial Public Class ASSEView

      Inherits ObroFen.Data.Specialized.ModelView

#Region "View Class"

      ''' <summary>
      ''' Builds a new ASSETable over the document, which creates all child tables and relations,
      ''' then wraps it in this view.
      ''' </summary>
      Public Sub New(ByVal document As ASSEDocument)
         ' The document reaches only the new ASSETable, whose constructor passes it to its own
         ' base, adds the seven columns, builds the thirteen child tables and creates their
         ' relations. Control then continues in the table-wrapping constructor below, so the view
         ' name is set in one place.
         Me.New(New ASSETable(document))
      End Sub

      ''' <summary>
      ''' Wraps an existing main table under the fixed view name "ASSE".
      ''' </summary>
      Public Sub New(ByVal mt As ASSETable)
         ' Every constructor ends in a base call with the literal "ASSE", so all views of this
         ' type get the same name whatever table or parent they receive. This overload is also the
         ' one ASSETable.CreateView uses.
         MyBase.New("ASSE", mt)
      End Sub

      ''' <summary>
      ''' View over rows reached from a parent row view through the given relation.
      ''' </summary>
      Public Sub New(ByVal parentRow As ASSERowView, ByVal relation As ModelRelation)
         ' No ASSETable is passed on this path. The base constructor gets the parent row view and
         ' the relation instead, so the rows this view covers depend on that pair rather than on a
         ' table argument.
         MyBase.New("ASSE", parentRow, relation)
      End Sub

      ''' <summary>
      ''' Same as above, but the parent is a plain ASSERow.
      ''' </summary>
      Public Sub New(ByVal parentRow As ASSETable.ASSERow, ByVal relation As ModelRelation)
         ' This is the same base call as the ASSERowView overload. VB overload resolution picks
         ' this one when the argument's declared type is ASSETable.ASSERow, so a caller holding a
         ' plain table row does not have to wrap it first.
         MyBase.New("ASSE", parentRow, relation)
      End Sub
#End Region

#Region "View Definition"


      ''' <summary>
      ''' Create view columns 
      ''' </summary>
      ''' <remarks>
      ''' </remarks>
      Protected Overrides Sub CreateColumns()

         ' The five source tables are fetched by name and cast to the nested types. Every column
         ' below depends on these lookups yielding the expected tables.
         Dim _ASSE As ASSETable = CType(_tables.Value("ASSE"), PO7DataClassLibrary.BaseTypes.PO.ASSE.ASSEView.ASSETable)
         ' CType throws InvalidCastException when the entry under "BIBLLETTER" is some other table
         ' type. It must be this view's nested BIBLLETTERTable, which is the type
         ' ASSETable.CreateChildTables builds under that name.
         Dim _BIBLLETTER As BIBLLETTERTable = CType(_tables.Value("BIBLLETTER"), PO7DataClassLibrary.BaseTypes.PO.ASSE.ASSEView.BIBLLETTERTable)
         ' The same cast rule applies to CONTEXT. If CreateChildTables is overridden, the table
         ' under this name must still be, or derive from, the nested CONTEXTTable, or column
         ' creation stops here.
         Dim _CONTEXT As CONTEXTTable = CType(_tables.Value("CONTEXT"), PO7DataClassLibrary.BaseTypes.PO.ASSE.ASSEView.CONTEXTTable)
         ' The FOREIGNPKEYTable column fields used below are ReadOnly and assigned in that table's
         ' constructor, so they are already set once the table can be fetched here.
         Dim _FOREIGNPKEY As FOREIGNPKEYTable = CType(_tables.Value("FOREIGNPKEY"), PO7DataClassLibrary.BaseTypes.PO.ASSE.ASSEView.FOREIGNPKEYTable)
         ' STATUS is the last table fetched. FEGRUBER, both user tables, the ASSEST tables and
         ' _RELA_RELA are never read from _tables in this method.
         Dim _STATUS As STATUSTable = CType(_tables.Value("STATUS"), PO7DataClassLibrary.BaseTypes.PO.ASSE.ASSEView.STATUSTable)
         ' View columns are named table_column. ASSERowView reads them through these fields, so
         ' renaming one means changing both places. Defaults mirror the source columns: Nothing
         ' for strings, 0 for numbers, Date.MinValue for dates.
         _ASSE_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("ASSE_BEZEICHNUNG", _ASSE.BEZEICHNUNGColumn, Nothing, Nothing)
         ' The order of the Columns.Add calls is the view's column order. The ASSE columns are
         ' added alphabetically, starting with BEZEICHNUNG, while ASSETable puts PKEY first. A
         ' position in the view therefore does not match the same position in the table.
         Columns.Add(_ASSE_BEZEICHNUNGColumn)
         ' Both type arguments are Double because ASSERowView.ASSE_BIBLFAMID casts this field to
         ' ModelColumn(Of Double). The fourth argument, 0, matches the default of
         ' ASSETable.BIBLFAMIDColumn.
         _ASSE_BIBLFAMIDColumn = New ModelColumn(Of Double, Double)("ASSE_BIBLFAMID", _ASSE.BIBLFAMIDColumn, Nothing, 0)
         Columns.Add(_ASSE_BIBLFAMIDColumn)
         ' This is an Integer column. The row view property ASSE_BIBLSELECTOR casts it to
         ' ModelColumn(Of Integer), so the type arguments here and the cast there must change
         ' together.
         _ASSE_BIBLSELECTORColumn = New ModelColumn(Of Integer, Integer)("ASSE_BIBLSELECTOR", _ASSE.BIBLSELECTORColumn, Nothing, 0)
         Columns.Add(_ASSE_BIBLSELECTORColumn)
         ' PATTERN comes after BIBLSELECTOR only because of alphabetical order. In ASSETable it is
         ' the fourth column, between STATUSDAT and BIBLFAMID.
         _ASSE_PATTERNColumn = New ModelColumn(Of Integer, Integer)("ASSE_PATTERN", _ASSE.PATTERNColumn, Nothing, 0)
         Columns.Add(_ASSE_PATTERNColumn)
         ' The record key is exposed as an ordinary writable view column through
         ' ASSERowView.ASSE_PKEY. Its Nothing default matches ASSETable.PKEYColumn. New main rows
         ' get their key from ASSETable.InitRow, not from this default.
         _ASSE_PKEYColumn = New ModelColumn(Of String, String)("ASSE_PKEY", _ASSE.PKEYColumn, Nothing, Nothing)
         Columns.Add(_ASSE_PKEYColumn)
         ' Both type arguments are Date and the default is Date.MinValue, so the view cannot show
         ' an empty date differently from the minimum date.
         _ASSE_STATUSDATColumn = New ModelColumn(Of Date, Date)("ASSE_STATUSDAT", _ASSE.STATUSDATColumn, Nothing, Date.MinValue)
         Columns.Add(_ASSE_STATUSDATColumn)
         ' TARGETDATE is the seventh and last ASSE column. Once STATUS is done the view has 31
         ' columns: 7 from ASSE, 6 each from BIBLLETTER and FOREIGNPKEY, 7 from CONTEXT and 5 from
         ' STATUS.
         _ASSE_TARGETDATEColumn = New ModelColumn(Of Date, Date)("ASSE_TARGETDATE", _ASSE.TARGETDATEColumn, Nothing, Date.MinValue)
         Columns.Add(_ASSE_TARGETDATEColumn)
         ' Only the single-value lookups BIBLLETTER, CONTEXT, FOREIGNPKEY and STATUS are flattened
         ' here. FEGRUBER, the two user tables and the repeated child tables get no view columns,
         ' nor do the PKEY, REFPKEY and IDX of any lookup.
         _BIBLLETTER_VALUEColumn = New ModelColumn(Of String, String)("BIBLLETTER_VALUE", _BIBLLETTER.VALUEColumn, Nothing, Nothing)
         ' Lookup columns are also added alphabetically: VALUE, VALUE1, VALUEDB, VALUEFIC,
         ' VALUEINFOCONDPARAM, VALUEQMODE. In the tables themselves, VALUEDB and VALUE1 are the
         ' last two columns.
         Columns.Add(_BIBLLETTER_VALUEColumn)
         ' ASSERow.BIBLLETTER clears this column whenever the code changes. The view column is a
         ' plain column here and carries no such link.
         _BIBLLETTER_VALUE1Column = New ModelColumn(Of String, String)("BIBLLETTER_VALUE1", _BIBLLETTER.VALUE1Column, Nothing, Nothing)
         Columns.Add(_BIBLLETTER_VALUE1Column)
         ' VALUEDB holds the stored code. The row view shows it under the display name BIBLLETTER,
         ' which is also the name of the ASSERow property that reads the same table column.
         _BIBLLETTER_VALUEDBColumn = New ModelColumn(Of String, String)("BIBLLETTER_VALUEDB", _BIBLLETTER.VALUEDBColumn, Nothing, Nothing)
         Columns.Add(_BIBLLETTER_VALUEDBColumn)
         ' VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE are reachable only through these view
         ' columns and the lookup row classes. ASSERow has no named property for them.
         _BIBLLETTER_VALUEFICColumn = New ModelColumn(Of String, String)("BIBLLETTER_VALUEFIC", _BIBLLETTER.VALUEFICColumn, Nothing, Nothing)
         Columns.Add(_BIBLLETTER_VALUEFICColumn)
         _BIBLLETTER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BIBLLETTER_VALUEINFOCONDPARAM", _BIBLLETTER.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
         Columns.Add(_BIBLLETTER_VALUEINFOCONDPARAMColumn)
         _BIBLLETTER_VALUEQMODEColumn = New ModelColumn(Of String, String)("BIBLLETTER_VALUEQMODE", _BIBLLETTER.VALUEQMODEColumn, Nothing, Nothing)
         Columns.Add(_BIBLLETTER_VALUEQMODEColumn)
         ' CONTEXT contributes seven columns, one more than BIBLLETTER and FOREIGNPKEY, because it
         ' also has VALUE2.
         _CONTEXT_VALUEColumn = New ModelColumn(Of String, String)("CONTEXT_VALUE", _CONTEXT.VALUEColumn, Nothing, Nothing)
         ' CONTEXT_VALUE backs the row view property displayed as CONTEXT_DESC.
         ' ASSERow.CONTEXT_DESC reads the same table column.
         Columns.Add(_CONTEXT_VALUEColumn)
         _CONTEXT_VALUE1Column = New ModelColumn(Of String, String)("CONTEXT_VALUE1", _CONTEXT.VALUE1Column, Nothing, Nothing)
         Columns.Add(_CONTEXT_VALUE1Column)
         ' Among the four lookups flattened here, only CONTEXT has VALUE2. Because of alphabetical
         ' order it sits between VALUE1 and VALUEDB.
         _CONTEXT_VALUE2Column = New ModelColumn(Of String, String)("CONTEXT_VALUE2", _CONTEXT.VALUE2Column, Nothing, Nothing)
         Columns.Add(_CONTEXT_VALUE2Column)
         ' This is the CONTEXT code column. ASSERow.CONTEXT writes the same table column and, on a
         ' real change, also copies the code into VALUE.
         _CONTEXT_VALUEDBColumn = New ModelColumn(Of String, String)("CONTEXT_VALUEDB", _CONTEXT.VALUEDBColumn, Nothing, Nothing)
         Columns.Add(_CONTEXT_VALUEDBColumn)
         _CONTEXT_VALUEFICColumn = New ModelColumn(Of String, String)("CONTEXT_VALUEFIC", _CONTEXT.VALUEFICColumn, Nothing, Nothing)
         Columns.Add(_CONTEXT_VALUEFICColumn)
         _CONTEXT_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("CONTEXT_VALUEINFOCONDPARAM", _CONTEXT.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
         Columns.Add(_CONTEXT_VALUEINFOCONDPARAMColumn)
         _CONTEXT_VALUEQMODEColumn = New ModelColumn(Of String, String)("CONTEXT_VALUEQMODE", _CONTEXT.VALUEQMODEColumn, Nothing, Nothing)
         Columns.Add(_CONTEXT_VALUEQMODEColumn)
         ' FOREIGNPKEY gets the same six columns as BIBLLETTER. Its VALUE1 is the table column
         ' tagged ColFunction "HKEY".
         _FOREIGNPKEY_VALUEColumn = New ModelColumn(Of String, String)("FOREIGNPKEY_VALUE", _FOREIGNPKEY.VALUEColumn, Nothing, Nothing)
         Columns.Add(_FOREIGNPKEY_VALUEColumn)
         _FOREIGNPKEY_VALUE1Column = New ModelColumn(Of String, String)("FOREIGNPKEY_VALUE1", _FOREIGNPKEY.VALUE1Column, Nothing, Nothing)
         Columns.Add(_FOREIGNPKEY_VALUE1Column)
         _FOREIGNPKEY_VALUEDBColumn = New ModelColumn(Of String, String)("FOREIGNPKEY_VALUEDB", _FOREIGNPKEY.VALUEDBColumn, Nothing, Nothing)
         Columns.Add(_FOREIGNPKEY_VALUEDBColumn)
         _FOREIGNPKEY_VALUEFICColumn = New ModelColumn(Of String, String)("FOREIGNPKEY_VALUEFIC", _FOREIGNPKEY.VALUEFICColumn, Nothing, Nothing)
         Columns.Add(_FOREIGNPKEY_VALUEFICColumn)
         _FOREIGNPKEY_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("FOREIGNPKEY_VALUEINFOCONDPARAM", _FOREIGNPKEY.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
         Columns.Add(_FOREIGNPKEY_VALUEINFOCONDPARAMColumn)
         _FOREIGNPKEY_VALUEQMODEColumn = New ModelColumn(Of String, String)("FOREIGNPKEY_VALUEQMODE", _FOREIGNPKEY.VALUEQMODEColumn, Nothing, Nothing)
         Columns.Add(_FOREIGNPKEY_VALUEQMODEColumn)
         ' STATUSTable has a VALUE1 column, but the view gives it none; STATUS contributes five
         ' columns.
         _STATUS_VALUEColumn = New ModelColumn(Of String, String)("STATUS_VALUE", _STATUS.VALUEColumn, Nothing, Nothing)
         ' This is the first of the five STATUS columns. The row view shows it under the display
         ' name STATUS_DESC.
         Columns.Add(_STATUS_VALUEColumn)
         _STATUS_VALUEDBColumn = New ModelColumn(Of String, String)("STATUS_VALUEDB", _STATUS.VALUEDBColumn, Nothing, Nothing)
         Columns.Add(_STATUS_VALUEDBColumn)
         _STATUS_VALUEFICColumn = New ModelColumn(Of String, String)("STATUS_VALUEFIC", _STATUS.VALUEFICColumn, Nothing, Nothing)
         Columns.Add(_STATUS_VALUEFICColumn)
         _STATUS_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("STATUS_VALUEINFOCONDPARAM", _STATUS.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
         Columns.Add(_STATUS_VALUEINFOCONDPARAMColumn)
         _STATUS_VALUEQMODEColumn = New ModelColumn(Of String, String)("STATUS_VALUEQMODE", _STATUS.VALUEQMODEColumn, Nothing, Nothing)
         Columns.Add(_STATUS_VALUEQMODEColumn)

      End Sub

      ''' <summary>
      ''' Assigned only in CreateColumns. Until that has run, this property and the ones below
      ''' return Nothing.
      ''' </summary>
      Protected _ASSE_BEZEICHNUNGColumn As ModelColumn(Of String, String)
      ''' <summary>
      ''' The value is returned with its declared type, ModelColumn(Of String, String). ASSERowView
      ''' casts it to ModelColumn(Of String) before reading or writing.
      ''' </summary>
      Public ReadOnly Property ASSE_BEZEICHNUNGColumn() As ModelColumn(Of String, String)
         Get
            Return _ASSE_BEZEICHNUNGColumn
         End Get
      End Property

      Protected _ASSE_BIBLFAMIDColumn As ModelColumn(Of Double, Double)
      ''' <summary>
      ''' ASSERowView.ASSE_BIBLFAMID casts this Double column to ModelColumn(Of Double), so the
      ''' property type here and that cast must agree.
      ''' </summary>
      Public ReadOnly Property ASSE_BIBLFAMIDColumn() As ModelColumn(Of Double, Double)
         Get
            Return _ASSE_BIBLFAMIDColumn
         End Get
      End Property

      Protected _ASSE_BIBLSELECTORColumn As ModelColumn(Of Integer, Integer)
      Public ReadOnly Property ASSE_BIBLSELECTORColumn() As ModelColumn(Of Integer, Integer)
         Get
            Return _ASSE_BIBLSELECTORColumn
         End Get
      End Property

      Protected _ASSE_PATTERNColumn As ModelColumn(Of Integer, Integer)
      Public ReadOnly Property ASSE_PATTERNColumn() As ModelColumn(Of Integer, Integer)
         Get
            Return _ASSE_PATTERNColumn
         End Get
      End Property

      Protected _ASSE_PKEYColumn As ModelColumn(Of String, String)
      Public ReadOnly Property ASSE_PKEYColumn() As ModelColumn(Of String, String)
         Get
            Return _ASSE_PKEYColumn
         End Get
      End Property

      Protected _ASSE_STATUSDATColumn As ModelColumn(Of Date, Date)
      Public ReadOnly Property ASSE_STATUSDATColumn() As ModelColumn(Of Date, Date)
         Get
            Return _ASSE_STATUSDATColumn
         End Get
      End Property

      Protected _ASSE_TARGETDATEColumn As ModelColumn(Of Date, Date)
      Public ReadOnly Property ASSE_TARGETDATEColumn() As ModelColumn(Of Date, Date)
         Get
            Return _ASSE_TARGETDATEColumn
         End Get
      End Property

      Protected _BIBLLETTER_VALUEColumn As ModelColumn(Of String, String)
      Public ReadOnly Property BIBLLETTER_VALUEColumn() As ModelColumn(Of String, String)
         Get
            Return _BIBLLETTER_VALUEColumn
         End Get
      End Property

      Protected _BIBLLETTER_VALUE1Column As ModelColumn(Of String, String)
      ''' <summary>
      ''' Backs the row view property BIBLLETTER_VALUE1, which has no display-name override and
      ''' keeps its view column name.
      ''' </summary>
      Public ReadOnly Property BIBLLETTER_VALUE1Column() As ModelColumn(Of String, String)
         Get
            Return _BIBLLETTER_VALUE1Column
         End Get
      End Property

      Protected _BIBLLETTER_VALUEDBColumn As ModelColumn(Of String, String)
      Public ReadOnly Property BIBLLETTER_VALUEDBColumn() As ModelColumn(Of String, String)
         Get
            Return _BIBLLETTER_VALUEDBColumn
         End Get
      End Property

      Protected _BIBLLETTER_VALUEFICColumn As ModelColumn(Of String, String)
      Public ReadOnly Property BIBLLETTER_VALUEFICColumn() As ModelColumn(Of String, String)
         Get
            Return _BIBLLETTER_VALUEFICColumn
         End Get
      End Property

      Protected _BIBLLETTER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Public ReadOnly Property BIBLLETTER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
         Get
            Return _BIBLLETTER_VALUEINFOCONDPARAMColumn
         End Get
      End Property

      Protected _BIBLLETTER_VALUEQMODEColumn As ModelColumn(Of String, String)
      Public ReadOnly Property BIBLLETTER_VALUEQMODEColumn() As ModelColumn(Of String, String)
         Get
            Return _BIBLLETTER_VALUEQMODEColumn
         End Get
      End Property

      Protected _CONTEXT_VALUEColumn As ModelColumn(Of String, String)
      Public ReadOnly Property CONTEXT_VALUEColumn() As ModelColumn(Of String, String)
         Get
            Return _CONTEXT_VALUEColumn
         End Get
      End Property

      Protected _CONTEXT_VALUE1Column As ModelColumn(Of String, String)
      Public ReadOnly Property CONTEXT_VALUE1Column() As ModelColumn(Of String, String)
         Get
            Return _CONTEXT_VALUE1Column
         End Get
      End Property

      ''' <summary>
      ''' This is the only VALUE2 column in the view. CreateColumns takes it from
      ''' CONTEXTTable.VALUE2Column, and ASSERowView.CONTEXT_VALUE2 reads it.
      ''' </summary>
      Protected _CONTEXT_VALUE2Column As ModelColumn(Of String, String)
      Public ReadOnly Property CONTEXT_VALUE2Column() As ModelColumn(Of String, String)
         Get
            Return _CONTEXT_VALUE2Column
         End Get
      End Property

      Protected _CONTEXT_VALUEDBColumn As ModelColumn(Of String, String)
      Public ReadOnly Property CONTEXT_VALUEDBColumn() As ModelColumn(Of String, String)
         Get
            Return _CONTEXT_VALUEDBColumn
         End Get
      End Property

      Protected _CONTEXT_VALUEFICColumn As ModelColumn(Of String, String)
      Public ReadOnly Property CONTEXT_VALUEFICColumn() As ModelColumn(Of String, String)
         Get
            Return _CONTEXT_VALUEFICColumn
         End Get
      End Property

      Protected _CONTEXT_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Public ReadOnly Property CONTEXT_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
         Get
            Return _CONTEXT_VALUEINFOCONDPARAMColumn
         End Get
      End Property

      Protected _CONTEXT_VALUEQMODEColumn As ModelColumn(Of String, String)
      Public ReadOnly Property CONTEXT_VALUEQMODEColumn() As ModelColumn(Of String, String)
         Get
            Return _CONTEXT_VALUEQMODEColumn
         End Get
      End Property

      Protected _FOREIGNPKEY_VALUEColumn As ModelColumn(Of String, String)
      Public ReadOnly Property FOREIGNPKEY_VALUEColumn() As ModelColumn(Of String, String)
         Get
            Return _FOREIGNPKEY_VALUEColumn
         End Get
      End Property

      Protected _FOREIGNPKEY_VALUE1Column As ModelColumn(Of String, String)
      ''' <summary>
      ''' This view column comes from FOREIGNPKEYTable.VALUE1Column. In the table, that column
      ''' carries the ColFunction tag "HKEY".
      ''' </summary>
      Public ReadOnly Property FOREIGNPKEY_VALUE1Column() As ModelColumn(Of String, String)
         Get
            Return _FOREIGNPKEY_VALUE1Column
         End Get
      End Property

      Protected _FOREIGNPKEY_VALUEDBColumn As ModelColumn(Of String, String)
      Public ReadOnly Property FOREIGNPKEY_VALUEDBColumn() As ModelColumn(Of String, String)
         Get
            Return _FOREIGNPKEY_VALUEDBColumn
         End Get
      End Property

      Protected _FOREIGNPKEY_VALUEFICColumn As ModelColumn(Of String, String)
      Public ReadOnly Property FOREIGNPKEY_VALUEFICColumn() As ModelColumn(Of String, String)
         Get
            Return _FOREIGNPKEY_VALUEFICColumn
         End Get
      End Property

      Protected _FOREIGNPKEY_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Public ReadOnly Property FOREIGNPKEY_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
         Get
            Return _FOREIGNPKEY_VALUEINFOCONDPARAMColumn
         End Get
      End Property

      Protected _FOREIGNPKEY_VALUEQMODEColumn As ModelColumn(Of String, String)
      Public ReadOnly Property FOREIGNPKEY_VALUEQMODEColumn() As ModelColumn(Of String, String)
         Get
            Return _FOREIGNPKEY_VALUEQMODEColumn
         End Get
      End Property

      Protected _STATUS_VALUEColumn As ModelColumn(Of String, String)
      ''' <summary>
      ''' The STATUS properties cover VALUE, VALUEDB, VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE.
      ''' The list stops at five because CreateColumns gives STATUS no VALUE1.
      ''' </summary>
      Public ReadOnly Property STATUS_VALUEColumn() As ModelColumn(Of String, String)
         Get
            Return _STATUS_VALUEColumn
         End Get
      End Property

      Protected _STATUS_VALUEDBColumn As ModelColumn(Of String, String)
      Public ReadOnly Property STATUS_VALUEDBColumn() As ModelColumn(Of String, String)
         Get
            Return _STATUS_VALUEDBColumn
         End Get
      End Property

      Protected _STATUS_VALUEFICColumn As ModelColumn(Of String, String)
      Public ReadOnly Property STATUS_VALUEFICColumn() As ModelColumn(Of String, String)
         Get
            Return _STATUS_VALUEFICColumn
         End Get
      End Property

      Protected _STATUS_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Public ReadOnly Property STATUS_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
         Get
            Return _STATUS_VALUEINFOCONDPARAMColumn
         End Get
      End Property

      Protected _STATUS_VALUEQMODEColumn As ModelColumn(Of String, String)
      Public ReadOnly Property STATUS_VALUEQMODEColumn() As ModelColumn(Of String, String)
         Get
            Return _STATUS_VALUEQMODEColumn
         End Get
      End Property

      ''' <summary>
      ''' Each inner row has to be an ASSETable.ASSERow; any other row type fails the cast.
      ''' </summary>
      Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
         ' Every call wraps the inner row in a new ASSERowView. No wrapper is cached here, so two
         ' calls for the same inner row give two distinct objects.
         Return New ASSERowView(Me, CType(innerRow, ASSETable.ASSERow))
      End Function

      ''' <summary>
      ''' Reports the view's row type, while ASSETable.RowType reports the table's row type.
      ''' </summary>
      Public Overrides ReadOnly Property RowType() As Type
         Get
            Return GetType(ASSERowView)
         End Get
      End Property


      ''' <summary>
      ''' Main table of an ASSE record. It holds seven scalar columns and owns thirteen child
      ''' tables, each of which refers back to PKEY through its REFPKEY column.
      ''' </summary>
      Public Class ASSETable

         Inherits ObroFen.Data.Specialized.ModelTable

#Region "Table Definitions"

         ''' <summary>
         ''' These public ReadOnly fields are assigned only in the two constructors. ASSERow's
         ''' properties and ASSEView.CreateColumns reach the columns through the fields. The
         ''' relation calls, however, look PKEY up by its name string, so the field and its name
         ''' string must stay consistent.
         ''' </summary>
         Public ReadOnly PKEYColumn As ModelColumn(Of String)
         Public ReadOnly BEZEICHNUNGColumn As ModelColumn(Of String)
         Public ReadOnly STATUSDATColumn As ModelColumn(Of Date)
         Public ReadOnly PATTERNColumn As ModelColumn(Of Integer)
         Public ReadOnly BIBLFAMIDColumn As ModelColumn(Of Double)
         Public ReadOnly BIBLSELECTORColumn As ModelColumn(Of Integer)
         Public ReadOnly TARGETDATEColumn As ModelColumn(Of Date)

         ''' <summary>
         ''' Parameterless constructor used by Clone. It creates the same seven columns but attaches
         ''' no document, child tables or relations.
         ''' </summary>
         Protected Sub New()
            ' Only the name is passed, with no document. It must equal the name used by the public
            ' constructor, since both build the same table shape.
            MyBase.New("ASSE")
            ' PKEY is the only key column, and all thirteen relations start from it.
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG", Nothing)
            ' Date columns default to Date.MinValue, which is also what Nothing becomes for a Date
            ' in VB. An unset date therefore reads back as Date.MinValue, never as a null.
            STATUSDATColumn = New ModelColumn(Of Date)("STATUSDAT", Date.MinValue)
            PATTERNColumn = New ModelColumn(Of Integer)("PATTERN", 0)
            ' BIBLFAMID is a Double with default 0, so an unset value and a stored 0 look the
            ' same.
            BIBLFAMIDColumn = New ModelColumn(Of Double)("BIBLFAMID", 0)
            BIBLSELECTORColumn = New ModelColumn(Of Integer)("BIBLSELECTOR", 0)
            TARGETDATEColumn = New ModelColumn(Of Date)("TARGETDATE", Date.MinValue)
            ' In both constructors AddColumns runs before InitClass, and InitClass is the last
            ' call.
            AddColumns()
            InitClass()
         End Sub

         ''' <summary>
         ''' The document goes only to the base constructor. No member of this class keeps or reads
         ''' it afterwards.
         ''' </summary>
         Public Sub New(ByVal document As ASSEDocument)
            MyBase.New("ASSE", document)
            ' These seven definitions repeat the parameterless constructor line for line. A new
            ' column, a changed name or a changed default has to be made in both, or tables built
            ' by Clone will have a different shape from those built here.
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG", Nothing)
            STATUSDATColumn = New ModelColumn(Of Date)("STATUSDAT", Date.MinValue)
            PATTERNColumn = New ModelColumn(Of Integer)("PATTERN", 0)
            BIBLFAMIDColumn = New ModelColumn(Of Double)("BIBLFAMID", 0)
            BIBLSELECTORColumn = New ModelColumn(Of Integer)("BIBLSELECTOR", 0)
            TARGETDATEColumn = New ModelColumn(Of Date)("TARGETDATE", Date.MinValue)
            ' The columns must be in Columns before the relation calls, because those calls find
            ' PKEY by name through Columns.Column("PKEY").
            AddColumns()
            ' Must run before the CreateRelation calls below and before InitClass.
            CreateChildTables()
            ' Relations are created only after CreateChildTables, because each one names a child's
            ' REFPKEY column by table name. Every child is linked from this table's PKEY to its
            ' REFPKEY. Each name is "ASSE_" plus the child table name, which makes
            ' "ASSE__RELA_RELA" carry a double underscore.
            CreateRelation("ASSE_ASSEST05", Columns.Column("PKEY"), Column("ASSEST05", "REFPKEY"), True)
            ' The relations are created in the same order as the tables in CreateChildTables: the
            ' five ASSEST tables, the two user tables, FEGRUBER, the four flattened lookups and
            ' then _RELA_RELA.
            CreateRelation("ASSE_ASSEST04", Columns.Column("PKEY"), Column("ASSEST04", "REFPKEY"), True)
            CreateRelation("ASSE_ASSEST01", Columns.Column("PKEY"), Column("ASSEST01", "REFPKEY"), True)
            CreateRelation("ASSE_ASSEST03", Columns.Column("PKEY"), Column("ASSEST03", "REFPKEY"), True)
            CreateRelation("ASSE_ASSEST02", Columns.Column("PKEY"), Column("ASSEST02", "REFPKEY"), True)
            ' All thirteen calls pass True as the fourth argument, so the relations differ only in
            ' name and child table. A child added to CreateChildTables also needs a call here, or
            ' it gets no relation.
            CreateRelation("ASSE_USERDATZUIDBER", Columns.Column("PKEY"), Column("USERDATZUIDBER", "REFPKEY"), True)
            CreateRelation("ASSE_USERDATAENIDBER", Columns.Column("PKEY"), Column("USERDATAENIDBER", "REFPKEY"), True)
            ' FEGRUBER has a relation and row accessors in ASSERow, but ASSEView.CreateColumns
            ' gives it no view columns.
            CreateRelation("ASSE_FEGRUBER", Columns.Column("PKEY"), Column("FEGRUBER", "REFPKEY"), True)
            CreateRelation("ASSE_CONTEXT", Columns.Column("PKEY"), Column("CONTEXT", "REFPKEY"), True)
            CreateRelation("ASSE_FOREIGNPKEY", Columns.Column("PKEY"), Column("FOREIGNPKEY", "REFPKEY"), True)
            CreateRelation("ASSE_STATUS", Columns.Column("PKEY"), Column("STATUS", "REFPKEY"), True)
            CreateRelation("ASSE_BIBLLETTER", Columns.Column("PKEY"), Column("BIBLLETTER", "REFPKEY"), True)
            CreateRelation("ASSE__RELA_RELA", Columns.Column("PKEY"), Column("_RELA_RELA", "REFPKEY"), True)
            ' InitClass runs last, once columns, child tables and relations are all in place.
            InitClass()
         End Sub

         ''' <summary>
         ''' The clone comes from the parameterless constructor, so it has the seven columns and
         ''' InitClass but no children or relations.
         ''' </summary>
         Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' The new table comes from the protected constructor. Anything beyond its seven
            ' columns and InitClass is left to InitClone.
            Return InitClone(New ASSETable)
         End Function

         ''' <summary>
         ''' This order is the table's column order. Both constructors call it before anything that
         ''' looks columns up by name.
         ''' </summary>
         Protected Sub AddColumns()
            ' These Add calls set ASSETable's column order: PKEY, BEZEICHNUNG, STATUSDAT, PATTERN,
            ' BIBLFAMID, BIBLSELECTOR, TARGETDATE.
            Columns.Add(PKEYColumn)
            Columns.Add(BEZEICHNUNGColumn)
            Columns.Add(STATUSDATColumn)
            Columns.Add(PATTERNColumn)
            Columns.Add(BIBLFAMIDColumn)
            Columns.Add(BIBLSELECTORColumn)
            Columns.Add(TARGETDATEColumn)
         End Sub

         ''' <summary>
         ''' Overridable, but the constructor still creates relations to all thirteen names listed
         ''' here. An override must still provide a table under each of those names.
         ''' </summary>
         Protected Overridable Sub CreateChildTables()
            ' The ASSEST tables are nested in their own view classes, such as ASSEST05View, while
            ' the lookups further down are nested in ASSEView. Every constructor here receives Me
            ' as its parent table.
            Dim childTable0 As New ASSEST05View.ASSEST05Table(Me)
            Dim childTable1 As New ASSEST04View.ASSEST04Table(Me)
            Dim childTable2 As New ASSEST01View.ASSEST01Table(Me)
            Dim childTable3 As New ASSEST03View.ASSEST03Table(Me)
            Dim childTable4 As New ASSEST02View.ASSEST02Table(Me)
            ' The two user tables are built from the nested USERDATZUIDBERTable and
            ' USERDATAENIDBERTable types of this view, the same types ASSERow casts the tables it
            ' finds to.
            Dim childTable5 As New USERDATZUIDBERTable(Me)
            Dim childTable6 As New USERDATAENIDBERTable(Me)
            ' The FEGRUBER, CONTEXT, FOREIGNPKEY, STATUS and BIBLLETTER classes are nested in this
            ' view. Their public constructors take an ASSETable, so they can only be children of
            ' this table type.
            Dim childTable7 As New FEGRUBERTable(Me)
            Dim childTable8 As New CONTEXTTable(Me)
            Dim childTable9 As New FOREIGNPKEYTable(Me)
            Dim childTable10 As New STATUSTable(Me)
            Dim childTable11 As New BIBLLETTERTable(Me)
            ' The locals are never read. What matters is that each table is constructed with this
            ' table as its parent.
            Dim childTable12 As New _RELA_RELAView._RELA_RELATable(Me)
         End Sub

         ''' <summary>
         ''' Both arguments are ignored; the result always wraps this whole table, whatever relation
         ''' or row asked for it.
         ''' </summary>
         Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
            ' Each call builds a new view over this same table through the table-wrapping
            ' constructor, so two callers get two separate view objects.
            Return New ASSEView(Me)
         End Function

         ''' <summary>
         ''' Only the primary key is written here; no other column of the new row is touched.
         ''' </summary>
         Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' New main rows take their key from initialPrimaryKeyValue, while the lookup tables
            ' below key new rows by RowIdentifier.
            result.Item(PrimaryKeyColumn) = initialPrimaryKeyValue
            ' InitRow returns the same row it was given, which lets NewRow wrap the constructor
            ' call directly.
            Return result
         End Function

         ''' <summary>
         ''' Every new row passes through InitRow, so the caller receives it with its primary key
         ''' already set.
         ''' </summary>
         Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New ASSERow(Me))
         End Function

         Public Overrides ReadOnly Property RowType() As Type
            Get
               ' This matches the class NewRow creates, ASSERow. ASSEView.RowType reports
               ' ASSERowView instead.
               Return GetType(ASSERow)
            End Get
         End Property

         ''' <summary>
         ''' Main sets this table apart from the Lookup child tables defined below.
         ''' </summary>
         Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
               Return enumTableKind.Main
            End Get
         End Property

#End Region

         ''' <summary>
         ''' Row of the main table: typed column accessors plus accessors that find or create child
         ''' rows by REFPKEY.
         ''' </summary>
         Public Class ASSERow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' The only constructor takes an ASSETable, which is the type every property below
            ''' casts _container to.
            ''' </summary>
            Public Sub New(ByVal table As ASSETable)
               MyBase.New(table)
            End Sub

            ''' <summary>
            ''' Setting PKEY does not touch REFPKEY on existing children, so they stop being found
            ''' through this row.
            ''' </summary>
            Public Property PKEY() As String
               Get
                  ' Every child accessor below reads this property to key its REFPKEY lookup, so
                  ' each such lookup includes a PKEY read through the cast to ASSETable.
                  Return Me.Get(CType(_container, ASSETable).PKEYColumn)
               End Get
               Set(ByVal value As String)
                  Me.Set(CType(_container, ASSETable).PKEYColumn, value)
               End Set
            End Property

            ''' <summary>
            ''' Each scalar property casts _container to ASSETable and passes the matching column
            ''' field to the typed Get or Set. None of them touches a child table.
            ''' </summary>
            Public Property BEZEICHNUNG() As String
               Get
                  Return Me.Get(CType(_container, ASSETable).BEZEICHNUNGColumn)
               End Get
               Set(ByVal value As String)
                  Me.Set(CType(_container, ASSETable).BEZEICHNUNGColumn, value)
               End Set
            End Property

            Public Property STATUSDAT() As Date
               Get
                  Return Me.Get(CType(_container, ASSETable).STATUSDATColumn)
               End Get
               Set(ByVal value As Date)
                  Me.Set(CType(_container, ASSETable).STATUSDATColumn, value)
               End Set
            End Property

            Public Property PATTERN() As Integer
               Get
                  Return Me.Get(CType(_container, ASSETable).PATTERNColumn)
               End Get
               Set(ByVal value As Integer)
                  Me.Set(CType(_container, ASSETable).PATTERNColumn, value)
               End Set
            End Property

            Public Property BIBLFAMID() As Double
               Get
                  Return Me.Get(CType(_container, ASSETable).BIBLFAMIDColumn)
               End Get
               Set(ByVal value As Double)
                  Me.Set(CType(_container, ASSETable).BIBLFAMIDColumn, value)
               End Set
            End Property

            Public Property BIBLSELECTOR() As Integer
               Get
                  Return Me.Get(CType(_container, ASSETable).BIBLSELECTORColumn)
               End Get
               Set(ByVal value As Integer)
                  Me.Set(CType(_container, ASSETable).BIBLSELECTORColumn, value)
               End Set
            End Property

            Public Property TARGETDATE() As Date
               Get
                  Return Me.Get(CType(_container, ASSETable).TARGETDATEColumn)
               End Get
               Set(ByVal value As Date)
                  Me.Set(CType(_container, ASSETable).TARGETDATEColumn, value)
               End Set
            End Property

            ''' <summary>
            ''' This is the Default property, so a bare index on an ASSERow, row(i), returns the
            ''' i-th ASSEST05 child. With ensureRow False, a missing position gives Nothing. With
            ''' ensureRow True, empty children are appended until the position exists.
            ''' </summary>
            Default Public ReadOnly Property ASSEST05_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As ASSEST05View.ASSEST05Table.ASSEST05Row
               Get
                  ' Every branch of the If assigns result: an existing row, the last row appended,
                  ' or Nothing.
                  Dim result As ASSEST05View.ASSEST05Table.ASSEST05Row
                  ' The table returned for "ASSEST05" must be an ASSEST05View.ASSEST05Table, the
                  ' type CreateChildTables builds for that name, or this CType throws.
                  Dim childTable As ASSEST05View.ASSEST05Table = CType(GetSafeChildTableProperties("ASSEST05"), ASSEST05View.ASSEST05Table)
                  ' Children are found through the REFPKEY index, keyed on this row's current
                  ' PKEY. Children created here take the PKEY value of that moment as their
                  ' REFPKEY, so changing PKEY later hides them from every accessor below.
                  Dim childRows As ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                  ' rowIndex is zero-based. With three children, 0 to 2 return existing rows and 3
                  ' takes the ensureRow branch.
                  If childRows.Count > rowIndex Then
                     ' The position in the index result selects the row, not its IDX value.
                     ' rowIndex 1 returns the second row in the order the index lists them.
                     result = CType(childRows(rowIndex), ASSEST05View.ASSEST05Table.ASSEST05Row)
                  ElseIf ensureRow Then
                     ' Each pass appends one child row and then reads childRows.Count again. The
                     ' loop therefore ends only once the REFPKEY index lists the row that AddRow
                     ' just added. Example: with no children and rowIndex 2, three rows are added
                     ' with IDX 0, 1 and 2, and the row with IDX 2 is returned.
                     Do
                        ' Each new row has PKEY, REFPKEY and IDX filled in before AddRow, so its
                        ' keys are already set when the table receives it.
                        result = CType(childTable.NewRow(), ASSEST05View.ASSEST05Table.ASSEST05Row)
                        ' A fresh Guid in "N" format (32 hex digits, no hyphens) gives each new
                        ' child its own key.
                        result.PKEY = Guid.NewGuid().ToString("N")
                        ' REFPKEY ties the new child to this record, which is what lets the index
                        ' above find it on the next call.
                        result.REFPKEY = PKEY
                        ' IDX is the count before the add, so rows created here are numbered 0, 1,
                        ' 2 in order. Rows added another way can make IDX and list position
                        ' differ.
                        result.IDX = childRows.Count
                        ' When the loop stops, result holds the last row added, which is the one
                        ' at position rowIndex.
                        childTable.AddRow(result)
                     Loop While childRows.Count <= rowIndex
                  Else
                     ' With ensureRow False, any rowIndex that is not below the count gives
                     ' Nothing. With two children, rowIndex 2 and rowIndex 5 both return Nothing
                     ' and add no rows.
                     result = Nothing
                  End If
                  Return result
               End Get
            End Property

            ''' <summary>
            ''' Enumerates the same REFPKEY lookup as ASSEST05_Row but never creates rows; an empty
            ''' sequence means no children.
            ''' </summary>
            Public ReadOnly Property ASSEST05_Rows() As IEnumerable(Of ASSEST05View.ASSEST05Table.ASSEST05Row)
               Get
                  ' This uses the same name lookup and cast as the indexed accessor, so an
                  ' override of CreateChildTables must keep the type under "ASSEST05" for both.
                  Dim childTable As ASSEST05View.ASSEST05Table = CType(GetSafeChildTableProperties("ASSEST05"), ASSEST05View.ASSEST05Table)
                  ' The index is keyed on REFPKEY alone, so the sequence holds every ASSEST05 row
                  ' whose REFPKEY equals this record's current PKEY, whatever its IDX.
                  Return childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY}).AsEnumerable(Of ASSEST05View.ASSEST05Table.ASSEST05Row)()
               End Get
            End Property

            ''' <summary>
            ''' Same find-or-append rule as ASSEST05_Row. It is not the Default property, so it is
            ''' called by name, e.g. ASSEST04_Row(i, True).
            ''' </summary>
            Public ReadOnly Property ASSEST04_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As ASSEST04View.ASSEST04Table.ASSEST04Row
               Get
                  Dim result As ASSEST04View.ASSEST04Table.ASSEST04Row
                  ' The table is looked up by the name "ASSEST04" and cast to
                  ' ASSEST04View.ASSEST04Table, the type CreateChildTables creates for that name.
                  Dim childTable As ASSEST04View.ASSEST04Table = CType(GetSafeChildTableProperties("ASSEST04"), ASSEST04View.ASSEST04Table)
                  ' This returns the rows whose REFPKEY equals this record's PKEY. Its Count is
                  ' the number of ASSEST04 children found, and the tests below compare rowIndex
                  ' with it.
                  Dim childRows As ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                  ' With four children, rowIndex 0 to 3 take this branch and rowIndex 4 goes on to
                  ' the ensureRow test.
                  If childRows.Count > rowIndex Then
                     result = CType(childRows(rowIndex), ASSEST04View.ASSEST04Table.ASSEST04Row)
                  ElseIf ensureRow Then
                     Do
                        result = CType(childTable.NewRow(), ASSEST04View.ASSEST04Table.ASSEST04Row)
                        ' Each pass draws its own Guid, so appending three rows gives them three
                        ' different keys.
                        result.PKEY = Guid.NewGuid().ToString("N")
                        result.REFPKEY = PKEY
                        ' Example: with one existing child and rowIndex 2, rows with IDX 1 and 2
                        ' are appended, and the row with IDX 2 is returned.
                        result.IDX = childRows.Count
                        childTable.AddRow(result)
                     Loop While childRows.Count <= rowIndex
                  Else
                     ' With ensureRow False nothing is appended, so reading past the end leaves
                     ' the ASSEST04 table unchanged.
                     result = Nothing
                  End If
                  Return result
               End Get
            End Property

            ''' <summary>
            ''' Never adds rows, unlike ASSEST04_Row with ensureRow True.
            ''' </summary>
            Public ReadOnly Property ASSEST04_Rows() As IEnumerable(Of ASSEST04View.ASSEST04Table.ASSEST04Row)
               Get
                  Dim childTable As ASSEST04View.ASSEST04Table = CType(GetSafeChildTableProperties("ASSEST04"), ASSEST04View.ASSEST04Table)
                  ' The children are returned through AsEnumerable, typed as ASSEST04Row. No
                  ' position is passed and nothing is created, even when the sequence is empty.
                  Return childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY}).AsEnumerable(Of ASSEST04View.ASSEST04Table.ASSEST04Row)()
               End Get
            End Property

            ''' <summary>
            ''' Same pattern for ASSEST01. ensureRow True appends rows with IDX numbered from the
            ''' current count until position rowIndex exists.
            ''' </summary>
            Public ReadOnly Property ASSEST01_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As ASSEST01View.ASSEST01Table.ASSEST01Row
               Get
                  Dim result As ASSEST01View.ASSEST01Table.ASSEST01Row
                  ' The same name and type rule applies: the table under "ASSEST01" must be an
                  ' ASSEST01View.ASSEST01Table.
                  Dim childTable As ASSEST01View.ASSEST01Table = CType(GetSafeChildTableProperties("ASSEST01"), ASSEST01View.ASSEST01Table)
                  Dim childRows As ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                  ' rowIndex is zero-based, so rowIndex 0 needs at least one child to take this
                  ' branch.
                  If childRows.Count > rowIndex Then
                     result = CType(childRows(rowIndex), ASSEST01View.ASSEST01Table.ASSEST01Row)
                  ElseIf ensureRow Then
                     Do
                        result = CType(childTable.NewRow(), ASSEST01View.ASSEST01Table.ASSEST01Row)
                        result.PKEY = Guid.NewGuid().ToString("N")
                        ' REFPKEY gets this row's PKEY at the time of the call. A later change of
                        ' PKEY leaves the copied value as it was.
                        result.REFPKEY = PKEY
                        ' IDX takes childRows.Count before AddRow, so with no children the first
                        ' appended row gets IDX 0.
                        result.IDX = childRows.Count
                        ' After each AddRow, the loop condition reads childRows.Count again to
                        ' decide whether one more row is needed.
                        childTable.AddRow(result)
                     Loop While childRows.Count <= rowIndex
                  Else
                     result = Nothing
                  End If
                  Return result
               End Get
            End Property

            Public ReadOnly Property ASSEST01_Rows() As IEnumerable(Of ASSEST01View.ASSEST01Table.ASSEST01Row)
               Get
                  Dim childTable As ASSEST01View.ASSEST01Table = CType(GetSafeChildTableProperties("ASSEST01"), ASSEST01View.ASSEST01Table)
                  ' This uses the same REFPKEY key as ASSEST01_Row, so both accessors see the same
                  ' set of children.
                  Return childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY}).AsEnumerable(Of ASSEST01View.ASSEST01Table.ASSEST01Row)()
               End Get
            End Property

            ''' <summary>
            ''' Same pattern for ASSEST03. With ensureRow False, a position past the last child
            ''' returns Nothing instead of creating rows.
            ''' </summary>
            Public ReadOnly Property ASSEST03_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As ASSEST03View.ASSEST03Table.ASSEST03Row
               Get
                  Dim result As ASSEST03View.ASSEST03Table.ASSEST03Row
                  ' The table is found by the name "ASSEST03" and must be an
                  ' ASSEST03View.ASSEST03Table, or the cast throws.
                  Dim childTable As ASSEST03View.ASSEST03Table = CType(GetSafeChildTableProperties("ASSEST03"), ASSEST03View.ASSEST03Table)
                  Dim childRows As ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                  ' Example: with no children and rowIndex 0, ensureRow False returns Nothing.
                  ' ensureRow True appends one row with IDX 0 and returns it.
                  If childRows.Count > rowIndex Then
                     result = CType(childRows(rowIndex), ASSEST03View.ASSEST03Table.ASSEST03Row)
                  ElseIf ensureRow Then
                     Do
                        result = CType(childTable.NewRow(), ASSEST03View.ASSEST03Table.ASSEST03Row)
                        ' Each pass makes a new Guid string for the appended ASSEST03 row, so each
                        ' row made here gets its own key.
                        result.PKEY = Guid.NewGuid().ToString("N")
                        result.REFPKEY = PKEY
                        result.IDX = childRows.Count
                        childTable.AddRow(result)
                     Loop While childRows.Count <= rowIndex
                  Else
                     result = Nothing
                  End If
                  Return result
               End Get
            End Property

            Public ReadOnly Property ASSEST03_Rows() As IEnumerable(Of ASSEST03View.ASSEST03Table.ASSEST03Row)
               Get
                  Dim childTable As ASSEST03View.ASSEST03Table = CType(GetSafeChildTableProperties("ASSEST03"), ASSEST03View.ASSEST03Table)
                  ' This lists the same children that ASSEST03_Row indexes into, in the same index
                  ' order, without the ensureRow option.
                  Return childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY}).AsEnumerable(Of ASSEST03View.ASSEST03Table.ASSEST03Row)()
               End Get
            End Property

            ''' <summary>
            ''' Same pattern for ASSEST02. Example: with two children and rowIndex 4, rows with IDX
            ''' 2, 3 and 4 are appended and the last one is returned.
            ''' </summary>
            Public ReadOnly Property ASSEST02_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As ASSEST02View.ASSEST02Table.ASSEST02Row
               Get
                  Dim result As ASSEST02View.ASSEST02Table.ASSEST02Row
                  ' The table name "ASSEST02" and the type ASSEST02View.ASSEST02Table must match
                  ' what CreateChildTables creates.
                  Dim childTable As ASSEST02View.ASSEST02Table = CType(GetSafeChildTableProperties("ASSEST02"), ASSEST02View.ASSEST02Table)
                  Dim childRows As ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                  ' With two children, rowIndex 0 and 1 return existing rows; any larger rowIndex
                  ' falls through to the ensureRow test.
                  If childRows.Count > rowIndex Then
                     result = CType(childRows(rowIndex), ASSEST02View.ASSEST02Table.ASSEST02Row)
                  ElseIf ensureRow Then
                     Do
                        result = CType(childTable.NewRow(), ASSEST02View.ASSEST02Table.ASSEST02Row)
                        result.PKEY = Guid.NewGuid().ToString("N")
                        ' REFPKEY ties each appended ASSEST02 row to this record, which is how the
                        ' index finds it on the next read.
                        result.REFPKEY = PKEY
                        ' Example: with two children and ensureRow True, rowIndex 3 appends rows
                        ' with IDX 2 and 3.
                        result.IDX = childRows.Count
                        childTable.AddRow(result)
                     Loop While childRows.Count <= rowIndex
                  Else
                     result = Nothing
                  End If
                  Return result
               End Get
            End Property

            Public ReadOnly Property ASSEST02_Rows() As IEnumerable(Of ASSEST02View.ASSEST02Table.ASSEST02Row)
               Get
                  Dim childTable As ASSEST02View.ASSEST02Table = CType(GetSafeChildTableProperties("ASSEST02"), ASSEST02View.ASSEST02Table)
                  ' ASSEST02 children are matched by REFPKEY only; their IDX values do not filter
                  ' or sort the sequence here.
                  Return childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY}).AsEnumerable(Of ASSEST02View.ASSEST02Table.ASSEST02Row)()
               End Get
            End Property

            ''' <summary>
            ''' This single-value getter never returns Nothing. If no USERDATZUIDBER row carries
            ''' this PKEY as REFPKEY, one is created and added. Just reading Author or Author_DESC
            ''' therefore adds a child row to the table.
            ''' </summary>
            Public ReadOnly Property USERDATZUIDBER_Row() As ASSEView.USERDATZUIDBERTable.USERDATZUIDBERRow
               Get
                  Dim result As ASSEView.USERDATZUIDBERTable.USERDATZUIDBERRow
                  ' The table is cast to ASSEView.USERDATZUIDBERTable, the nested type
                  ' CreateChildTables builds under this name.
                  Dim childTable As ASSEView.USERDATZUIDBERTable = CType(GetSafeChildTableProperties("USERDATZUIDBER"), ASSEView.USERDATZUIDBERTable)
                  ' This is the same REFPKEY lookup the repeated children use, but only position 0
                  ' is ever read below.
                  Dim childRows As ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                  ' Only the first matching row is used. Any further rows with the same REFPKEY
                  ' are never reached by Author, Author_DESC or their setter.
                  If childRows.Count <> 0 Then
                     ' This is the first matching row in index order; its IDX is not checked.
                     result = CType(childRows(0), ASSEView.USERDATZUIDBERTable.USERDATZUIDBERRow)
                  Else
                     ' The row comes from the table's NewRow, so InitRow has already set its PKEY
                     ' to RowIdentifier before the Guid below replaces it.
                     result = CType(childTable.NewRow(), ASSEView.USERDATZUIDBERTable.USERDATZUIDBERRow)
                     ' The new row's key is a Guid string in "N" format. IDX is not set, so it
                     ' keeps the column default of 0.
                     result.PKEY = Guid.NewGuid().ToString("N")
                     result.REFPKEY = PKEY
                     ' Later reads find this row by REFPKEY, so repeated reads of Author and
                     ' Author_DESC reuse it instead of adding another.
                     childTable.AddRow(result)
                  End If
                  Return result
               End Get
            End Property

            ''' <summary>
            ''' Author is the stored code held in VALUEDB; Author_DESC is the text in VALUE. When no
            ''' row existed, the getter creates one and returns Nothing, the VALUEDB default.
            ''' </summary>
            Public Property Author() As String
               Get
                  Return USERDATZUIDBER_Row.VALUEDB
               End Get
               Set(ByVal value As String)
                  ' With evaluates USERDATZUIDBER_Row once, so the compare and both writes go to
                  ' the same row. That row is created first if it was missing.
                  With USERDATZUIDBER_Row
                     ' Nothing is written when the new string compares equal to the stored code,
                     ' so assigning the same value leaves the row untouched. VALUE gets the same
                     ' code as VALUEDB, so right after a change Author_DESC returns the code
                     ' itself.
                     If Not CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
                        ' Example: with "X" stored, assigning "Y" sets VALUEDB and VALUE to "Y".
                        ' Assigning "Y" again writes nothing.
                        .VALUEDB = value
                        .VALUE = value
                     End If
                  End With
               End Set
            End Property

            ''' <summary>
            ''' Read-only. It still goes through USERDATZUIDBER_Row, so it too can add the child
            ''' row.
            ''' </summary>
            Public ReadOnly Property Author_DESC() As String
               Get
                  Return USERDATZUIDBER_Row.VALUE
               End Get
            End Property

            ''' <summary>
            ''' Same create-on-read rule as USERDATZUIDBER_Row, applied to the USERDATAENIDBER table
            ''' that backs LastModifiedBy.
            ''' </summary>
            Public ReadOnly Property USERDATAENIDBER_Row() As ASSEView.USERDATAENIDBERTable.USERDATAENIDBERRow
               Get
                  Dim result As ASSEView.USERDATAENIDBERTable.USERDATAENIDBERRow
                  ' The table is cast to ASSEView.USERDATAENIDBERTable, the type built for
                  ' "USERDATAENIDBER" in CreateChildTables.
                  Dim childTable As ASSEView.USERDATAENIDBERTable = CType(GetSafeChildTableProperties("USERDATAENIDBER"), ASSEView.USERDATAENIDBERTable)
                  Dim childRows As ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                  If childRows.Count <> 0 Then
                     ' Only the first row with this REFPKEY is used. Its IDX and any later matches
                     ' are ignored.
                     result = CType(childRows(0), ASSEView.USERDATAENIDBERTable.USERDATAENIDBERRow)
                  Else
                     ' The table's NewRow runs InitRow, so the row starts with PKEY set to
                     ' RowIdentifier.
                     result = CType(childTable.NewRow(), ASSEView.USERDATAENIDBERTable.USERDATAENIDBERRow)
                     result.PKEY = Guid.NewGuid().ToString("N")
                     ' The new row is linked to this record through REFPKEY, matching the relation
                     ' ASSE_USERDATAENIDBER from PKEY to REFPKEY.
                     result.REFPKEY = PKEY
                     ' Once added, the row is what LastModifiedBy and LastModifiedBy_DESC read and
                     ' write on later calls.
                     childTable.AddRow(result)
                  End If
                  Return result
               End Get
            End Property

            ''' <summary>
            ''' LastModifiedBy reads and writes USERDATAENIDBER VALUEDB. Like Author, a changed
            ''' value is copied into VALUE as well.
            ''' </summary>
            Public Property LastModifiedBy() As String
               Get
                  ' The first read on a record with no USERDATAENIDBER row adds one and returns
                  ' that row's VALUEDB.
                  Return USERDATAENIDBER_Row.VALUEDB
               End Get
               Set(ByVal value As String)
                  ' With evaluates USERDATAENIDBER_Row once, so the compare and both writes go to
                  ' a single row.
                  With USERDATAENIDBER_Row
                     ' An equal value writes nothing; a different value overwrites both code and
                     ' description with the same string.
                     If Not CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
                        ' Example: with "U" stored, assigning "V" writes "V" to both VALUEDB and
                        ' VALUE. Assigning "V" again leaves the row untouched.
                        .VALUEDB = value
                        .VALUE = value
                     End If
                  End With
               End Set
            End Property

            ''' <summary>
            ''' Returns VALUE of the USERDATAENIDBER row, creating that row first if none exists.
            ''' </summary>
            Public ReadOnly Property LastModifiedBy_DESC() As String
               Get
                  Return USERDATAENIDBER_Row.VALUE
               End Get
            End Property

            ''' <summary>
            ''' Create-on-read accessor for FEGRUBER, one row per record, found by REFPKEY equal to
            ''' this PKEY.
            ''' </summary>
            Public ReadOnly Property FEGRUBER_Row() As ASSEView.FEGRUBERTable.FEGRUBERRow
               Get
                  Dim result As ASSEView.FEGRUBERTable.FEGRUBERRow
                  ' The table is cast to ASSEView.FEGRUBERTable, the nested type CreateChildTables
                  ' uses for this name.
                  Dim childTable As ASSEView.FEGRUBERTable = CType(GetSafeChildTableProperties("FEGRUBER"), ASSEView.FEGRUBERTable)
                  ' This matches FEGRUBER rows by REFPKEY equal to this record's PKEY.
                  Dim childRows As ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                  If childRows.Count <> 0 Then
                     ' Only the first match is used, just as in the other single-value accessors.
                     result = CType(childRows(0), ASSEView.FEGRUBERTable.FEGRUBERRow)
                  Else
                     ' NewRow runs FEGRUBERTable.InitRow, which sets PKEY to RowIdentifier; the
                     ' next line then overwrites it with a Guid string.
                     result = CType(childTable.NewRow(), ASSEView.FEGRUBERTable.FEGRUBERRow)
                     result.PKEY = Guid.NewGuid().ToString("N")
                     result.REFPKEY = PKEY
                     ' IDX is left at its column default, 0, for FEGRUBER rows created here.
                     childTable.AddRow(result)
                  End If
                  Return result
               End Get
            End Property

            Public Property FEGRUBER() As String
               Get
                  ' This returns VALUEDB of the first FEGRUBER row and creates that row first if
                  ' the record has none.
                  Return FEGRUBER_Row.VALUEDB
               End Get
               Set(ByVal value As String)
                  ' FEGRUBERTable has no VALUE1 column, so a change writes only the code and its
                  ' description.
                  With FEGRUBER_Row
                     ' Only when the code really changes are VALUEDB and VALUE written.
                     If Not CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
                        .VALUEDB = value
                        ' After a change, FEGRUBER_DESC returns the same string as FEGRUBER until
                        ' VALUE is written elsewhere.
                        .VALUE = value
                     End If
                  End With
               End Set
            End Property

            Public ReadOnly Property FEGRUBER_DESC() As String
               Get
                  ' This returns VALUE of the FEGRUBER row and may add the row, just like the
                  ' getter of FEGRUBER.
                  Return FEGRUBER_Row.VALUE
               End Get
            End Property

            ''' <summary>
            ''' Create-on-read accessor for CONTEXT. CONTEXT_Row, CONTEXT and CONTEXT_DESC all add
            ''' the row if it is missing.
            ''' </summary>
            Public ReadOnly Property CONTEXT_Row() As ASSEView.CONTEXTTable.CONTEXTRow
               Get
                  Dim result As ASSEView.CONTEXTTable.CONTEXTRow
                  ' The table is cast to ASSEView.CONTEXTTable, the nested type created under
                  ' "CONTEXT".
                  Dim childTable As ASSEView.CONTEXTTable = CType(GetSafeChildTableProperties("CONTEXT"), ASSEView.CONTEXTTable)
                  ' This returns the CONTEXT rows whose REFPKEY equals this record's PKEY.
                  Dim childRows As ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                  If childRows.Count <> 0 Then
                     ' With several matches, only position 0 is read or written by CONTEXT and
                     ' CONTEXT_DESC.
                     result = CType(childRows(0), ASSEView.CONTEXTTable.CONTEXTRow)
                  Else
                     ' NewRow runs CONTEXTTable.InitRow first, so PKEY holds RowIdentifier until
                     ' the Guid assignment below.
                     result = CType(childTable.NewRow(), ASSEView.CONTEXTTable.CONTEXTRow)
                     result.PKEY = Guid.NewGuid().ToString("N")
                     ' REFPKEY links the new CONTEXT row to this record, so the index lookup above
                     ' finds it next time.
                     result.REFPKEY = PKEY
                     childTable.AddRow(result)
                  End If
                  Return result
               End Get
            End Property

            Public Property CONTEXT() As String
               Get
                  ' This returns the CONTEXT code. On a record without a CONTEXT row, the read
                  ' itself adds one.
                  Return CONTEXT_Row.VALUEDB
               End Get
               Set(ByVal value As String)
                  ' With evaluates CONTEXT_Row once, so the compare and all four writes go to the
                  ' same row.
                  With CONTEXT_Row
                     ' Example: with "X" stored, VALUE1 "p" and VALUE2 "q", assigning "Y" leaves
                     ' VALUEDB and VALUE as "Y" and both dependent columns as Nothing. Assigning
                     ' "Y" again changes nothing.
                     If Not CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
                        ' VALUEDB, VALUE, VALUE1 and VALUE2 change together and only when the code
                        ' really differs.
                        .VALUEDB = value
                        .VALUE = value
                        ' A new CONTEXT code clears both dependent columns: VALUE1, tagged
                        ' ColFunction "GALBETO", and VALUE2, tagged ColFunction "QMODE". They never
                        ' keep values set alongside the previous code.
                        .VALUE1 = Nothing
                        .VALUE2 = Nothing
                     End If
                  End With
               End Set
            End Property

            Public ReadOnly Property CONTEXT_DESC() As String
               Get
                  ' This returns VALUE of the first CONTEXT row and adds the row first when none
                  ' exists.
                  Return CONTEXT_Row.VALUE
               End Get
            End Property

            ''' <summary>
            ''' Create-on-read accessor for FOREIGNPKEY, following the same first-row rule as the
            ''' other single-value lookups.
            ''' </summary>
            Public ReadOnly Property FOREIGNPKEY_Row() As ASSEView.FOREIGNPKEYTable.FOREIGNPKEYRow
               Get
                  Dim result As ASSEView.FOREIGNPKEYTable.FOREIGNPKEYRow
                  ' The table is cast to ASSEView.FOREIGNPKEYTable, the nested type created for
                  ' "FOREIGNPKEY".
                  Dim childTable As ASSEView.FOREIGNPKEYTable = CType(GetSafeChildTableProperties("FOREIGNPKEY"), ASSEView.FOREIGNPKEYTable)
                  ' FOREIGNPKEY rows are matched by REFPKEY against this record's PKEY.
                  Dim childRows As ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                  If childRows.Count <> 0 Then
                     ' Only the first matching row is used; any later rows with the same REFPKEY
                     ' stay unreached.
                     result = CType(childRows(0), ASSEView.FOREIGNPKEYTable.FOREIGNPKEYRow)
                  Else
                     ' FOREIGNPKEYTable.NewRow runs InitRow, setting PKEY to RowIdentifier before
                     ' the Guid below replaces it.
                     result = CType(childTable.NewRow(), ASSEView.FOREIGNPKEYTable.FOREIGNPKEYRow)
                     result.PKEY = Guid.NewGuid().ToString("N")
                     result.REFPKEY = PKEY
                     ' Adding the row makes it the one that FOREIGNPKEY and FOREIGNPKEY_DESC use
                     ' from then on.
                     childTable.AddRow(result)
                  End If
                  Return result
               End Get
            End Property

            Public Property FOREIGNPKEY() As String
               Get
                  ' This returns the FOREIGNPKEY code from VALUEDB and adds the row if the record
                  ' has none.
                  Return FOREIGNPKEY_Row.VALUEDB
               End Get
               Set(ByVal value As String)
                  ' With evaluates FOREIGNPKEY_Row once, so the compare and all three writes hit
                  ' one row.
                  With FOREIGNPKEY_Row
                     ' Example: with "X" stored and VALUE1 "k", assigning "Y" gives VALUEDB "Y",
                     ' VALUE "Y" and VALUE1 Nothing.
                     If Not CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
                        .VALUEDB = value
                        .VALUE = value
                        ' VALUE1 is the column tagged ColFunction "HKEY". It is reset to Nothing
                        ' whenever the FOREIGNPKEY code changes.
                        .VALUE1 = Nothing
                     End If
                  End With
               End Set
            End Property

            Public ReadOnly Property FOREIGNPKEY_DESC() As String
               Get
                  ' This returns VALUE of the first FOREIGNPKEY row, adding the row first if it is
                  ' missing.
                  Return FOREIGNPKEY_Row.VALUE
               End Get
            End Property

            ''' <summary>
            ''' Create-on-read accessor for STATUS. A record without a status row gains one the
            ''' first time STATUS or STATUS_DESC is read.
            ''' </summary>
            Public ReadOnly Property STATUS_Row() As ASSEView.STATUSTable.STATUSRow
               Get
                  Dim result As ASSEView.STATUSTable.STATUSRow
                  ' The table is cast to ASSEView.STATUSTable, the nested type CreateChildTables
                  ' creates under "STATUS".
                  Dim childTable As ASSEView.STATUSTable = CType(GetSafeChildTableProperties("STATUS"), ASSEView.STATUSTable)
                  ' STATUS rows are matched by REFPKEY equal to this record's PKEY.
                  Dim childRows As ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                  If childRows.Count <> 0 Then
                     ' The first STATUS row in index order is the one used.
                     result = CType(childRows(0), ASSEView.STATUSTable.STATUSRow)
                  Else
                     ' STATUSTable.NewRow runs InitRow, so PKEY starts as RowIdentifier and is
                     ' overwritten just below.
                     result = CType(childTable.NewRow(), ASSEView.STATUSTable.STATUSRow)
                     result.PKEY = Guid.NewGuid().ToString("N")
                     result.REFPKEY = PKEY
                     ' IDX is not set, so a STATUS row created here keeps IDX 0.
                     childTable.AddRow(result)
                  End If
                  Return result
               End Get
            End Property

            Public Property STATUS() As String
               Get
                  ' This returns the STATUS code, adding the STATUS row on first read.
                  Return STATUS_Row.VALUEDB
               End Get
               Set(ByVal value As String)
                  ' With evaluates STATUS_Row once, so the compare and the writes target one row.
                  With STATUS_Row
                     ' Example: with "X" stored and VALUE1 "v", assigning "Y" sets VALUEDB and
                     ' VALUE to "Y" and VALUE1 to Nothing. Assigning "X" again to a row holding
                     ' "X" writes nothing.
                     If Not CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
                        .VALUEDB = value
                        .VALUE = value
                        ' STATUS VALUE1 is cleared on every real change of the code, so it never
                        ' stays paired with an earlier status.
                        .VALUE1 = Nothing
                     End If
                  End With
               End Set
            End Property

            Public ReadOnly Property STATUS_DESC() As String
               Get
                  ' This returns VALUE of the first STATUS row, adding the row first if none
                  ' exists.
                  Return STATUS_Row.VALUE
               End Get
            End Property

            ''' <summary>
            ''' Create-on-read accessor for BIBLLETTER, one row per record.
            ''' </summary>
            Public ReadOnly Property BIBLLETTER_Row() As ASSEView.BIBLLETTERTable.BIBLLETTERRow
               Get
                  Dim result As ASSEView.BIBLLETTERTable.BIBLLETTERRow
                  ' The table is cast to ASSEView.BIBLLETTERTable, the nested type created under
                  ' "BIBLLETTER".
                  Dim childTable As ASSEView.BIBLLETTERTable = CType(GetSafeChildTableProperties("BIBLLETTER"), ASSEView.BIBLLETTERTable)
                  ' BIBLLETTER rows are matched by REFPKEY against this record's PKEY.
                  Dim childRows As ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                  If childRows.Count <> 0 Then
                     ' Only the first match is read or written by BIBLLETTER and BIBLLETTER_DESC.
                     result = CType(childRows(0), ASSEView.BIBLLETTERTable.BIBLLETTERRow)
                  Else
                     ' BIBLLETTERTable.NewRow runs InitRow, setting PKEY to RowIdentifier before
                     ' the Guid string replaces it.
                     result = CType(childTable.NewRow(), ASSEView.BIBLLETTERTable.BIBLLETTERRow)
                     result.PKEY = Guid.NewGuid().ToString("N")
                     result.REFPKEY = PKEY
                     ' Once added, this row is found by the REFPKEY lookup on every later call.
                     childTable.AddRow(result)
                  End If
                  Return result
               End Get
            End Property

            Public Property BIBLLETTER() As String
               Get
                  ' This returns the BIBLLETTER code from VALUEDB and creates the row on first
                  ' read.
                  Return BIBLLETTER_Row.VALUEDB
               End Get
               Set(ByVal value As String)
                  ' With evaluates BIBLLETTER_Row once, so the compare and the three writes go to
                  ' the same row.
                  With BIBLLETTER_Row
                     ' Example: with "X" stored and VALUE1 "w", assigning "Y" gives VALUEDB "Y",
                     ' VALUE "Y" and VALUE1 Nothing.
                     If Not CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
                        .VALUEDB = value
                        .VALUE = value
                        ' BIBLLETTER VALUE1 is cleared together with a change of code; an
                        ' unchanged value leaves it as it is.
                        .VALUE1 = Nothing
                     End If
                  End With
               End Set
            End Property

            Public ReadOnly Property BIBLLETTER_DESC() As String
               Get
                  ' This returns VALUE of the first BIBLLETTER row and adds the row first if it is
                  ' missing.
                  Return BIBLLETTER_Row.VALUE
               End Get
            End Property

            ''' <summary>
            ''' Same lookup as the ASSEST accessors. The difference is that new _RELA_RELA rows get
            ''' only PKEY and REFPKEY; no IDX is assigned here.
            ''' </summary>
            Public ReadOnly Property _RELA_RELA_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As _RELA_RELAView._RELA_RELATable._RELA_RELARow
               Get
                  Dim result As _RELA_RELAView._RELA_RELATable._RELA_RELARow
                  ' The table is cast to _RELA_RELAView._RELA_RELATable, the type
                  ' CreateChildTables builds for "_RELA_RELA".
                  Dim childTable As _RELA_RELAView._RELA_RELATable = CType(GetSafeChildTableProperties("_RELA_RELA"), _RELA_RELAView._RELA_RELATable)
                  Dim childRows As ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                  ' The row is chosen by zero-based position in the REFPKEY index result, as in
                  ' the ASSEST accessors.
                  If childRows.Count > rowIndex Then
                     result = CType(childRows(rowIndex), _RELA_RELAView._RELA_RELATable._RELA_RELARow)
                  ElseIf ensureRow Then
                     Do
                        ' The row comes from the child table's NewRow before its keys are set and
                        ' it is added.
                        result = CType(childTable.NewRow(), _RELA_RELAView._RELA_RELATable._RELA_RELARow)
                        result.PKEY = Guid.NewGuid().ToString("N")
                        ' REFPKEY ties the new row to this record, which is what the loop
                        ' condition depends on to see the count grow.
                        result.REFPKEY = PKEY
                        childTable.AddRow(result)
                     Loop While childRows.Count <= rowIndex
                  Else
                     ' Without ensureRow, a missing position gives Nothing and adds no row.
                     result = Nothing
                  End If
                  Return result
               End Get
            End Property

            ''' <summary>
            ''' Lists the _RELA_RELA children without creating any.
            ''' </summary>
            Public ReadOnly Property _RELA_RELA_Rows() As IEnumerable(Of _RELA_RELAView._RELA_RELATable._RELA_RELARow)
               Get
                  Dim childTable As _RELA_RELAView._RELA_RELATable = CType(GetSafeChildTableProperties("_RELA_RELA"), _RELA_RELAView._RELA_RELATable)
                  ' This lists every _RELA_RELA row whose REFPKEY equals this record's PKEY, typed
                  ' as _RELA_RELARow.
                  Return childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY}).AsEnumerable(Of _RELA_RELAView._RELA_RELATable._RELA_RELARow)()
               End Get
            End Property
         End Class

      End Class

      ''' <summary>
      ''' One-row-per-record lookup: VALUEDB holds the stored code and VALUE its text.
      ''' ASSERow.BIBLLETTER clears VALUE1 whenever the code changes.
      ''' </summary>
      Public Class BIBLLETTERTable
         Inherits ObroFen.Data.Specialized.ModelTable

#Region "Table Definitions"

         ''' <summary>
         ''' These public ReadOnly fields are assigned once in each constructor. BIBLLETTERRow and
         ''' ASSEView.CreateColumns reach the columns through them rather than by name.
         ''' </summary>
         Public ReadOnly PKEYColumn As ModelColumn(Of String)
         Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
         ''' <summary>
         ''' IDX defaults to 0, and the single-value accessors in ASSERow never set it, so rows
         ''' created there keep IDX 0.
         ''' </summary>
         Public ReadOnly IDXColumn As ModelColumn(Of Integer)
         Public ReadOnly VALUEColumn As ModelColumn(Of String)
         Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
         Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
         Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
         Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
         ''' <summary>
         ''' Unlike VALUE1 in CONTEXT and FOREIGNPKEY, VALUE1 here gets no ColFunction tag in
         ''' AddColumns.
         ''' </summary>
         Public ReadOnly VALUE1Column As ModelColumn(Of String)

         ''' <summary>
         ''' Parameterless form used by Clone: same columns, no parent table.
         ''' </summary>
         Protected Sub New()
            ' The name must equal both the string ASSERow passes to GetSafeChildTableProperties
            ' and the table name in the ASSE_BIBLLETTER relation call.
            MyBase.New("BIBLLETTER")
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
            VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
            AddColumns()
            InitClass()
         End Sub

         ''' <summary>
         ''' Attached to parentTable. The ASSETable constructor then relates this table's REFPKEY to
         ''' the parent's PKEY.
         ''' </summary>
         Public Sub New(ByVal parentTable As ASSETable)
            ' The same name string is used here, now with the parent table. Both constructors must
            ' keep it identical.
            MyBase.New("BIBLLETTER", parentTable)
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
            VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
            ' Columns are added before InitClass in both constructors, which keeps the order the
            ' same for normal tables and clones.
            AddColumns()
            InitClass()
         End Sub

         Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' Built on the parameterless constructor, so the clone has no parent table.
            Return InitClone(New BIBLLETTERTable)
         End Function

         ''' <summary>
         ''' This Add order is the table's column order: PKEY, REFPKEY, IDX, VALUE, VALUEFIC,
         ''' VALUEQMODE, VALUEINFOCONDPARAM, VALUEDB, VALUE1.
         ''' </summary>
         Protected Sub AddColumns()
            Columns.Add(PKEYColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(IDXColumn)
            Columns.Add(VALUEColumn)
            Columns.Add(VALUEFICColumn)
            Columns.Add(VALUEQMODEColumn)
            Columns.Add(VALUEINFOCONDPARAMColumn)
            Columns.Add(VALUEDBColumn)
            Columns.Add(VALUE1Column)
         End Sub

         Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' New lookup rows start with PKEY set to RowIdentifier. The single-value accessors in
            ' ASSERow then overwrite it with a Guid string before AddRow.
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
         End Function

         Public Overrides Function NewRow() As ModelRowBase
            ' NewRow always goes through InitRow, so every BIBLLETTER row starts with PKEY equal
            ' to its RowIdentifier.
            Return InitRow(New BIBLLETTERRow(Me))
         End Function

         Public Overrides ReadOnly Property RowType() As Type
            Get
               ' This matches the class NewRow creates.
               Return GetType(BIBLLETTERRow)
            End Get
         End Property

         ''' <summary>
         ''' Lookup marks a child table holding one value per record, as opposed to the Main table.
         ''' </summary>
         Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
               Return enumTableKind.Lookup
            End Get
         End Property

#End Region

         ''' <summary>
         ''' Plain column accessors. Setting VALUEDB here skips the VALUE1 reset and VALUE copy done
         ''' by ASSERow.BIBLLETTER.
         ''' </summary>
         Public Class BIBLLETTERRow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' The only constructor takes a BIBLLETTERTable, which is the type every property of
            ''' this row casts _container to.
            ''' </summary>
            Public Sub New(ByVal table As BIBLLETTERTable)
               MyBase.New(table)
            End Sub

            Public Property PKEY() As String
               Get
                  Return Me.Get(CType(_container, BIBLLETTERTable).PKEYColumn)
               End Get
               Set(ByVal value As String)
                  Me.Set(CType(_container, BIBLLETTERTable).PKEYColumn, value)
               End Set
            End Property

            Public Property REFPKEY() As String
               Get
                  Return Me.Get(CType(_container, BIBLLETTERTable).REFPKEYColumn)
               End Get
               Set(ByVal value As String)
                  Me.Set(CType(_container, BIBLLETTERTable).REFPKEYColumn, value)
               End Set
            End Property

            Public Property IDX() As Integer
               Get
                  Return Me.Get(CType(_container, BIBLLETTERTable).IDXColumn)
               End Get
               Set(ByVal value As Integer)
                  Me.Set(CType(_container, BIBLLETTERTable).IDXColumn, value)
               End Set
            End Property

            Public Property VALUE() As String
               Get
                  Return Me.Get(CType(_container, BIBLLETTERTable).VALUEColumn)
               End Get
               Set(ByVal value As String)
                  Me.Set(CType(_container, BIBLLETTERTable).VALUEColumn, value)
               End Set
            End Property

            Public Property VALUEFIC() As String
               Get
                  Return Me.Get(CType(_container, BIBLLETTERTable).VALUEFICColumn)
               End Get
               Set(ByVal value As String)
                  Me.Set(CType(_container, BIBLLETTERTable).VALUEFICColumn, value)
               End Set
            End Property

            Public Property VALUEQMODE() As String
               Get
                  Return Me.Get(CType(_container, BIBLLETTERTable).VALUEQMODEColumn)
               End Get
               Set(ByVal value As String)
                  Me.Set(CType(_container, BIBLLETTERTable).VALUEQMODEColumn, value)
               End Set
            End Property

            Public Property VALUEINFOCONDPARAM() As String
               Get
                  Return Me.Get(CType(_container, BIBLLETTERTable).VALUEINFOCONDPARAMColumn)
               End Get
               Set(ByVal value As String)
                  Me.Set(CType(_container, BIBLLETTERTable).VALUEINFOCONDPARAMColumn, value)
               End Set
            End Property

            ''' <summary>
            ''' This is the plain VALUEDB accessor. A write here changes only VALUEDB, with none of
            ''' the extra writes done by ASSERow.BIBLLETTER.
            ''' </summary>
            Public Property VALUEDB() As String
               Get
                  Return Me.Get(CType(_container, BIBLLETTERTable).VALUEDBColumn)
               End Get
               Set(ByVal value As String)
                  Me.Set(CType(_container, BIBLLETTERTable).VALUEDBColumn, value)
               End Set
            End Property

            Public Property VALUE1() As String
               Get
                  Return Me.Get(CType(_container, BIBLLETTERTable).VALUE1Column)
               End Get
               Set(ByVal value As String)
                  Me.Set(CType(_container, BIBLLETTERTable).VALUE1Column, value)
               End Set
            End Property

         End Class

      End Class

      ''' <summary>
      ''' CONTEXT lookup. It has two dependent columns, VALUE1 and VALUE2, both cleared by
      ''' ASSERow.CONTEXT on a change of code.
      ''' </summary>
      Public Class CONTEXTTable
         Inherits ObroFen.Data.Specialized.ModelTable

#Region "Table Definitions"

         ''' <summary>
         ''' Ten public ReadOnly fields, one more than BIBLLETTERTable, because CONTEXT also has
         ''' VALUE2.
         ''' </summary>
         Public ReadOnly PKEYColumn As ModelColumn(Of String)
         Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
         Public ReadOnly IDXColumn As ModelColumn(Of Integer)
         Public ReadOnly VALUEColumn As ModelColumn(Of String)
         Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
         Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
         Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
         Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
         Public ReadOnly VALUE1Column As ModelColumn(Of String)
         ''' <summary>
         ''' VALUE2 exists only in this lookup. ASSERow.CONTEXT clears it together with VALUE1 when
         ''' the code changes.
         ''' </summary>
         Public ReadOnly VALUE2Column As ModelColumn(Of String)

         Protected Sub New()
            ' The name "CONTEXT" must match the name used by ASSERow.CONTEXT_Row and by the
            ' ASSE_CONTEXT relation.
            MyBase.New("CONTEXT")
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
            VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
            VALUE2Column = New ModelColumn(Of String)("VALUE2", Nothing)
            ' AddColumns also sets the ColFunction tags, so the tags are present before InitClass
            ' runs, in both constructors.
            AddColumns()
            InitClass()
         End Sub

         Public Sub New(ByVal parentTable As ASSETable)
            ' This constructor has the same ten column definitions as the parameterless one; both
            ' must change together.
            MyBase.New("CONTEXT", parentTable)
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
            VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
            VALUE2Column = New ModelColumn(Of String)("VALUE2", Nothing)
            AddColumns()
            InitClass()
         End Sub

         Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' The clone comes from the parameterless constructor, whose AddColumns sets the same
            ' two ColFunction tags.
            Return InitClone(New CONTEXTTable)
         End Function

         Protected Sub AddColumns()
            ' This order gives CONTEXT ten columns, with VALUE1 and VALUE2 last.
            Columns.Add(PKEYColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(IDXColumn)
            Columns.Add(VALUEColumn)
            Columns.Add(VALUEFICColumn)
            Columns.Add(VALUEQMODEColumn)
            Columns.Add(VALUEINFOCONDPARAMColumn)
            Columns.Add(VALUEDBColumn)
            Columns.Add(VALUE1Column)
            ' The ColFunction tags are stored as extended properties on the columns themselves,
            ' set as each column is added: "GALBETO" on VALUE1 and "QMODE" on VALUE2.
            VALUE1Column.ExtendedProperties("ColFunction") = "GALBETO"
            Columns.Add(VALUE2Column)
            VALUE2Column.ExtendedProperties("ColFunction") = "QMODE"
         End Sub

         Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' PKEY starts as RowIdentifier. ASSERow.CONTEXT_Row overwrites it with a Guid string
            ' before adding the row.
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
         End Function

         Public Overrides Function NewRow() As ModelRowBase
            ' NewRow wraps the new CONTEXTRow in InitRow, so the caller gets it with PKEY already
            ' set.
            Return InitRow(New CONTEXTRow(Me))
         End Function

         Public Overrides ReadOnly Property RowType() As Type
            Get
               Return GetType(CONTEXTRow)
            End Get
         End Property

         Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
               ' CONTEXT is a Lookup table, like every other nested child table in this view.
               Return enumTableKind.Lookup
            End Get
         End Property

#End Region

         ''' <summary>
         ''' Direct writes through this row do not clear VALUE1 or VALUE2; only ASSERow.CONTEXT does
         ''' that.
         ''' </summary>
         Public Class CONTEXTRow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' The only constructor takes a CONTEXTTable, which matches the casts of _container
            ''' below.
            ''' </summary>
            Public Sub New(ByVal table As CONTEXTTable)
               MyBase.New(table)
            End Sub

            Public Property PKEY() As String
               Get
                  Return Me.Get(CType(_container, CONTEXTTable).PKEYColumn)
               End Get
               Set(ByVal value As String)
                  Me.Set(CType(_container, CONTEXTTable).PKEYColumn, value)
               End Set
            End Property

            Public Property REFPKEY() As String
               Get
                  Return Me.Get(CType(_container, CONTEXTTable).REFPKEYColumn)
               End Get
               Set(ByVal value As String)
                  Me.Set(CType(_container, CONTEXTTable).REFPKEYColumn, value)
               End Set
            End Property

            Public Property IDX() As Integer
               Get
                  Return Me.Get(CType(_container, CONTEXTTable).IDXColumn)
               End Get
               Set(ByVal value As Integer)
                  Me.Set(CType(_container, CONTEXTTable).IDXColumn, value)
               End Set
            End Property

            Public Property VALUE() As String
               Get
                  Return Me.Get(CType(_container, CONTEXTTable).VALUEColumn)
               End Get
               Set(ByVal value As String)
                  Me.Set(CType(_container, CONTEXTTable).VALUEColumn, value)
               End Set
            End Property

            Public Property VALUEFIC() As String
               Get
                  Return Me.Get(CType(_container, CONTEXTTable).VALUEFICColumn)
               End Get
               Set(ByVal value As String)
                  Me.Set(CType(_container, CONTEXTTable).VALUEFICColumn, value)
               End Set
            End Property

            Public Property VALUEQMODE() As String
               Get
                  Return Me.Get(CType(_container, CONTEXTTable).VALUEQMODEColumn)
               End Get
               Set(ByVal value As String)
                  Me.Set(CType(_container, CONTEXTTable).VALUEQMODEColumn, value)
               End Set
            End Property

            Public Property VALUEINFOCONDPARAM() As String
               Get
                  Return Me.Get(CType(_container, CONTEXTTable).VALUEINFOCONDPARAMColumn)
               End Get
               Set(ByVal value As String)
                  Me.Set(CType(_container, CONTEXTTable).VALUEINFOCONDPARAMColumn, value)
               End Set
            End Property

            ''' <summary>
            ''' A write here changes VALUEDB alone; VALUE, VALUE1 and VALUE2 keep what they held.
            ''' </summary>
            Public Property VALUEDB() As String
               Get
                  Return Me.Get(CType(_container, CONTEXTTable).VALUEDBColumn)
               End Get
               Set(ByVal value As String)
                  Me.Set(CType(_container, CONTEXTTable).VALUEDBColumn, value)
               End Set
            End Property

            Public Property VALUE1() As String
               Get
                  Return Me.Get(CType(_container, CONTEXTTable).VALUE1Column)
               End Get
               Set(ByVal value As String)
                  Me.Set(CType(_container, CONTEXTTable).VALUE1Column, value)
               End Set
            End Property

            ''' <summary>
            ''' VALUE2 is reachable through this property and through ASSERowView.CONTEXT_VALUE2.
            ''' </summary>
            Public Property VALUE2() As String
               Get
                  Return Me.Get(CType(_container, CONTEXTTable).VALUE2Column)
               End Get
               Set(ByVal value As String)
                  Me.Set(CType(_container, CONTEXTTable).VALUE2Column, value)
               End Set
            End Property

         End Class

      End Class

      ''' <summary>
      ''' FOREIGNPKEY lookup. Its VALUE1 carries the ColFunction tag "HKEY".
      ''' </summary>
      Public Class FOREIGNPKEYTable
         Inherits ObroFen.Data.Specialized.ModelTable

#Region "Table Definitions"

         ''' <summary>
         ''' Nine public ReadOnly fields, the same set as BIBLLETTERTable. The difference is the
         ''' ColFunction tag on VALUE1.
         ''' </summary>
         Public ReadOnly PKEYColumn As ModelColumn(Of String)
         Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
         Public ReadOnly IDXColumn As ModelColumn(Of Integer)
         Public ReadOnly VALUEColumn As ModelColumn(Of String)
         Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
         Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
         Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
         Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
         ''' <summary>
         ''' VALUE1 is tagged "HKEY" in AddColumns and reset to Nothing by ASSERow.FOREIGNPKEY on a
         ''' change of code.
         ''' </summary>
         Public ReadOnly VALUE1Column As ModelColumn(Of String)

         Protected Sub New()
            ' The name "FOREIGNPKEY" must match ASSERow.FOREIGNPKEY_Row and the ASSE_FOREIGNPKEY
            ' relation.
            MyBase.New("FOREIGNPKEY")
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
            VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
            AddColumns()
            InitClass()
         End Sub

         Public Sub New(ByVal parentTable As ASSETable)
            ' This constructor repeats the nine column definitions of the parameterless one, so
            ' the two must be kept in step.
            MyBase.New("FOREIGNPKEY", parentTable)
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
            VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
            AddColumns()
            InitClass()
         End Sub

         Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' The clone is built through the parameterless constructor, so it gets the same "HKEY"
            ' tag from AddColumns.
            Return InitClone(New FOREIGNPKEYTable)
         End Function

         Protected Sub AddColumns()
            ' The column order is PKEY, REFPKEY, IDX, the four VALUE-prefixed columns, VALUEDB,
            ' then VALUE1.
            Columns.Add(PKEYColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(IDXColumn)
            Columns.Add(VALUEColumn)
            Columns.Add(VALUEFICColumn)
            Columns.Add(VALUEQMODEColumn)
            Columns.Add(VALUEINFOCONDPARAMColumn)
            Columns.Add(VALUEDBColumn)
            Columns.Add(VALUE1Column)
            ' Tagged after VALUE1 is added; ASSERow.FOREIGNPKEY resets this column when the code
            ' changes.
            VALUE1Column.ExtendedProperties("ColFunction") = "HKEY"
         End Sub

         Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' PKEY starts as RowIdentifier. ASSERow.FOREIGNPKEY_Row replaces it with a Guid string
            ' before AddRow.
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
         End Function

         Public Overrides Function NewRow() As ModelRowBase
            ' NewRow always returns a row that has passed through InitRow.
            Return InitRow(New FOREIGNPKEYRow(Me))
         End Function

         Public Overrides ReadOnly Property RowType() As Type
            Get
               Return GetType(FOREIGNPKEYRow)
            End Get
         End Property

         Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
               Return enumTableKind.Lookup
            End Get
         End Property

#End Region

         ''' <summary>
         ''' Setting VALUEDB here bypasses the reset of VALUE1 done by ASSERow.FOREIGNPKEY.
         ''' </summary>
         Public Class FOREIGNPKEYRow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' The only constructor takes a FOREIGNPKEYTable, the type each property here casts
            ''' _container to.
            ''' </summary>
            Public Sub New(ByVal table As FOREIGNPKEYTable)
               MyBase.New(table)
            End Sub

            Public Property PKEY() As String
               Get
                  Return Me.Get(CType(_container, FOREIGNPKEYTable).PKEYColumn)
               End Get
               Set(ByVal value As String)
                  Me.Set(CType(_container, FOREIGNPKEYTable).PKEYColumn, value)
               End Set
            End Property

            Public Property REFPKEY() As String
               Get
                  Return Me.Get(CType(_container, FOREIGNPKEYTable).REFPKEYColumn)
               End Get
               Set(ByVal value As String)
                  Me.Set(CType(_container, FOREIGNPKEYTable).REFPKEYColumn, value)
               End Set
            End Property

            Public Property IDX() As Integer
               Get
                  Return Me.Get(CType(_container, FOREIGNPKEYTable).IDXColumn)
               End Get
               Set(ByVal value As Integer)
                  Me.Set(CType(_container, FOREIGNPKEYTable).IDXColumn, value)
               End Set
            End Property

            Public Property VALUE() As String
               Get
                  Return Me.Get(CType(_container, FOREIGNPKEYTable).VALUEColumn)
               End Get
               Set(ByVal value As String)
                  Me.Set(CType(_container, FOREIGNPKEYTable).VALUEColumn, value)
               End Set
            End Property

            Public Property VALUEFIC() As String
               Get
                  Return Me.Get(CType(_container, FOREIGNPKEYTable).VALUEFICColumn)
               End Get
               Set(ByVal value As String)
                  Me.Set(CType(_container, FOREIGNPKEYTable).VALUEFICColumn, value)
               End Set
            End Property

            Public Property VALUEQMODE() As String
               Get
                  Return Me.Get(CType(_container, FOREIGNPKEYTable).VALUEQMODEColumn)
               End Get
               Set(ByVal value As String)
                  Me.Set(CType(_container, FOREIGNPKEYTable).VALUEQMODEColumn, value)
               End Set
            End Property

            Public Property VALUEINFOCONDPARAM() As String
               Get
                  Return Me.Get(CType(_container, FOREIGNPKEYTable).VALUEINFOCONDPARAMColumn)
               End Get
               Set(ByVal value As String)
                  Me.Set(CType(_container, FOREIGNPKEYTable).VALUEINFOCONDPARAMColumn, value)
               End Set
            End Property

            Public Property VALUEDB() As String
               Get
                  Return Me.Get(CType(_container, FOREIGNPKEYTable).VALUEDBColumn)
               End Get
               Set(ByVal value As String)
                  Me.Set(CType(_container, FOREIGNPKEYTable).VALUEDBColumn, value)
               End Set
            End Property

            ''' <summary>
            ''' This is the plain VALUE1 accessor. Writing it does not touch VALUEDB or VALUE, and
            ''' it does not affect the "HKEY" tag, which lives on the column.
            ''' </summary>
            Public Property VALUE1() As String
               Get
                  Return Me.Get(CType(_container, FOREIGNPKEYTable).VALUE1Column)
               End Get
               Set(ByVal value As String)
                  Me.Set(CType(_container, FOREIGNPKEYTable).VALUE1Column, value)
               End Set
            End Property

         End Class

      End Class

      ''' <summary>
      ''' STATUS lookup. VALUE1 exists here and is cleared by ASSERow.STATUS, but the flattened view
      ''' does not expose it.
      ''' </summary>
      Public Class STATUSTable
         Inherits ObroFen.Data.Specialized.ModelTable

#Region "Table Definitions"

         ''' <summary>
         ''' Nine public ReadOnly fields, the same set as BIBLLETTERTable, with no ColFunction tags.
         ''' </summary>
         Public ReadOnly PKEYColumn As ModelColumn(Of String)
         Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
         Public ReadOnly IDXColumn As ModelColumn(Of Integer)
         Public ReadOnly VALUEColumn As ModelColumn(Of String)
         Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
         Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
         Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
         Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
         ''' <summary>
         ''' VALUE1 is defined and stored here, but ASSEView.CreateColumns gives it no view column.
         ''' </summary>
         Public ReadOnly VALUE1Column As ModelColumn(Of String)

         Protected Sub New()
            ' The name "STATUS" must match ASSERow.STATUS_Row and the ASSE_STATUS relation.
            MyBase.New("STATUS")
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
            VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
            AddColumns()
            InitClass()
         End Sub

         Public Sub New(ByVal parentTable As ASSETable)
            ' This constructor uses the same nine definitions as the parameterless one, which
            ' Clone relies on.
            MyBase.New("STATUS", parentTable)
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
            VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
            AddColumns()
            InitClass()
         End Sub

         Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' The clone comes from the parameterless constructor and gets the same nine columns.
            Return InitClone(New STATUSTable)
         End Function

         Protected Sub AddColumns()
            ' PKEY, REFPKEY and IDX come first, and VALUEDB and VALUE1 last, as in
            ' BIBLLETTERTable.
            Columns.Add(PKEYColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(IDXColumn)
            Columns.Add(VALUEColumn)
            Columns.Add(VALUEFICColumn)
            Columns.Add(VALUEQMODEColumn)
            Columns.Add(VALUEINFOCONDPARAMColumn)
            Columns.Add(VALUEDBColumn)
            ' VALUE1 is added without an ExtendedProperties tag, unlike VALUE1 in CONTEXT and
            ' FOREIGNPKEY.
            Columns.Add(VALUE1Column)
         End Sub

         Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' PKEY starts as RowIdentifier, then ASSERow.STATUS_Row overwrites it with a Guid
            ' string.
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
         End Function

         Public Overrides Function NewRow() As ModelRowBase
            ' Every STATUS row comes through InitRow, so it has a PKEY before any caller sees it.
            Return InitRow(New STATUSRow(Me))
         End Function

         Public Overrides ReadOnly Property RowType() As Type
            Get
               Return GetType(STATUSRow)
            End Get
         End Property

         Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
               Return enumTableKind.Lookup
            End Get
         End Property

#End Region

         ''' <summary>
         ''' Direct writes here keep VALUE1 as it is, whatever the code.
         ''' </summary>
         Public Class STATUSRow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' The only constructor takes a STATUSTable, which matches the casts of _container
            ''' below.
            ''' </summary>
            Public Sub New(ByVal table As STATUSTable)
               MyBase.New(table)
            End Sub

            Public Property PKEY() As String
               Get
                  Return Me.Get(CType(_container, STATUSTable).PKEYColumn)
               End Get
               Set(ByVal value As String)
                  Me.Set(CType(_container, STATUSTable).PKEYColumn, value)
               End Set
            End Property

            Public Property REFPKEY() As String
               Get
                  Return Me.Get(CType(_container, STATUSTable).REFPKEYColumn)
               End Get
               Set(ByVal value As String)
                  Me.Set(CType(_container, STATUSTable).REFPKEYColumn, value)
               End Set
            End Property

            Public Property IDX() As Integer
               Get
                  Return Me.Get(CType(_container, STATUSTable).IDXColumn)
               End Get
               Set(ByVal value As Integer)
                  Me.Set(CType(_container, STATUSTable).IDXColumn, value)
               End Set
            End Property

            Public Property VALUE() As String
               Get
                  Return Me.Get(CType(_container, STATUSTable).VALUEColumn)
               End Get
               Set(ByVal value As String)
                  Me.Set(CType(_container, STATUSTable).VALUEColumn, value)
               End Set
            End Property

            Public Property VALUEFIC() As String
               Get
                  Return Me.Get(CType(_container, STATUSTable).VALUEFICColumn)
               End Get
               Set(ByVal value As String)
                  Me.Set(CType(_container, STATUSTable).VALUEFICColumn, value)
               End Set
            End Property

            Public Property VALUEQMODE() As String
               Get
                  Return Me.Get(CType(_container, STATUSTable).VALUEQMODEColumn)
               End Get
               Set(ByVal value As String)
                  Me.Set(CType(_container, STATUSTable).VALUEQMODEColumn, value)
               End Set
            End Property

            Public Property VALUEINFOCONDPARAM() As String
               Get
                  Return Me.Get(CType(_container, STATUSTable).VALUEINFOCONDPARAMColumn)
               End Get
               Set(ByVal value As String)
                  Me.Set(CType(_container, STATUSTable).VALUEINFOCONDPARAMColumn, value)
               End Set
            End Property

            ''' <summary>
            ''' A direct write changes only VALUEDB, while ASSERow.STATUS also sets VALUE and clears
            ''' VALUE1.
            ''' </summary>
            Public Property VALUEDB() As String
               Get
                  Return Me.Get(CType(_container, STATUSTable).VALUEDBColumn)
               End Get
               Set(ByVal value As String)
                  Me.Set(CType(_container, STATUSTable).VALUEDBColumn, value)
               End Set
            End Property

            Public Property VALUE1() As String
               Get
                  Return Me.Get(CType(_container, STATUSTable).VALUE1Column)
               End Get
               Set(ByVal value As String)
                  Me.Set(CType(_container, STATUSTable).VALUE1Column, value)
               End Set
            End Property

         End Class

      End Class

      ''' <summary>
      ''' Backs Author. It adds ID-prefixed columns to the usual VALUE set.
      ''' </summary>
      Public Class USERDATZUIDBERTable
         Inherits ObroFen.Data.Specialized.ModelTable

#Region "Table Definitions"

         Public ReadOnly PKEYColumn As ModelColumn(Of String)
         Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
         Public ReadOnly IDXColumn As ModelColumn(Of Integer)
         ''' <summary>
         ''' The ID-prefixed columns are defined and stored, but ASSERow's Author accessors use only
         ''' VALUEDB and VALUE.
         ''' </summary>
         Public ReadOnly IDColumn As ModelColumn(Of String)
         ''' <summary>
         ''' IDFIC, IDQMODE, IDINFOCONDPARAM and IDDB mirror the VALUE-prefixed columns but are kept
         ''' separately.
         ''' </summary>
         Public ReadOnly IDFICColumn As ModelColumn(Of String)
         Public ReadOnly IDQMODEColumn As ModelColumn(Of String)
         Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String)
         Public ReadOnly IDDBColumn As ModelColumn(Of String)
         Public ReadOnly VALUEColumn As ModelColumn(Of String)
         Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
         Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
         Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
         ''' <summary>
         ''' VALUEDB is the last column. ASSERow.Author reads and writes it as the stored code.
         ''' </summary>
         Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

         Protected Sub New()
            ' The name "USERDATZUIDBER" must match ASSERow.USERDATZUIDBER_Row and the
            ' ASSE_USERDATZUIDBER relation.
            MyBase.New("USERDATZUIDBER")
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            IDColumn = New ModelColumn(Of String)("ID", Nothing)
            IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
            IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
            IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
            IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
            AddColumns()
            InitClass()
         End Sub

         Public Sub New(ByVal parentTable As ASSETable)
            ' This constructor holds the same thirteen column definitions as the parameterless
            ' one; both must change together.
            MyBase.New("USERDATZUIDBER", parentTable)
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            IDColumn = New ModelColumn(Of String)("ID", Nothing)
            IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
            IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
            IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
            IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
            AddColumns()
            InitClass()
         End Sub

         Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' The clone is built through the parameterless constructor, with the same thirteen
            ' columns.
            Return InitClone(New USERDATZUIDBERTable)
         End Function

         Protected Sub AddColumns()
            ' The order gives thirteen columns: PKEY, REFPKEY, IDX, the five ID columns, then the
            ' five VALUE columns ending with VALUEDB.
            Columns.Add(PKEYColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(IDXColumn)
            Columns.Add(IDColumn)
            Columns.Add(IDFICColumn)
            Columns.Add(IDQMODEColumn)
            Columns.Add(IDINFOCONDPARAMColumn)
            Columns.Add(IDDBColumn)
            Columns.Add(VALUEColumn)
            Columns.Add(VALUEFICColumn)
            Columns.Add(VALUEQMODEColumn)
            Columns.Add(VALUEINFOCONDPARAMColumn)
            Columns.Add(VALUEDBColumn)
         End Sub

         Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' PKEY starts as RowIdentifier. ASSERow.USERDATZUIDBER_Row replaces it with a Guid
            ' string before AddRow.
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
         End Function

         Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New USERDATZUIDBERRow(Me))
         End Function

         Public Overrides ReadOnly Property RowType() As Type
            Get
               Return GetType(USERDATZUIDBERRow)
            End Get
         End Property

         Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
               ' This is a Lookup table like the others. ASSERow reads only its first row per
               ' record.
               Return enumTableKind.Lookup
            End Get
         End Property

#End Region

         ''' <summary>
         ''' Typed accessors for all thirteen columns. Writes here skip the compare-and-copy rule of
         ''' ASSERow.Author.
         ''' </summary>
         Public Class USERDATZUIDBERRow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' The only constructor takes a USERDATZUIDBERTable, the type each property casts
            ''' _container to.
            ''' </summary>
            Public Sub New(ByVal table As USERDATZUIDBERTable)
               MyBase.New(table)
            End Sub

            Public Property PKEY() As String
               Get
                  Return Me.Get(CType(_container, USERDATZUIDBERTable).PKEYColumn)
               End Get
               Set(ByVal value As String)
                  Me.Set(CType(_container, USERDATZUIDBERTable).PKEYColumn, value)
               End Set
            End Property

            Public Property REFPKEY() As String
               Get
                  Return Me.Get(CType(_container, USERDATZUIDBERTable).REFPKEYColumn)
               End Get
               Set(ByVal value As String)
                  Me.Set(CType(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
               End Set
            End Property

            Public Property IDX() As Integer
               Get
                  Return Me.Get(CType(_container, USERDATZUIDBERTable).IDXColumn)
               End Get
               Set(ByVal value As Integer)
                  Me.Set(CType(_container, USERDATZUIDBERTable).IDXColumn, value)
               End Set
            End Property

            ''' <summary>
            ''' The ID columns have accessors here but are not read by any ASSERow property.
            ''' </summary>
            Public Property ID() As String
               Get
                  Return Me.Get(CType(_container, USERDATZUIDBERTable).IDColumn)
               End Get
               Set(ByVal value As String)
                  Me.Set(CType(_container, USERDATZUIDBERTable).IDColumn, value)
               End Set
            End Property

            Public Property IDFIC() As String
               Get
                  Return Me.Get(CType(_container, USERDATZUIDBERTable).IDFICColumn)
               End Get
               Set(ByVal value As String)
                  Me.Set(CType(_container, USERDATZUIDBERTable).IDFICColumn, value)
               End Set
            End Property

            Public Property IDQMODE() As String
               Get
                  Return Me.Get(CType(_container, USERDATZUIDBERTable).IDQMODEColumn)
               End Get
               Set(ByVal value As String)
                  Me.Set(CType(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
               End Set
            End Property

            Public Property IDINFOCONDPARAM() As String
               Get
                  Return Me.Get(CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
               End Get
               Set(ByVal value As String)
                  Me.Set(CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
               End Set
            End Property

            Public Property IDDB() As String
               Get
                  Return Me.Get(CType(_container, USERDATZUIDBERTable).IDDBColumn)
               End Get
               Set(ByVal value As String)
                  Me.Set(CType(_container, USERDATZUIDBERTable).IDDBColumn, value)
               End Set
            End Property

            Public Property VALUE() As String
               Get
                  Return Me.Get(CType(_container, USERDATZUIDBERTable).VALUEColumn)
               End Get
               Set(ByVal value As String)
                  Me.Set(CType(_container, USERDATZUIDBERTable).VALUEColumn, value)
               End Set
            End Property

            Public Property VALUEFIC() As String
               Get
                  Return Me.Get(CType(_container, USERDATZUIDBERTable).VALUEFICColumn)
               End Get
               Set(ByVal value As String)
                  Me.Set(CType(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
               End Set
            End Property

            Public Property VALUEQMODE() As String
               Get
                  Return Me.Get(CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
               End Get
               Set(ByVal value As String)
                  Me.Set(CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
               End Set
            End Property

            Public Property VALUEINFOCONDPARAM() As String
               Get
                  Return Me.Get(CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
               End Get
               Set(ByVal value As String)
                  Me.Set(CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
               End Set
            End Property

            ''' <summary>
            ''' A direct write changes VALUEDB only, without copying the value into VALUE as
            ''' ASSERow.Author does.
            ''' </summary>
            Public Property VALUEDB() As String
               Get
                  Return Me.Get(CType(_container, USERDATZUIDBERTable).VALUEDBColumn)
               End Get
               Set(ByVal value As String)
                  Me.Set(CType(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
               End Set
            End Property

         End Class

      End Class

      ''' <summary>
      ''' Backs LastModifiedBy. Its layout is the same as USERDATZUIDBERTable.
      ''' </summary>
      Public Class USERDATAENIDBERTable
         Inherits ObroFen.Data.Specialized.ModelTable

#Region "Table Definitions"

         ''' <summary>
         ''' This field set matches USERDATZUIDBERTable, so the two user tables share one column
         ''' layout.
         ''' </summary>
         Public ReadOnly PKEYColumn As ModelColumn(Of String)
         Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
         Public ReadOnly IDXColumn As ModelColumn(Of Integer)
         ''' <summary>
         ''' As in USERDATZUIDBERTable, the ID columns are not touched by LastModifiedBy.
         ''' </summary>
         Public ReadOnly IDColumn As ModelColumn(Of String)
         Public ReadOnly IDFICColumn As ModelColumn(Of String)
         Public ReadOnly IDQMODEColumn As ModelColumn(Of String)
         Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String)
         Public ReadOnly IDDBColumn As ModelColumn(Of String)
         Public ReadOnly VALUEColumn As ModelColumn(Of String)
         Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
         Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
         Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
         ''' <summary>
         ''' VALUEDB is the last column and the one LastModifiedBy reads.
         ''' </summary>
         Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

         Protected Sub New()
            ' The name "USERDATAENIDBER" must match ASSERow.USERDATAENIDBER_Row and the
            ' ASSE_USERDATAENIDBER relation.
            MyBase.New("USERDATAENIDBER")
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            IDColumn = New ModelColumn(Of String)("ID", Nothing)
            IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
            IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
            IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
            IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
            AddColumns()
            InitClass()
         End Sub

         Public Sub New(ByVal parentTable As ASSETable)
            ' This constructor repeats the thirteen definitions of the parameterless one, which
            ' Clone depends on.
            MyBase.New("USERDATAENIDBER", parentTable)
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            IDColumn = New ModelColumn(Of String)("ID", Nothing)
            IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
            IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
            IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
            IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
            AddColumns()
            InitClass()
         End Sub

         Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' The clone comes from the parameterless constructor, with the same thirteen columns.
            Return InitClone(New USERDATAENIDBERTable)
         End Function

         Protected Sub AddColumns()
            ' The Add order is the same as in USERDATZUIDBERTable: keys, IDX, five ID columns,
            ' five VALUE columns.
            Columns.Add(PKEYColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(IDXColumn)
            Columns.Add(IDColumn)
            Columns.Add(IDFICColumn)
            Columns.Add(IDQMODEColumn)
            Columns.Add(IDINFOCONDPARAMColumn)
            Columns.Add(IDDBColumn)
            Columns.Add(VALUEColumn)
            Columns.Add(VALUEFICColumn)
            Columns.Add(VALUEQMODEColumn)
            Columns.Add(VALUEINFOCONDPARAMColumn)
            Columns.Add(VALUEDBColumn)
         End Sub

         Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' PKEY starts as RowIdentifier until ASSERow.USERDATAENIDBER_Row overwrites it with a
            ' Guid string.
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
         End Function

         Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New USERDATAENIDBERRow(Me))
         End Function

         Public Overrides ReadOnly Property RowType() As Type
            Get
               Return GetType(USERDATAENIDBERRow)
            End Get
         End Property

         Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
               Return enumTableKind.Lookup
            End Get
         End Property

#End Region

         ''' <summary>
         ''' Typed accessors for the thirteen USERDATAENIDBER columns. A direct write here does not
         ''' keep VALUE and VALUEDB equal.
         ''' </summary>
         Public Class USERDATAENIDBERRow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' The only constructor takes a USERDATAENIDBERTable, which matches every cast of
            ''' _container below.
            ''' </summary>
            Public Sub New(ByVal table As USERDATAENIDBERTable)
               MyBase.New(table)
            End Sub

            Public Property PKEY() As String
               Get
                  Return Me.Get(CType(_container, USERDATAENIDBERTable).PKEYColumn)
               End Get
               Set(ByVal value As String)
                  Me.Set(CType(_container, USERDATAENIDBERTable).PKEYColumn, value)
               End Set
            End Property

            Public Property REFPKEY() As String
               Get
                  Return Me.Get(CType(_container, USERDATAENIDBERTable).REFPKEYColumn)
               End Get
               Set(ByVal value As String)
                  Me.Set(CType(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
               End Set
            End Property

            Public Property IDX() As Integer
               Get
                  Return Me.Get(CType(_container, USERDATAENIDBERTable).IDXColumn)
               End Get
               Set(ByVal value As Integer)
                  Me.Set(CType(_container, USERDATAENIDBERTable).IDXColumn, value)
               End Set
            End Property

            Public Property ID() As String
               Get
                  Return Me.Get(CType(_container, USERDATAENIDBERTable).IDColumn)
               End Get
               Set(ByVal value As String)
                  Me.Set(CType(_container, USERDATAENIDBERTable).IDColumn, value)
               End Set
            End Property

            Public Property IDFIC() As String
               Get
                  Return Me.Get(CType(_container, USERDATAENIDBERTable).IDFICColumn)
               End Get
               Set(ByVal value As String)
                  Me.Set(CType(_container, USERDATAENIDBERTable).IDFICColumn, value)
               End Set
            End Property

            Public Property IDQMODE() As String
               Get
                  Return Me.Get(CType(_container, USERDATAENIDBERTable).IDQMODEColumn)
               End Get
               Set(ByVal value As String)
                  Me.Set(CType(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
               End Set
            End Property

            Public Property IDINFOCONDPARAM() As String
               Get
                  Return Me.Get(CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
               End Get
               Set(ByVal value As String)
                  Me.Set(CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
               End Set
            End Property

            Public Property IDDB() As String
               Get
                  Return Me.Get(CType(_container, USERDATAENIDBERTable).IDDBColumn)
               End Get
               Set(ByVal value As String)
                  Me.Set(CType(_container, USERDATAENIDBERTable).IDDBColumn, value)
               End Set
            End Property

            Public Property VALUE() As String
               Get
                  Return Me.Get(CType(_container, USERDATAENIDBERTable).VALUEColumn)
               End Get
               Set(ByVal value As String)
                  Me.Set(CType(_container, USERDATAENIDBERTable).VALUEColumn, value)
               End Set
            End Property

            Public Property VALUEFIC() As String
               Get
                  Return Me.Get(CType(_container, USERDATAENIDBERTable).VALUEFICColumn)
               End Get
               Set(ByVal value As String)
                  Me.Set(CType(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
               End Set
            End Property

            Public Property VALUEQMODE() As String
               Get
                  Return Me.Get(CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
               End Get
               Set(ByVal value As String)
                  Me.Set(CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
               End Set
            End Property

            Public Property VALUEINFOCONDPARAM() As String
               Get
                  Return Me.Get(CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
               End Get
               Set(ByVal value As String)
                  Me.Set(CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
               End Set
            End Property

            ''' <summary>
            ''' A write here sets VALUEDB alone; LastModifiedBy would also write VALUE on a change.
            ''' </summary>
            Public Property VALUEDB() As String
               Get
                  Return Me.Get(CType(_container, USERDATAENIDBERTable).VALUEDBColumn)
               End Get
               Set(ByVal value As String)
                  Me.Set(CType(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
               End Set
            End Property

         End Class

      End Class

      ''' <summary>
      ''' FEGRUBER lookup, without VALUE1, so its ASSERow setter has nothing to clear.
      ''' </summary>
      Public Class FEGRUBERTable
         Inherits ObroFen.Data.Specialized.ModelTable

#Region "Table Definitions"

         ''' <summary>
         ''' Eight public ReadOnly fields: the usual key, IDX and VALUE columns, with no VALUE1.
         ''' </summary>
         Public ReadOnly PKEYColumn As ModelColumn(Of String)
         Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
         Public ReadOnly IDXColumn As ModelColumn(Of Integer)
         Public ReadOnly VALUEColumn As ModelColumn(Of String)
         Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
         Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
         Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
         ''' <summary>
         ''' VALUEDB is the last of the eight columns and the one ASSERow.FEGRUBER reads.
         ''' </summary>
         Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

         Protected Sub New()
            ' The name "FEGRUBER" must match ASSERow.FEGRUBER_Row and the ASSE_FEGRUBER relation.
            MyBase.New("FEGRUBER")
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
            AddColumns()
            InitClass()
         End Sub

         Public Sub New(ByVal parentTable As ASSETable)
            ' This constructor has the same eight definitions as the parameterless one; both must
            ' change together.
            MyBase.New("FEGRUBER", parentTable)
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
            AddColumns()
            InitClass()
         End Sub

         Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' The clone comes from the parameterless constructor and so has the same eight
            ' columns.
            Return InitClone(New FEGRUBERTable)
         End Function

         Protected Sub AddColumns()
            ' The order is PKEY, REFPKEY, IDX, VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM,
            ' VALUEDB.
            Columns.Add(PKEYColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(IDXColumn)
            Columns.Add(VALUEColumn)
            Columns.Add(VALUEFICColumn)
            Columns.Add(VALUEQMODEColumn)
            Columns.Add(VALUEINFOCONDPARAMColumn)
            Columns.Add(VALUEDBColumn)
         End Sub

         Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' PKEY starts as RowIdentifier. ASSERow.FEGRUBER_Row replaces it with a Guid string
            ' before AddRow.
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
         End Function

         Public Overrides Function NewRow() As ModelRowBase
            ' NewRow always passes the new FEGRUBERRow through InitRow.
            Return InitRow(New FEGRUBERRow(Me))
         End Function

         Public Overrides ReadOnly Property RowType() As Type
            Get
               Return GetType(FEGRUBERRow)
            End Get
         End Property

         Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
               ' This is a Lookup table. FEGRUBER is reached through ASSERow but not through the
               ' flattened view.
               Return enumTableKind.Lookup
            End Get
         End Property

#End Region

         ''' <summary>
         ''' Typed accessors for the eight FEGRUBER columns. A direct write to VALUEDB does not copy
         ''' it into VALUE.
         ''' </summary>
         Public Class FEGRUBERRow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' The only constructor takes a FEGRUBERTable, the type every property casts _container
            ''' to.
            ''' </summary>
            Public Sub New(ByVal table As FEGRUBERTable)
               MyBase.New(table)
            End Sub

            Public Property PKEY() As String
               Get
                  Return Me.Get(CType(_container, FEGRUBERTable).PKEYColumn)
               End Get
               Set(ByVal value As String)
                  Me.Set(CType(_container, FEGRUBERTable).PKEYColumn, value)
               End Set
            End Property

            Public Property REFPKEY() As String
               Get
                  Return Me.Get(CType(_container, FEGRUBERTable).REFPKEYColumn)
               End Get
               Set(ByVal value As String)
                  Me.Set(CType(_container, FEGRUBERTable).REFPKEYColumn, value)
               End Set
            End Property

            Public Property IDX() As Integer
               Get
                  Return Me.Get(CType(_container, FEGRUBERTable).IDXColumn)
               End Get
               Set(ByVal value As Integer)
                  Me.Set(CType(_container, FEGRUBERTable).IDXColumn, value)
               End Set
            End Property

            Public Property VALUE() As String
               Get
                  Return Me.Get(CType(_container, FEGRUBERTable).VALUEColumn)
               End Get
               Set(ByVal value As String)
                  Me.Set(CType(_container, FEGRUBERTable).VALUEColumn, value)
               End Set
            End Property

            Public Property VALUEFIC() As String
               Get
                  Return Me.Get(CType(_container, FEGRUBERTable).VALUEFICColumn)
               End Get
               Set(ByVal value As String)
                  Me.Set(CType(_container, FEGRUBERTable).VALUEFICColumn, value)
               End Set
            End Property

            Public Property VALUEQMODE() As String
               Get
                  Return Me.Get(CType(_container, FEGRUBERTable).VALUEQMODEColumn)
               End Get
               Set(ByVal value As String)
                  Me.Set(CType(_container, FEGRUBERTable).VALUEQMODEColumn, value)
               End Set
            End Property

            Public Property VALUEINFOCONDPARAM() As String
               Get
                  Return Me.Get(CType(_container, FEGRUBERTable).VALUEINFOCONDPARAMColumn)
               End Get
               Set(ByVal value As String)
                  Me.Set(CType(_container, FEGRUBERTable).VALUEINFOCONDPARAMColumn, value)
               End Set
            End Property

            Public Property VALUEDB() As String
               Get
                  Return Me.Get(CType(_container, FEGRUBERTable).VALUEDBColumn)
               End Get
               Set(ByVal value As String)
                  Me.Set(CType(_container, FEGRUBERTable).VALUEDBColumn, value)
               End Set
            End Property

         End Class

      End Class
#End Region

#Region "Row View Class"

      Partial Public Class ASSERowView
         Inherits ModelRowView

#Region "Row View Accessor"

         ''' <summary>
         ''' ASSE columns are shown under their bare column names.
         ''' </summary>
         <DisplayName("BEZEICHNUNG")> _
         Public Property ASSE_BEZEICHNUNG() As String
            Get
               ' Cast to ModelColumn(Of String) so the typed Get returns a String.
               Return Me.Get(CType(CType(_container, ASSEView).ASSE_BEZEICHNUNGColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal Value As String)
               ' The setter uses the same cast as the getter, so a type change in CreateColumns
               ' has to be mirrored in both.
               Me.Set(CType(CType(_container, ASSEView).ASSE_BEZEICHNUNGColumn, ModelColumn(Of String)), Value)
            End Set
         End Property

         ''' <summary>
         ''' DisplayName from System.ComponentModel gives the bare name BIBLFAMID. Component-model
         ''' consumers such as property grids show it instead of ASSE_BIBLFAMID.
         ''' </summary>
         <DisplayName("BIBLFAMID")> _
         Public Property ASSE_BIBLFAMID() As Double
            Get
               ' Double with default 0, so a record without a value shows 0.
               Return Me.Get(CType(CType(_container, ASSEView).ASSE_BIBLFAMIDColumn, ModelColumn(Of Double)))
            End Get
            Set(ByVal Value As Double)
               ' A Double value is written through the view column; 0 cannot be told apart from an
               ' unset value on reading.
               Me.Set(CType(CType(_container, ASSEView).ASSE_BIBLFAMIDColumn, ModelColumn(Of Double)), Value)
            End Set
         End Property

         <DisplayName("BIBLSELECTOR")> _
         Public Property ASSE_BIBLSELECTOR() As Integer
            Get
               ' The view column is cast to ModelColumn(Of Integer) to match the Integer type
               ' given to it in CreateColumns.
               Return Me.Get(CType(CType(_container, ASSEView).ASSE_BIBLSELECTORColumn, ModelColumn(Of Integer)))
            End Get
            Set(ByVal Value As Integer)
               Me.Set(CType(CType(_container, ASSEView).ASSE_BIBLSELECTORColumn, ModelColumn(Of Integer)), Value)
            End Set
         End Property

         <DisplayName("PATTERN")> _
         Public Property ASSE_PATTERN() As Integer
            Get
               ' PATTERN uses the same Integer cast as BIBLSELECTOR; both columns default to 0.
               Return Me.Get(CType(CType(_container, ASSEView).ASSE_PATTERNColumn, ModelColumn(Of Integer)))
            End Get
            Set(ByVal Value As Integer)
               Me.Set(CType(CType(_container, ASSEView).ASSE_PATTERNColumn, ModelColumn(Of Integer)), Value)
            End Set
         End Property

         <DisplayName("PKEY")> _
         Public Property ASSE_PKEY() As String
            Get
               ' This reads the record key through the view. The display name is plain PKEY, even
               ' though the lookup tables also have PKEY columns of their own.
               Return Me.Get(CType(CType(_container, ASSEView).ASSE_PKEYColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal Value As String)
               ' Writes the record key through the view column. ASSERow's child accessors find
               ' children by REFPKEY equal to this key.
               Me.Set(CType(CType(_container, ASSEView).ASSE_PKEYColumn, ModelColumn(Of String)), Value)
            End Set
         End Property

         <DisplayName("STATUSDAT")> _
         Public Property ASSE_STATUSDAT() As Date
            Get
               ' Unset dates appear as Date.MinValue here, as in the underlying table.
               Return Me.Get(CType(CType(_container, ASSEView).ASSE_STATUSDATColumn, ModelColumn(Of Date)))
            End Get
            Set(ByVal Value As Date)
               ' Date.MinValue written here cannot be distinguished on reading from a date that
               ' was never set.
               Me.Set(CType(CType(_container, ASSEView).ASSE_STATUSDATColumn, ModelColumn(Of Date)), Value)
            End Set
         End Property

         <DisplayName("TARGETDATE")> _
         Public Property ASSE_TARGETDATE() As Date
            Get
               ' TARGETDATE uses the same Date cast and Date.MinValue default as STATUSDAT.
               Return Me.Get(CType(CType(_container, ASSEView).ASSE_TARGETDATEColumn, ModelColumn(Of Date)))
            End Get
            Set(ByVal Value As Date)
               Me.Set(CType(CType(_container, ASSEView).ASSE_TARGETDATEColumn, ModelColumn(Of Date)), Value)
            End Set
         End Property

         ''' <summary>
         ''' Display names follow ASSERow: VALUE shows as BIBLLETTER_DESC and VALUEDB as plain
         ''' BIBLLETTER. The other columns keep their view names.
         ''' </summary>
         <DisplayName("BIBLLETTER_DESC")> _
         Public Property BIBLLETTER_VALUE() As String
            Get
               ' The getter returns the description column, displayed as BIBLLETTER_DESC.
               Return Me.Get(CType(CType(_container, ASSEView).BIBLLETTER_VALUEColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal Value As String)
               ' Writes go straight to the view column. The VALUE1 reset done by
               ' ASSERow.BIBLLETTER does not happen here.
               Me.Set(CType(CType(_container, ASSEView).BIBLLETTER_VALUEColumn, ModelColumn(Of String)), Value)
            End Set
         End Property

         <DisplayName("BIBLLETTER_VALUE1")> _
         Public Property BIBLLETTER_VALUE1() As String
            Get
               ' This reads the column ASSERow.BIBLLETTER clears on a change of code.
               Return Me.Get(CType(CType(_container, ASSEView).BIBLLETTER_VALUE1Column, ModelColumn(Of String)))
            End Get
            Set(ByVal Value As String)
               Me.Set(CType(CType(_container, ASSEView).BIBLLETTER_VALUE1Column, ModelColumn(Of String)), Value)
            End Set
         End Property

         ''' <summary>
         ''' Shown as BIBLLETTER, matching ASSERow.BIBLLETTER, which also reads VALUEDB.
         ''' </summary>
         <DisplayName("BIBLLETTER")> _
         Public Property BIBLLETTER_VALUEDB() As String
            Get
               ' This returns the stored code column, displayed as BIBLLETTER.
               Return Me.Get(CType(CType(_container, ASSEView).BIBLLETTER_VALUEDBColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal Value As String)
               ' Changing the code here neither clears BIBLLETTER_VALUE1 nor copies the code into
               ' BIBLLETTER_VALUE.
               Me.Set(CType(CType(_container, ASSEView).BIBLLETTER_VALUEDBColumn, ModelColumn(Of String)), Value)
            End Set
         End Property

         <DisplayName("BIBLLETTER_VALUEFIC")> _
         Public Property BIBLLETTER_VALUEFIC() As String
            Get
               ' VALUEFIC has no other named accessor outside the lookup row class, so this is the
               ' view's only path to it.
               Return Me.Get(CType(CType(_container, ASSEView).BIBLLETTER_VALUEFICColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal Value As String)
               Me.Set(CType(CType(_container, ASSEView).BIBLLETTER_VALUEFICColumn, ModelColumn(Of String)), Value)
            End Set
         End Property

         <DisplayName("BIBLLETTER_VALUEINFOCONDPARAM")> _
         Public Property BIBLLETTER_VALUEINFOCONDPARAM() As String
            Get
               Return Me.Get(CType(CType(_container, ASSEView).BIBLLETTER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal Value As String)
               Me.Set(CType(CType(_container, ASSEView).BIBLLETTER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), Value)
            End Set
         End Property

         <DisplayName("BIBLLETTER_VALUEQMODE")> _
         Public Property BIBLLETTER_VALUEQMODE() As String
            Get
               Return Me.Get(CType(CType(_container, ASSEView).BIBLLETTER_VALUEQMODEColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal Value As String)
               Me.Set(CType(CType(_container, ASSEView).BIBLLETTER_VALUEQMODEColumn, ModelColumn(Of String)), Value)
            End Set
         End Property

         ''' <summary>
         ''' Shown as CONTEXT_DESC, matching ASSERow.CONTEXT_DESC.
         ''' </summary>
         <DisplayName("CONTEXT_DESC")> _
         Public Property CONTEXT_VALUE() As String
            Get
               ' The CONTEXT description, displayed as CONTEXT_DESC.
               Return Me.Get(CType(CType(_container, ASSEView).CONTEXT_VALUEColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal Value As String)
               Me.Set(CType(CType(_container, ASSEView).CONTEXT_VALUEColumn, ModelColumn(Of String)), Value)
            End Set
         End Property

         <DisplayName("CONTEXT_VALUE1")> _
         Public Property CONTEXT_VALUE1() As String
            Get
               ' This is CONTEXT_VALUE1, the view column taken from the table column tagged
               ' ColFunction "GALBETO".
               Return Me.Get(CType(CType(_container, ASSEView).CONTEXT_VALUE1Column, ModelColumn(Of String)))
            End Get
            Set(ByVal Value As String)
               Me.Set(CType(CType(_container, ASSEView).CONTEXT_VALUE1Column, ModelColumn(Of String)), Value)
            End Set
         End Property

         <DisplayName("CONTEXT_VALUE2")> _
         Public Property CONTEXT_VALUE2() As String
            Get
               ' This is CONTEXT_VALUE2, taken from the table column tagged ColFunction "QMODE".
               Return Me.Get(CType(CType(_container, ASSEView).CONTEXT_VALUE2Column, ModelColumn(Of String)))
            End Get
            Set(ByVal Value As String)
               Me.Set(CType(CType(_container, ASSEView).CONTEXT_VALUE2Column, ModelColumn(Of String)), Value)
            End Set
         End Property

         ''' <summary>
         ''' Shown as CONTEXT, the stored code.
         ''' </summary>
         <DisplayName("CONTEXT")> _
         Public Property CONTEXT_VALUEDB() As String
            Get
               ' The stored CONTEXT code, displayed as CONTEXT.
               Return Me.Get(CType(CType(_container, ASSEView).CONTEXT_VALUEDBColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal Value As String)
               ' Unlike ASSERow.CONTEXT, a change here leaves CONTEXT_VALUE1 and CONTEXT_VALUE2 as
               ' they were.
               Me.Set(CType(CType(_container, ASSEView).CONTEXT_VALUEDBColumn, ModelColumn(Of String)), Value)
            End Set
         End Property

         <DisplayName("CONTEXT_VALUEFIC")> _
         Public Property CONTEXT_VALUEFIC() As String
            Get
               Return Me.Get(CType(CType(_container, ASSEView).CONTEXT_VALUEFICColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal Value As String)
               Me.Set(CType(CType(_container, ASSEView).CONTEXT_VALUEFICColumn, ModelColumn(Of String)), Value)
            End Set
         End Property

         <DisplayName("CONTEXT_VALUEINFOCONDPARAM")> _
         Public Property CONTEXT_VALUEINFOCONDPARAM() As String
            Get
               Return Me.Get(CType(CType(_container, ASSEView).CONTEXT_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal Value As String)
               Me.Set(CType(CType(_container, ASSEView).CONTEXT_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), Value)
            End Set
         End Property

         <DisplayName("CONTEXT_VALUEQMODE")> _
         Public Property CONTEXT_VALUEQMODE() As String
            Get
               Return Me.Get(CType(CType(_container, ASSEView).CONTEXT_VALUEQMODEColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal Value As String)
               Me.Set(CType(CType(_container, ASSEView).CONTEXT_VALUEQMODEColumn, ModelColumn(Of String)), Value)
            End Set
         End Property

         ''' <summary>
         ''' Shown as FOREIGNPKEY_DESC, the text that goes with the code.
         ''' </summary>
         <DisplayName("FOREIGNPKEY_DESC")> _
         Public Property FOREIGNPKEY_VALUE() As String
            Get
               ' The getter returns the FOREIGNPKEY description from the view column.
               Return Me.Get(CType(CType(_container, ASSEView).FOREIGNPKEY_VALUEColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal Value As String)
               Me.Set(CType(CType(_container, ASSEView).FOREIGNPKEY_VALUEColumn, ModelColumn(Of String)), Value)
            End Set
         End Property

         <DisplayName("FOREIGNPKEY_VALUE1")> _
         Public Property FOREIGNPKEY_VALUE1() As String
            Get
               ' This is the view column taken from FOREIGNPKEYTable.VALUE1, the column tagged
               ' "HKEY".
               Return Me.Get(CType(CType(_container, ASSEView).FOREIGNPKEY_VALUE1Column, ModelColumn(Of String)))
            End Get
            Set(ByVal Value As String)
               Me.Set(CType(CType(_container, ASSEView).FOREIGNPKEY_VALUE1Column, ModelColumn(Of String)), Value)
            End Set
         End Property

         <DisplayName("FOREIGNPKEY")> _
         Public Property FOREIGNPKEY_VALUEDB() As String
            Get
               ' The stored FOREIGNPKEY code, displayed as FOREIGNPKEY.
               Return Me.Get(CType(CType(_container, ASSEView).FOREIGNPKEY_VALUEDBColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal Value As String)
               ' A change through the view keeps FOREIGNPKEY_VALUE1; ASSERow.FOREIGNPKEY would
               ' clear it.
               Me.Set(CType(CType(_container, ASSEView).FOREIGNPKEY_VALUEDBColumn, ModelColumn(Of String)), Value)
            End Set
         End Property

         <DisplayName("FOREIGNPKEY_VALUEFIC")> _
         Public Property FOREIGNPKEY_VALUEFIC() As String
            Get
               Return Me.Get(CType(CType(_container, ASSEView).FOREIGNPKEY_VALUEFICColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal Value As String)
               Me.Set(CType(CType(_container, ASSEView).FOREIGNPKEY_VALUEFICColumn, ModelColumn(Of String)), Value)
            End Set
         End Property

         <DisplayName("FOREIGNPKEY_VALUEINFOCONDPARAM")> _
         Public Property FOREIGNPKEY_VALUEINFOCONDPARAM() As String
            Get
               Return Me.Get(CType(CType(_container, ASSEView).FOREIGNPKEY_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal Value As String)
               Me.Set(CType(CType(_container, ASSEView).FOREIGNPKEY_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), Value)
            End Set
         End Property

         <DisplayName("FOREIGNPKEY_VALUEQMODE")> _
         Public Property FOREIGNPKEY_VALUEQMODE() As String
            Get
               Return Me.Get(CType(CType(_container, ASSEView).FOREIGNPKEY_VALUEQMODEColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal Value As String)
               Me.Set(CType(CType(_container, ASSEView).FOREIGNPKEY_VALUEQMODEColumn, ModelColumn(Of String)), Value)
            End Set
         End Property

         ''' <summary>
         ''' Shown as STATUS_DESC.
         ''' </summary>
         <DisplayName("STATUS_DESC")> _
         Public Property STATUS_VALUE() As String
            Get
               ' The STATUS description, displayed as STATUS_DESC.
               Return Me.Get(CType(CType(_container, ASSEView).STATUS_VALUEColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal Value As String)
               Me.Set(CType(CType(_container, ASSEView).STATUS_VALUEColumn, ModelColumn(Of String)), Value)
            End Set
         End Property

         ''' <summary>
         ''' Shown as STATUS. No STATUS_VALUE1 property exists on this view row.
         ''' </summary>
         <DisplayName("STATUS")> _
         Public Property STATUS_VALUEDB() As String
            Get
               ' The stored STATUS code, displayed as STATUS.
               Return Me.Get(CType(CType(_container, ASSEView).STATUS_VALUEDBColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal Value As String)
               ' Setting the status code here does not clear the table's VALUE1, which
               ' ASSERow.STATUS would do.
               Me.Set(CType(CType(_container, ASSEView).STATUS_VALUEDBColumn, ModelColumn(Of String)), Value)
            End Set
         End Property

         <DisplayName("STATUS_VALUEFIC")> _
         Public Property STATUS_VALUEFIC() As String
            Get
               Return Me.Get(CType(CType(_container, ASSEView).STATUS_VALUEFICColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal Value As String)
               Me.Set(CType(CType(_container, ASSEView).STATUS_VALUEFICColumn, ModelColumn(Of String)), Value)
            End Set
         End Property

         <DisplayName("STATUS_VALUEINFOCONDPARAM")> _
         Public Property STATUS_VALUEINFOCONDPARAM() As String
            Get
               Return Me.Get(CType(CType(_container, ASSEView).STATUS_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal Value As String)
               Me.Set(CType(CType(_container, ASSEView).STATUS_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), Value)
            End Set
         End Property

         <DisplayName("STATUS_VALUEQMODE")> _
         Public Property STATUS_VALUEQMODE() As String
            Get
               Return Me.Get(CType(CType(_container, ASSEView).STATUS_VALUEQMODEColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal Value As String)
               ' This is the last property of the row view. Its order here does not set the view
               ' column order, which CreateColumns fixes.
               Me.Set(CType(CType(_container, ASSEView).STATUS_VALUEQMODEColumn, ModelColumn(Of String)), Value)
            End Set
         End Property
#End Region

      End Class

#End Region

   End Class

End Namespace
