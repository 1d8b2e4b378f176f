Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Collections

Namespace BaseTypes.PS.LIST
''' <summary>
''' A flat view that joins each LISTST01 row with its LFLDPKEY child row. Columns from both tables
''' appear side by side under LISTST01_ and LFLDPKEY_ prefixes.
''' </summary>
Public Class LISTST01View
  Inherits ObroFen.Data.Specialized.ModelView

#Region "Column Variables"
  ''' <summary>
  ''' These fields are assigned only in CreateColumns and stay Nothing until it has run. Each one
  ''' maps a prefixed view column onto one column of LISTST01 or LFLDPKEY.
  ''' </summary>
  Protected _LISTST01_BACKGROUNDColumn As ModelColumn(Of String, String)
  ''' <summary>
  ''' BOLD, CELLAPPEARANCE, FIXED, HIDDEN, ISREADONLY, ITALIC and UNDERLINE are held as
  ''' ModelColumn(Of Short, Short) because their source columns in LISTST01Table are ModelColumn(Of
  ''' Short). Changing the type of one of them in the table means changing this field, its
  ''' CreateColumns line, its accessor and its row view property together.
  ''' </summary>
  Protected _LISTST01_BOLDColumn As ModelColumn(Of Short, Short)
  Protected _LISTST01_CAPTIONColumn As ModelColumn(Of String, String)
  Protected _LISTST01_CELLAPPEARANCEColumn As ModelColumn(Of Short, Short)
  Protected _LISTST01_CELLTEMPLATEColumn As ModelColumn(Of String, String)
  Protected _LISTST01_COLEDITColumn As ModelColumn(Of String, String)
  Protected _LISTST01_COLNAMEColumn As ModelColumn(Of String, String)
  ''' <summary>
  ''' COLWIDTH, GROUPIDX, IDX, ORDERIDX, ORDERMODE and VISIBLEINDEX are the Integer columns of the
  ''' view. Every other LISTST01 field in this block is String or Short, matching the type given to
  ''' its source column in LISTST01Table.
  ''' </summary>
  Protected _LISTST01_COLWIDTHColumn As ModelColumn(Of Integer, Integer)
  ''' <summary>
  ''' The 28 LISTST01 fields are declared in alphabetical order, not in the order
  ''' LISTST01Table.AddColumns adds them. PKEY, REFPKEY, REFPKEYMAIN, USERDATZUIDBER and
  ''' USERDATAENIDBER have no field here, so the view does not carry the row keys of LISTST01.
  ''' </summary>
  Protected _LISTST01_DESCLFLDPKEYColumn As ModelColumn(Of String, String)
  Protected _LISTST01_DESCLFLDTABLESELECTORColumn As ModelColumn(Of String, String)
  Protected _LISTST01_FIELDCOLORDEFColumn As ModelColumn(Of String, String)
  Protected _LISTST01_FIXEDColumn As ModelColumn(Of Short, Short)
  Protected _LISTST01_FOREGROUNDColumn As ModelColumn(Of String, String)
  Protected _LISTST01_FUNCTIONColumn As ModelColumn(Of String, String)
  Protected _LISTST01_GROUPIDXColumn As ModelColumn(Of Integer, Integer)
  Protected _LISTST01_HEADERCAPTIONColumn As ModelColumn(Of String, String)
  Protected _LISTST01_HEADERTEMPLATEColumn As ModelColumn(Of String, String)
  Protected _LISTST01_HIDDENColumn As ModelColumn(Of Short, Short)
  Protected _LISTST01_IDXColumn As ModelColumn(Of Integer, Integer)
  Protected _LISTST01_ISREADONLYColumn As ModelColumn(Of Short, Short)
  Protected _LISTST01_ITALICColumn As ModelColumn(Of Short, Short)
  Protected _LISTST01_LFLDPARAMSColumn As ModelColumn(Of String, String)
  Protected _LISTST01_ORDERDIRECTIONColumn As ModelColumn(Of String, String)
  Protected _LISTST01_ORDEREXPRESSIONColumn As ModelColumn(Of String, String)
  Protected _LISTST01_ORDERIDXColumn As ModelColumn(Of Integer, Integer)
  ''' <summary>
  ''' ORDERMODE is an Integer, while ORDERDIRECTION and ORDEREXPRESSION are Strings. The three are
  ''' separate columns, and no code in this file keeps them consistent with one another.
  ''' </summary>
  Protected _LISTST01_ORDERMODEColumn As ModelColumn(Of Integer, Integer)
  Protected _LISTST01_UNDERLINEColumn As ModelColumn(Of Short, Short)
  Protected _LISTST01_VISIBLEINDEXColumn As ModelColumn(Of Integer, Integer)
  ''' <summary>
  ''' From here on the fields map LFLDPKEYTable columns. There are 13 of them. The child's PKEY,
  ''' REFPKEY and IDX have no field, so the join key between the two tables is not visible through
  ''' the view.
  ''' </summary>
  Protected _LFLDPKEY_VALUEColumn As ModelColumn(Of String, String)
  Protected _LFLDPKEY_VALUE1Column As ModelColumn(Of String, String)
  Protected _LFLDPKEY_VALUE2Column As ModelColumn(Of String, String)
  Protected _LFLDPKEY_VALUE3Column As ModelColumn(Of String, String)
  Protected _LFLDPKEY_VALUE4Column As ModelColumn(Of String, String)
  Protected _LFLDPKEY_VALUE5Column As ModelColumn(Of String, String)
  Protected _LFLDPKEY_VALUE6Column As ModelColumn(Of String, String)
  Protected _LFLDPKEY_VALUE7Column As ModelColumn(Of String, String)
  Protected _LFLDPKEY_VALUE8Column As ModelColumn(Of String, String)
  ''' <summary>
  ''' VALUEDB is the column that LISTST01Row.LFLDPKEY reads and writes, and VALUE is the one
  ''' LFLDPKEY_DESC returns. Both are carried here, so one view row shows the key and its display
  ''' text side by side.
  ''' </summary>
  Protected _LFLDPKEY_VALUEDBColumn As ModelColumn(Of String, String)
  Protected _LFLDPKEY_VALUEFICColumn As ModelColumn(Of String, String)
  Protected _LFLDPKEY_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
  Protected _LFLDPKEY_VALUEQMODEColumn As ModelColumn(Of String, String)
#End Region

#Region "Construction"
  ''' <summary>
  ''' Every constructor registers the view under the same name, "LIST_LISTST01". The overloads
  ''' differ only in what the view is bound to: a whole table, or a parent row plus relation.
  ''' </summary>
  Public Sub New(mt As LISTST01Table)
    ' LISTST01Table.CreateView calls this overload when it gets no parent row. The view is then
    ' built over the table itself rather than under a parent row and relation.
    MyBase.New("LIST_LISTST01", mt)
  End Sub

  ''' <summary>
  ''' The parent may be a LIST row or row view, or a LISTST01 row or row view. This list matches the
  ''' types LISTST01Table.CreateView dispatches on.
  ''' </summary>
  Public Sub New(parentRow As LISTView.LISTRowView, relation As ModelRelation)
    ' The relation is handed to the base constructor unchanged. This overload checks neither it
    ' nor parentRow for Nothing.
    MyBase.New("LIST_LISTST01", parentRow, relation)
  End Sub

  ''' <summary>
  ''' This works like the overload above, but for a LIST row taken straight from LISTView.LISTTable
  ''' rather than through a row view.
  ''' </summary>
  Public Sub New(parentRow As LISTView.LISTTable.LISTRow, relation As ModelRelation)
    MyBase.New("LIST_LISTST01", parentRow, relation)
  End Sub

  ''' <summary>
  ''' Here the parent is a row view of this same view type, so a LISTST01View can be opened under
  ''' one of its own rows through the given relation.
  ''' </summary>
  Public Sub New(parentRow As LISTST01RowView, relation As ModelRelation)
    MyBase.New("LIST_LISTST01", parentRow, relation)
  End Sub

  ''' <summary>
  ''' This overload takes a LISTST01Row straight from LISTST01Table. It is the target of the last
  ''' TypeOf branch in LISTST01Table.CreateView.
  ''' </summary>
  Public Sub New(parentRow As LISTST01Table.LISTST01Row, relation As ModelRelation)
    MyBase.New("LIST_LISTST01", parentRow, relation)
  End Sub

  ''' <summary>
  ''' The view ends up with 41 columns: the 28 LISTST01 columns in alphabetical order, then the 13
  ''' LFLDPKEY columns. Columns.Add is called in this sequence, so moving a pair of lines moves that
  ''' column in the view. Each field has to be assigned before its Add, because Add receives the
  ''' field's value at that moment.
  ''' </summary>
  Protected Overrides Sub CreateColumns()
    ' CreateColumns requires the base view to have loaded both "LISTST01" and "LFLDPKEY" into
    ' _tables. CType fails if either entry is not of the expected table type.
    Dim tableLISTST01 = CType(_tables.Value("LISTST01"), LISTST01Table)
    ' The two tables serve only as the source of the column objects passed as the second
    ' constructor argument below. No row data is read here.
    Dim tableLFLDPKEY = CType(_tables.Value("LFLDPKEY"), LFLDPKEYTable)

    ' Every view column is named after its source table plus the column name. This keeps names
    ' unique in the flat view, where LISTST01 and LFLDPKEY are shown side by side.
    Me._LISTST01_BACKGROUNDColumn = New ModelColumn(Of String, String)("LISTST01_BACKGROUND", tableLISTST01.BACKGROUNDColumn, Nothing, Nothing)
    MyBase.Columns.Add(_LISTST01_BACKGROUNDColumn)
    ' CType(0, Short) makes the default a Short, matching the Of Short type arguments, because a
    ' bare 0 literal is an Integer in Visual Basic. The same form is used for every Short column
    ' of the view.
    Me._LISTST01_BOLDColumn = New ModelColumn(Of Short, Short)("LISTST01_BOLD", tableLISTST01.BOLDColumn, Nothing, CType(0, Short))
    MyBase.Columns.Add(_LISTST01_BOLDColumn)
    ' String columns get Nothing as their default rather than an empty string. Code that reads
    ' CAPTION or any other String column of the view has to allow for Nothing.
    Me._LISTST01_CAPTIONColumn = New ModelColumn(Of String, String)("LISTST01_CAPTION", tableLISTST01.CAPTIONColumn, Nothing, Nothing)
    MyBase.Columns.Add(_LISTST01_CAPTIONColumn)
    Me._LISTST01_CELLAPPEARANCEColumn = New ModelColumn(Of Short, Short)("LISTST01_CELLAPPEARANCE", tableLISTST01.CELLAPPEARANCEColumn, Nothing, CType(0, Short))
    MyBase.Columns.Add(_LISTST01_CELLAPPEARANCEColumn)
    Me._LISTST01_CELLTEMPLATEColumn = New ModelColumn(Of String, String)("LISTST01_CELLTEMPLATE", tableLISTST01.CELLTEMPLATEColumn, Nothing, Nothing)
    MyBase.Columns.Add(_LISTST01_CELLTEMPLATEColumn)
    Me._LISTST01_COLEDITColumn = New ModelColumn(Of String, String)("LISTST01_COLEDIT", tableLISTST01.COLEDITColumn, Nothing, Nothing)
    MyBase.Columns.Add(_LISTST01_COLEDITColumn)
    ' COLNAME and CAPTION are separate columns of LISTST01, and nothing in this file copies one
    ' into the other.
    Me._LISTST01_COLNAMEColumn = New ModelColumn(Of String, String)("LISTST01_COLNAME", tableLISTST01.COLNAMEColumn, Nothing, Nothing)
    MyBase.Columns.Add(_LISTST01_COLNAMEColumn)
    ' The default of 40 mirrors the COLWIDTH default in LISTST01Table. Keep the two in step so a
    ' new row looks the same in the view and in the table.
    Me._LISTST01_COLWIDTHColumn = New ModelColumn(Of Integer, Integer)("LISTST01_COLWIDTH", tableLISTST01.COLWIDTHColumn, Nothing, 40)
    MyBase.Columns.Add(_LISTST01_COLWIDTHColumn)
    ' This DESCLFLDPKEY is a LISTST01 column. It is not the LFLDPKEY child column VALUE6, which
    ' carries the ColFunction tag DESCLFLDPKEY. The two live in different tables, and the LFLDPKEY
    ' setter clears only the child one.
    Me._LISTST01_DESCLFLDPKEYColumn = New ModelColumn(Of String, String)("LISTST01_DESCLFLDPKEY", tableLISTST01.DESCLFLDPKEYColumn, Nothing, Nothing)
    MyBase.Columns.Add(_LISTST01_DESCLFLDPKEYColumn)
    ' In the same way, DESCLFLDTABLESELECTOR is a LISTST01 column, separate from the child's
    ' VALUE7, whose ColFunction tag is the shorter DESCLFLDTABSEL.
    Me._LISTST01_DESCLFLDTABLESELECTORColumn = New ModelColumn(Of String, String)("LISTST01_DESCLFLDTABLESELECTOR", tableLISTST01.DESCLFLDTABLESELECTORColumn, Nothing, Nothing)
    MyBase.Columns.Add(_LISTST01_DESCLFLDTABLESELECTORColumn)
    Me._LISTST01_FIELDCOLORDEFColumn = New ModelColumn(Of String, String)("LISTST01_FIELDCOLORDEF", tableLISTST01.FIELDCOLORDEFColumn, Nothing, Nothing)
    MyBase.Columns.Add(_LISTST01_FIELDCOLORDEFColumn)
    Me._LISTST01_FIXEDColumn = New ModelColumn(Of Short, Short)("LISTST01_FIXED", tableLISTST01.FIXEDColumn, Nothing, CType(0, Short))
    MyBase.Columns.Add(_LISTST01_FIXEDColumn)
    Me._LISTST01_FOREGROUNDColumn = New ModelColumn(Of String, String)("LISTST01_FOREGROUND", tableLISTST01.FOREGROUNDColumn, Nothing, Nothing)
    MyBase.Columns.Add(_LISTST01_FOREGROUNDColumn)
    Me._LISTST01_FUNCTIONColumn = New ModelColumn(Of String, String)("LISTST01_FUNCTION", tableLISTST01.FUNCTIONColumn, Nothing, Nothing)
    MyBase.Columns.Add(_LISTST01_FUNCTIONColumn)
    ' GROUPIDX, ORDERIDX and VISIBLEINDEX all default to -1 here and in LISTST01Table, while IDX
    ' and ORDERMODE default to 0. A change to any of these defaults has to be made in both places.
    Me._LISTST01_GROUPIDXColumn = New ModelColumn(Of Integer, Integer)("LISTST01_GROUPIDX", tableLISTST01.GROUPIDXColumn, Nothing, -1)
    MyBase.Columns.Add(_LISTST01_GROUPIDXColumn)
    Me._LISTST01_HEADERCAPTIONColumn = New ModelColumn(Of String, String)("LISTST01_HEADERCAPTION", tableLISTST01.HEADERCAPTIONColumn, Nothing, Nothing)
    MyBase.Columns.Add(_LISTST01_HEADERCAPTIONColumn)
    Me._LISTST01_HEADERTEMPLATEColumn = New ModelColumn(Of String, String)("LISTST01_HEADERTEMPLATE", tableLISTST01.HEADERTEMPLATEColumn, Nothing, Nothing)
    MyBase.Columns.Add(_LISTST01_HEADERTEMPLATEColumn)
    Me._LISTST01_HIDDENColumn = New ModelColumn(Of Short, Short)("LISTST01_HIDDEN", tableLISTST01.HIDDENColumn, Nothing, CType(0, Short))
    MyBase.Columns.Add(_LISTST01_HIDDENColumn)
    Me._LISTST01_IDXColumn = New ModelColumn(Of Integer, Integer)("LISTST01_IDX", tableLISTST01.IDXColumn, Nothing, 0)
    MyBase.Columns.Add(_LISTST01_IDXColumn)
    Me._LISTST01_ISREADONLYColumn = New ModelColumn(Of Short, Short)("LISTST01_ISREADONLY", tableLISTST01.ISREADONLYColumn, Nothing, CType(0, Short))
    MyBase.Columns.Add(_LISTST01_ISREADONLYColumn)
    Me._LISTST01_ITALICColumn = New ModelColumn(Of Short, Short)("LISTST01_ITALIC", tableLISTST01.ITALICColumn, Nothing, CType(0, Short))
    MyBase.Columns.Add(_LISTST01_ITALICColumn)
    ' LFLDPARAMS is a LISTST01 column. The child column VALUE1 carries the ColFunction tag PARAM
    ' but is a different column, and a key change through LISTST01Row.LFLDPKEY clears only VALUE1.
    Me._LISTST01_LFLDPARAMSColumn = New ModelColumn(Of String, String)("LISTST01_LFLDPARAMS", tableLISTST01.LFLDPARAMSColumn, Nothing, Nothing)
    MyBase.Columns.Add(_LISTST01_LFLDPARAMSColumn)
    Me._LISTST01_ORDERDIRECTIONColumn = New ModelColumn(Of String, String)("LISTST01_ORDERDIRECTION", tableLISTST01.ORDERDIRECTIONColumn, Nothing, Nothing)
    MyBase.Columns.Add(_LISTST01_ORDERDIRECTIONColumn)
    Me._LISTST01_ORDEREXPRESSIONColumn = New ModelColumn(Of String, String)("LISTST01_ORDEREXPRESSION", tableLISTST01.ORDEREXPRESSIONColumn, Nothing, Nothing)
    MyBase.Columns.Add(_LISTST01_ORDEREXPRESSIONColumn)
    Me._LISTST01_ORDERIDXColumn = New ModelColumn(Of Integer, Integer)("LISTST01_ORDERIDX", tableLISTST01.ORDERIDXColumn, Nothing, -1)
    MyBase.Columns.Add(_LISTST01_ORDERIDXColumn)
    Me._LISTST01_ORDERMODEColumn = New ModelColumn(Of Integer, Integer)("LISTST01_ORDERMODE", tableLISTST01.ORDERMODEColumn, Nothing, 0)
    MyBase.Columns.Add(_LISTST01_ORDERMODEColumn)
    Me._LISTST01_UNDERLINEColumn = New ModelColumn(Of Short, Short)("LISTST01_UNDERLINE", tableLISTST01.UNDERLINEColumn, Nothing, CType(0, Short))
    MyBase.Columns.Add(_LISTST01_UNDERLINEColumn)
    Me._LISTST01_VISIBLEINDEXColumn = New ModelColumn(Of Integer, Integer)("LISTST01_VISIBLEINDEX", tableLISTST01.VISIBLEINDEXColumn, Nothing, -1)
    MyBase.Columns.Add(_LISTST01_VISIBLEINDEXColumn)
    ' From here on the columns come from the child LFLDPKEY row that is joined through the
    ' LISTST01_LFLDPKEY relation, not from LISTST01 itself.
    Me._LFLDPKEY_VALUEColumn = New ModelColumn(Of String, String)("LFLDPKEY_VALUE", tableLFLDPKEY.VALUEColumn, Nothing, Nothing)
    ' The column is named LFLDPKEY_VALUE in the view, while the row view property gives it the
    ' display name LFLDPKEY_DESC. Code that goes by column name needs LFLDPKEY_VALUE; the display
    ' name is a different string.
    MyBase.Columns.Add(_LFLDPKEY_VALUEColumn)
    Me._LFLDPKEY_VALUE1Column = New ModelColumn(Of String, String)("LFLDPKEY_VALUE1", tableLFLDPKEY.VALUE1Column, Nothing, Nothing)
    MyBase.Columns.Add(_LFLDPKEY_VALUE1Column)
    Me._LFLDPKEY_VALUE2Column = New ModelColumn(Of String, String)("LFLDPKEY_VALUE2", tableLFLDPKEY.VALUE2Column, Nothing, Nothing)
    MyBase.Columns.Add(_LFLDPKEY_VALUE2Column)
    Me._LFLDPKEY_VALUE3Column = New ModelColumn(Of String, String)("LFLDPKEY_VALUE3", tableLFLDPKEY.VALUE3Column, Nothing, Nothing)
    MyBase.Columns.Add(_LFLDPKEY_VALUE3Column)
    Me._LFLDPKEY_VALUE4Column = New ModelColumn(Of String, String)("LFLDPKEY_VALUE4", tableLFLDPKEY.VALUE4Column, Nothing, Nothing)
    MyBase.Columns.Add(_LFLDPKEY_VALUE4Column)
    Me._LFLDPKEY_VALUE5Column = New ModelColumn(Of String, String)("LFLDPKEY_VALUE5", tableLFLDPKEY.VALUE5Column, Nothing, Nothing)
    MyBase.Columns.Add(_LFLDPKEY_VALUE5Column)
    Me._LFLDPKEY_VALUE6Column = New ModelColumn(Of String, String)("LFLDPKEY_VALUE6", tableLFLDPKEY.VALUE6Column, Nothing, Nothing)
    MyBase.Columns.Add(_LFLDPKEY_VALUE6Column)
    Me._LFLDPKEY_VALUE7Column = New ModelColumn(Of String, String)("LFLDPKEY_VALUE7", tableLFLDPKEY.VALUE7Column, Nothing, Nothing)
    MyBase.Columns.Add(_LFLDPKEY_VALUE7Column)
    Me._LFLDPKEY_VALUE8Column = New ModelColumn(Of String, String)("LFLDPKEY_VALUE8", tableLFLDPKEY.VALUE8Column, Nothing, Nothing)
    MyBase.Columns.Add(_LFLDPKEY_VALUE8Column)
    ' VALUEDB is split the same way: the view column is LFLDPKEY_VALUEDB, and the row view
    ' property shows it under the display name LFLDPKEY.
    Me._LFLDPKEY_VALUEDBColumn = New ModelColumn(Of String, String)("LFLDPKEY_VALUEDB", tableLFLDPKEY.VALUEDBColumn, Nothing, Nothing)
    MyBase.Columns.Add(_LFLDPKEY_VALUEDBColumn)
    Me._LFLDPKEY_VALUEFICColumn = New ModelColumn(Of String, String)("LFLDPKEY_VALUEFIC", tableLFLDPKEY.VALUEFICColumn, Nothing, Nothing)
    MyBase.Columns.Add(_LFLDPKEY_VALUEFICColumn)
    Me._LFLDPKEY_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("LFLDPKEY_VALUEINFOCONDPARAM", tableLFLDPKEY.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
    MyBase.Columns.Add(_LFLDPKEY_VALUEINFOCONDPARAMColumn)
    ' This is the last Add, so a column appended after it lands at the end of the view, behind all
    ' LFLDPKEY columns. A new LISTST01 column placed here would no longer sit among the other
    ' LISTST01 columns.
    Me._LFLDPKEY_VALUEQMODEColumn = New ModelColumn(Of String, String)("LFLDPKEY_VALUEQMODE", tableLFLDPKEY.VALUEQMODEColumn, Nothing, Nothing)
    MyBase.Columns.Add(_LFLDPKEY_VALUEQMODEColumn)
  End Sub
#End Region

#Region "Columns"
  ''' <summary>
  ''' Every accessor in this region returns its protected field as it stands, so it returns Nothing
  ''' until CreateColumns has run. The row view properties call these accessors on every get and
  ''' set, so they depend on CreateColumns as well.
  ''' </summary>
  Public ReadOnly Property LISTST01_BACKGROUNDColumn() As ModelColumn(Of String, String)
    Get
      Return Me._LISTST01_BACKGROUNDColumn
    End Get
  End Property
  Public ReadOnly Property LISTST01_BOLDColumn() As ModelColumn(Of Short, Short)
    Get
      Return Me._LISTST01_BOLDColumn
    End Get
  End Property
  Public ReadOnly Property LISTST01_CAPTIONColumn() As ModelColumn(Of String, String)
    Get
      Return Me._LISTST01_CAPTIONColumn
    End Get
  End Property
  Public ReadOnly Property LISTST01_CELLAPPEARANCEColumn() As ModelColumn(Of Short, Short)
    Get
      Return Me._LISTST01_CELLAPPEARANCEColumn
    End Get
  End Property
  Public ReadOnly Property LISTST01_CELLTEMPLATEColumn() As ModelColumn(Of String, String)
    Get
      Return Me._LISTST01_CELLTEMPLATEColumn
    End Get
  End Property
  Public ReadOnly Property LISTST01_COLEDITColumn() As ModelColumn(Of String, String)
    Get
      Return Me._LISTST01_COLEDITColumn
    End Get
  End Property
  Public ReadOnly Property LISTST01_COLNAMEColumn() As ModelColumn(Of String, String)
    Get
      Return Me._LISTST01_COLNAMEColumn
    End Get
  End Property
  ''' <summary>
  ''' This returns the view column, not LISTST01Table.COLWIDTHColumn. The view column wraps that
  ''' table column, which CreateColumns passes as its source together with the default 40.
  ''' </summary>
  Public ReadOnly Property LISTST01_COLWIDTHColumn() As ModelColumn(Of Integer, Integer)
    Get
      Return Me._LISTST01_COLWIDTHColumn
    End Get
  End Property
  Public ReadOnly Property LISTST01_DESCLFLDPKEYColumn() As ModelColumn(Of String, String)
    Get
      Return Me._LISTST01_DESCLFLDPKEYColumn
    End Get
  End Property
  Public ReadOnly Property LISTST01_DESCLFLDTABLESELECTORColumn() As ModelColumn(Of String, String)
    Get
      Return Me._LISTST01_DESCLFLDTABLESELECTORColumn
    End Get
  End Property
  Public ReadOnly Property LISTST01_FIELDCOLORDEFColumn() As ModelColumn(Of String, String)
    Get
      Return Me._LISTST01_FIELDCOLORDEFColumn
    End Get
  End Property
  Public ReadOnly Property LISTST01_FIXEDColumn() As ModelColumn(Of Short, Short)
    Get
      Return Me._LISTST01_FIXEDColumn
    End Get
  End Property
  Public ReadOnly Property LISTST01_FOREGROUNDColumn() As ModelColumn(Of String, String)
    Get
      Return Me._LISTST01_FOREGROUNDColumn
    End Get
  End Property
  Public ReadOnly Property LISTST01_FUNCTIONColumn() As ModelColumn(Of String, String)
    Get
      Return Me._LISTST01_FUNCTIONColumn
    End Get
  End Property
  Public ReadOnly Property LISTST01_GROUPIDXColumn() As ModelColumn(Of Integer, Integer)
    Get
      Return Me._LISTST01_GROUPIDXColumn
    End Get
  End Property
  Public ReadOnly Property LISTST01_HEADERCAPTIONColumn() As ModelColumn(Of String, String)
    Get
      Return Me._LISTST01_HEADERCAPTIONColumn
    End Get
  End Property
  Public ReadOnly Property LISTST01_HEADERTEMPLATEColumn() As ModelColumn(Of String, String)
    Get
      Return Me._LISTST01_HEADERTEMPLATEColumn
    End Get
  End Property
  Public ReadOnly Property LISTST01_HIDDENColumn() As ModelColumn(Of Short, Short)
    Get
      Return Me._LISTST01_HIDDENColumn
    End Get
  End Property
  Public ReadOnly Property LISTST01_IDXColumn() As ModelColumn(Of Integer, Integer)
    Get
      Return Me._LISTST01_IDXColumn
    End Get
  End Property
  Public ReadOnly Property LISTST01_ISREADONLYColumn() As ModelColumn(Of Short, Short)
    Get
      Return Me._LISTST01_ISREADONLYColumn
    End Get
  End Property
  Public ReadOnly Property LISTST01_ITALICColumn() As ModelColumn(Of Short, Short)
    Get
      Return Me._LISTST01_ITALICColumn
    End Get
  End Property
  Public ReadOnly Property LISTST01_LFLDPARAMSColumn() As ModelColumn(Of String, String)
    Get
      Return Me._LISTST01_LFLDPARAMSColumn
    End Get
  End Property
  Public ReadOnly Property LISTST01_ORDERDIRECTIONColumn() As ModelColumn(Of String, String)
    Get
      Return Me._LISTST01_ORDERDIRECTIONColumn
    End Get
  End Property
  Public ReadOnly Property LISTST01_ORDEREXPRESSIONColumn() As ModelColumn(Of String, String)
    Get
      Return Me._LISTST01_ORDEREXPRESSIONColumn
    End Get
  End Property
  Public ReadOnly Property LISTST01_ORDERIDXColumn() As ModelColumn(Of Integer, Integer)
    Get
      Return Me._LISTST01_ORDERIDXColumn
    End Get
  End Property
  Public ReadOnly Property LISTST01_ORDERMODEColumn() As ModelColumn(Of Integer, Integer)
    Get
      Return Me._LISTST01_ORDERMODEColumn
    End Get
  End Property
  Public ReadOnly Property LISTST01_UNDERLINEColumn() As ModelColumn(Of Short, Short)
    Get
      Return Me._LISTST01_UNDERLINEColumn
    End Get
  End Property
  Public ReadOnly Property LISTST01_VISIBLEINDEXColumn() As ModelColumn(Of Integer, Integer)
    Get
      Return Me._LISTST01_VISIBLEINDEXColumn
    End Get
  End Property
  ''' <summary>
  ''' The LFLDPKEY accessors return view columns whose source column belongs to LFLDPKEYTable, not
  ''' to LISTST01Table.
  ''' </summary>
  Public ReadOnly Property LFLDPKEY_VALUEColumn() As ModelColumn(Of String, String)
    Get
      Return Me._LFLDPKEY_VALUEColumn
    End Get
  End Property
  Public ReadOnly Property LFLDPKEY_VALUE1Column() As ModelColumn(Of String, String)
    Get
      Return Me._LFLDPKEY_VALUE1Column
    End Get
  End Property
  Public ReadOnly Property LFLDPKEY_VALUE2Column() As ModelColumn(Of String, String)
    Get
      Return Me._LFLDPKEY_VALUE2Column
    End Get
  End Property
  Public ReadOnly Property LFLDPKEY_VALUE3Column() As ModelColumn(Of String, String)
    Get
      Return Me._LFLDPKEY_VALUE3Column
    End Get
  End Property
  Public ReadOnly Property LFLDPKEY_VALUE4Column() As ModelColumn(Of String, String)
    Get
      Return Me._LFLDPKEY_VALUE4Column
    End Get
  End Property
  Public ReadOnly Property LFLDPKEY_VALUE5Column() As ModelColumn(Of String, String)
    Get
      Return Me._LFLDPKEY_VALUE5Column
    End Get
  End Property
  Public ReadOnly Property LFLDPKEY_VALUE6Column() As ModelColumn(Of String, String)
    Get
      Return Me._LFLDPKEY_VALUE6Column
    End Get
  End Property
  Public ReadOnly Property LFLDPKEY_VALUE7Column() As ModelColumn(Of String, String)
    Get
      Return Me._LFLDPKEY_VALUE7Column
    End Get
  End Property
  Public ReadOnly Property LFLDPKEY_VALUE8Column() As ModelColumn(Of String, String)
    Get
      Return Me._LFLDPKEY_VALUE8Column
    End Get
  End Property
  Public ReadOnly Property LFLDPKEY_VALUEDBColumn() As ModelColumn(Of String, String)
    Get
      Return Me._LFLDPKEY_VALUEDBColumn
    End Get
  End Property
  Public ReadOnly Property LFLDPKEY_VALUEFICColumn() As ModelColumn(Of String, String)
    Get
      Return Me._LFLDPKEY_VALUEFICColumn
    End Get
  End Property
  Public ReadOnly Property LFLDPKEY_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
    Get
      Return Me._LFLDPKEY_VALUEINFOCONDPARAMColumn
    End Get
  End Property
  Public ReadOnly Property LFLDPKEY_VALUEQMODEColumn() As ModelColumn(Of String, String)
    Get
      Return Me._LFLDPKEY_VALUEQMODEColumn
    End Get
  End Property
#End Region

#Region "RowView"
  ''' <summary>
  ''' The inner row must be a LISTST01Row; any other row type fails the cast. RowType below has to
  ''' name the same class that this method creates.
  ''' </summary>
  Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
    ' The view passes itself as the first argument. Every LISTST01RowView property casts
    ' _container back to LISTST01View to reach the column accessors, so those casts rely on the
    ' container being this view type.
    Return New LISTST01RowView(Me, CType(innerRow, LISTST01Table.LISTST01Row))
  End Function
  Public Overrides ReadOnly Property RowType As Type
    Get
      Return GetType(LISTST01RowView)
    End Get
  End Property
  Partial Public Class LISTST01RowView
    Inherits ModelRowView

#Region "Properties"

    ''' <summary>
    ''' DisplayName, from System.ComponentModel, sets the name a property descriptor reports for
    ''' this property. For the LISTST01 properties it drops the LISTST01_ prefix, so
    ''' LISTST01_BACKGROUND is shown as BACKGROUND while code uses the longer name.
    ''' </summary>
    <DisplayName("BACKGROUND")>
    Public Property LISTST01_BACKGROUND As String
      Get
        ' The property reads through the view's column accessor, not through the LISTST01Row
        ' property, so any logic in LISTST01Row properties does not run on this path.
        Return Me.Get(Of String)(CType(_container, LISTST01View).LISTST01_BACKGROUNDColumn)
      End Get
      Set(value As String)
        ' The CType runs on each get and set. The row view caches no column reference, so each
        ' access reads the container's accessor afresh and reaches the view column that
        ' CreateColumns stored.
        Me.Set(Of String)(CType(_container, LISTST01View).LISTST01_BACKGROUNDColumn, value)
      End Set
    End Property
    <DisplayName("BOLD")>
    Public Property LISTST01_BOLD As Short
      Get
        ' The Short flags return whatever Short is stored. Nothing in this property, or in any
        ' other Short property of this class, limits them to 0 and 1.
        Return Me.Get(Of Short)(CType(_container, LISTST01View).LISTST01_BOLDColumn)
      End Get
      Set(value As Short)
        Me.Set(Of Short)(CType(_container, LISTST01View).LISTST01_BOLDColumn, value)
      End Set
    End Property
    <DisplayName("CAPTION")>
    Public Property LISTST01_CAPTION As String
      Get
        Return Me.Get(Of String)(CType(_container, LISTST01View).LISTST01_CAPTIONColumn)
      End Get
      Set(value As String)
        Me.Set(Of String)(CType(_container, LISTST01View).LISTST01_CAPTIONColumn, value)
      End Set
    End Property
    <DisplayName("CELLAPPEARANCE")>
    Public Property LISTST01_CELLAPPEARANCE As Short
      Get
        Return Me.Get(Of Short)(CType(_container, LISTST01View).LISTST01_CELLAPPEARANCEColumn)
      End Get
      Set(value As Short)
        Me.Set(Of Short)(CType(_container, LISTST01View).LISTST01_CELLAPPEARANCEColumn, value)
      End Set
    End Property
    <DisplayName("CELLTEMPLATE")>
    Public Property LISTST01_CELLTEMPLATE As String
      Get
        Return Me.Get(Of String)(CType(_container, LISTST01View).LISTST01_CELLTEMPLATEColumn)
      End Get
      Set(value As String)
        Me.Set(Of String)(CType(_container, LISTST01View).LISTST01_CELLTEMPLATEColumn, value)
      End Set
    End Property
    <DisplayName("COLEDIT")>
    Public Property LISTST01_COLEDIT As String
      Get
        Return Me.Get(Of String)(CType(_container, LISTST01View).LISTST01_COLEDITColumn)
      End Get
      Set(value As String)
        Me.Set(Of String)(CType(_container, LISTST01View).LISTST01_COLEDITColumn, value)
      End Set
    End Property
    <DisplayName("COLNAME")>
    Public Property LISTST01_COLNAME As String
      Get
        Return Me.Get(Of String)(CType(_container, LISTST01View).LISTST01_COLNAMEColumn)
      End Get
      Set(value As String)
        Me.Set(Of String)(CType(_container, LISTST01View).LISTST01_COLNAMEColumn, value)
      End Set
    End Property
    <DisplayName("COLWIDTH")>
    Public Property LISTST01_COLWIDTH As Integer
      Get
        ' COLWIDTH comes back as an Integer with no range check. A value of 0 or a negative number
        ' is passed to Me.Set unchanged.
        Return Me.Get(Of Integer)(CType(_container, LISTST01View).LISTST01_COLWIDTHColumn)
      End Get
      Set(value As Integer)
        Me.Set(Of Integer)(CType(_container, LISTST01View).LISTST01_COLWIDTHColumn, value)
      End Set
    End Property
    <DisplayName("DESCLFLDPKEY")>
    Public Property LISTST01_DESCLFLDPKEY As String
      Get
        Return Me.Get(Of String)(CType(_container, LISTST01View).LISTST01_DESCLFLDPKEYColumn)
      End Get
      Set(value As String)
        Me.Set(Of String)(CType(_container, LISTST01View).LISTST01_DESCLFLDPKEYColumn, value)
      End Set
    End Property
    <DisplayName("DESCLFLDTABLESELECTOR")>
    Public Property LISTST01_DESCLFLDTABLESELECTOR As String
      Get
        Return Me.Get(Of String)(CType(_container, LISTST01View).LISTST01_DESCLFLDTABLESELECTORColumn)
      End Get
      Set(value As String)
        Me.Set(Of String)(CType(_container, LISTST01View).LISTST01_DESCLFLDTABLESELECTORColumn, value)
      End Set
    End Property
    <DisplayName("FIELDCOLORDEF")>
    Public Property LISTST01_FIELDCOLORDEF As String
      Get
        Return Me.Get(Of String)(CType(_container, LISTST01View).LISTST01_FIELDCOLORDEFColumn)
      End Get
      Set(value As String)
        Me.Set(Of String)(CType(_container, LISTST01View).LISTST01_FIELDCOLORDEFColumn, value)
      End Set
    End Property
    <DisplayName("FIXED")>
    Public Property LISTST01_FIXED As Short
      Get
        Return Me.Get(Of Short)(CType(_container, LISTST01View).LISTST01_FIXEDColumn)
      End Get
      Set(value As Short)
        Me.Set(Of Short)(CType(_container, LISTST01View).LISTST01_FIXEDColumn, value)
      End Set
    End Property
    <DisplayName("FOREGROUND")>
    Public Property LISTST01_FOREGROUND As String
      Get
        Return Me.Get(Of String)(CType(_container, LISTST01View).LISTST01_FOREGROUNDColumn)
      End Get
      Set(value As String)
        Me.Set(Of String)(CType(_container, LISTST01View).LISTST01_FOREGROUNDColumn, value)
      End Set
    End Property
    <DisplayName("FUNCTION")>
    Public Property LISTST01_FUNCTION As String
      Get
        Return Me.Get(Of String)(CType(_container, LISTST01View).LISTST01_FUNCTIONColumn)
      End Get
      Set(value As String)
        Me.Set(Of String)(CType(_container, LISTST01View).LISTST01_FUNCTIONColumn, value)
      End Set
    End Property
    <DisplayName("GROUPIDX")>
    Public Property LISTST01_GROUPIDX As Integer
      Get
        ' GROUPIDX, ORDERIDX and VISIBLEINDEX use -1 as their default. A -1 read here may
        ' therefore be the untouched default rather than a value someone wrote.
        Return Me.Get(Of Integer)(CType(_container, LISTST01View).LISTST01_GROUPIDXColumn)
      End Get
      Set(value As Integer)
        Me.Set(Of Integer)(CType(_container, LISTST01View).LISTST01_GROUPIDXColumn, value)
      End Set
    End Property
    <DisplayName("HEADERCAPTION")>
    Public Property LISTST01_HEADERCAPTION As String
      Get
        Return Me.Get(Of String)(CType(_container, LISTST01View).LISTST01_HEADERCAPTIONColumn)
      End Get
      Set(value As String)
        Me.Set(Of String)(CType(_container, LISTST01View).LISTST01_HEADERCAPTIONColumn, value)
      End Set
    End Property
    <DisplayName("HEADERTEMPLATE")>
    Public Property LISTST01_HEADERTEMPLATE As String
      Get
        Return Me.Get(Of String)(CType(_container, LISTST01View).LISTST01_HEADERTEMPLATEColumn)
      End Get
      Set(value As String)
        Me.Set(Of String)(CType(_container, LISTST01View).LISTST01_HEADERTEMPLATEColumn, value)
      End Set
    End Property
    <DisplayName("HIDDEN")>
    Public Property LISTST01_HIDDEN As Short
      Get
        Return Me.Get(Of Short)(CType(_container, LISTST01View).LISTST01_HIDDENColumn)
      End Get
      Set(value As Short)
        Me.Set(Of Short)(CType(_container, LISTST01View).LISTST01_HIDDENColumn, value)
      End Set
    End Property
    <DisplayName("IDX")>
    Public Property LISTST01_IDX As Integer
      Get
        ' IDX defaults to 0, so unlike the -1 indexes, a fresh row cannot be told apart from one
        ' whose IDX was deliberately set to 0.
        Return Me.Get(Of Integer)(CType(_container, LISTST01View).LISTST01_IDXColumn)
      End Get
      Set(value As Integer)
        Me.Set(Of Integer)(CType(_container, LISTST01View).LISTST01_IDXColumn, value)
      End Set
    End Property
    <DisplayName("ISREADONLY")>
    Public Property LISTST01_ISREADONLY As Short
      Get
        ' A non-zero value here does not make the row view or any of its properties read-only. It
        ' is stored like any other Short.
        Return Me.Get(Of Short)(CType(_container, LISTST01View).LISTST01_ISREADONLYColumn)
      End Get
      Set(value As Short)
        Me.Set(Of Short)(CType(_container, LISTST01View).LISTST01_ISREADONLYColumn, value)
      End Set
    End Property
    <DisplayName("ITALIC")>
    Public Property LISTST01_ITALIC As Short
      Get
        Return Me.Get(Of Short)(CType(_container, LISTST01View).LISTST01_ITALICColumn)
      End Get
      Set(value As Short)
        Me.Set(Of Short)(CType(_container, LISTST01View).LISTST01_ITALICColumn, value)
      End Set
    End Property
    <DisplayName("LFLDPARAMS")>
    Public Property LISTST01_LFLDPARAMS As String
      Get
        ' LISTST01_LFLDPARAMS reads the LISTST01 column LFLDPARAMS. It is not the child's VALUE1,
        ' which this row view exposes separately as LFLDPKEY_VALUE1.
        Return Me.Get(Of String)(CType(_container, LISTST01View).LISTST01_LFLDPARAMSColumn)
      End Get
      Set(value As String)
        Me.Set(Of String)(CType(_container, LISTST01View).LISTST01_LFLDPARAMSColumn, value)
      End Set
    End Property
    <DisplayName("ORDERDIRECTION")>
    Public Property LISTST01_ORDERDIRECTION As String
      Get
        Return Me.Get(Of String)(CType(_container, LISTST01View).LISTST01_ORDERDIRECTIONColumn)
      End Get
      Set(value As String)
        Me.Set(Of String)(CType(_container, LISTST01View).LISTST01_ORDERDIRECTIONColumn, value)
      End Set
    End Property
    <DisplayName("ORDEREXPRESSION")>
    Public Property LISTST01_ORDEREXPRESSION As String
      Get
        Return Me.Get(Of String)(CType(_container, LISTST01View).LISTST01_ORDEREXPRESSIONColumn)
      End Get
      Set(value As String)
        Me.Set(Of String)(CType(_container, LISTST01View).LISTST01_ORDEREXPRESSIONColumn, value)
      End Set
    End Property
    <DisplayName("ORDERIDX")>
    Public Property LISTST01_ORDERIDX As Integer
      Get
        Return Me.Get(Of Integer)(CType(_container, LISTST01View).LISTST01_ORDERIDXColumn)
      End Get
      Set(value As Integer)
        Me.Set(Of Integer)(CType(_container, LISTST01View).LISTST01_ORDERIDXColumn, value)
      End Set
    End Property
    <DisplayName("ORDERMODE")>
    Public Property LISTST01_ORDERMODE As Integer
      Get
        Return Me.Get(Of Integer)(CType(_container, LISTST01View).LISTST01_ORDERMODEColumn)
      End Get
      Set(value As Integer)
        Me.Set(Of Integer)(CType(_container, LISTST01View).LISTST01_ORDERMODEColumn, value)
      End Set
    End Property
    <DisplayName("UNDERLINE")>
    Public Property LISTST01_UNDERLINE As Short
      Get
        Return Me.Get(Of Short)(CType(_container, LISTST01View).LISTST01_UNDERLINEColumn)
      End Get
      Set(value As Short)
        Me.Set(Of Short)(CType(_container, LISTST01View).LISTST01_UNDERLINEColumn, value)
      End Set
    End Property
    <DisplayName("VISIBLEINDEX")>
    Public Property LISTST01_VISIBLEINDEX As Integer
      Get
        ' The LISTST01 properties follow the same alphabetical order as the view fields, and
        ' VISIBLEINDEX is the last of them. The LFLDPKEY properties come after.
        Return Me.Get(Of Integer)(CType(_container, LISTST01View).LISTST01_VISIBLEINDEXColumn)
      End Get
      Set(value As Integer)
        Me.Set(Of Integer)(CType(_container, LISTST01View).LISTST01_VISIBLEINDEXColumn, value)
      End Set
    End Property
    ''' <summary>
    ''' The display name is LFLDPKEY_DESC, not VALUE. This matches LISTST01Row, where LFLDPKEY_DESC
    ''' also returns the child's VALUE column.
    ''' </summary>
    <DisplayName("LFLDPKEY_DESC")>
    Public Property LFLDPKEY_VALUE As String
      Get
        Return Me.Get(Of String)(CType(_container, LISTST01View).LFLDPKEY_VALUEColumn)
      End Get
      Set(value As String)
        Me.Set(Of String)(CType(_container, LISTST01View).LFLDPKEY_VALUEColumn, value)
      End Set
    End Property
    ''' <summary>
    ''' LISTST01Row has no property for VALUE1 to VALUE8 and reaches them only through LFLDPKEY_Row.
    ''' This row view offers them directly as flat properties.
    ''' </summary>
    <DisplayName("LFLDPKEY_VALUE1")>
    Public Property LFLDPKEY_VALUE1 As String
      Get
        Return Me.Get(Of String)(CType(_container, LISTST01View).LFLDPKEY_VALUE1Column)
      End Get
      Set(value As String)
        Me.Set(Of String)(CType(_container, LISTST01View).LFLDPKEY_VALUE1Column, value)
      End Set
    End Property
    <DisplayName("LFLDPKEY_VALUE2")>
    Public Property LFLDPKEY_VALUE2 As String
      Get
        Return Me.Get(Of String)(CType(_container, LISTST01View).LFLDPKEY_VALUE2Column)
      End Get
      Set(value As String)
        Me.Set(Of String)(CType(_container, LISTST01View).LFLDPKEY_VALUE2Column, value)
      End Set
    End Property
    <DisplayName("LFLDPKEY_VALUE3")>
    Public Property LFLDPKEY_VALUE3 As String
      Get
        Return Me.Get(Of String)(CType(_container, LISTST01View).LFLDPKEY_VALUE3Column)
      End Get
      Set(value As String)
        Me.Set(Of String)(CType(_container, LISTST01View).LFLDPKEY_VALUE3Column, value)
      End Set
    End Property
    <DisplayName("LFLDPKEY_VALUE4")>
    Public Property LFLDPKEY_VALUE4 As String
      Get
        Return Me.Get(Of String)(CType(_container, LISTST01View).LFLDPKEY_VALUE4Column)
      End Get
      Set(value As String)
        Me.Set(Of String)(CType(_container, LISTST01View).LFLDPKEY_VALUE4Column, value)
      End Set
    End Property
    <DisplayName("LFLDPKEY_VALUE5")>
    Public Property LFLDPKEY_VALUE5 As String
      Get
        Return Me.Get(Of String)(CType(_container, LISTST01View).LFLDPKEY_VALUE5Column)
      End Get
      Set(value As String)
        Me.Set(Of String)(CType(_container, LISTST01View).LFLDPKEY_VALUE5Column, value)
      End Set
    End Property
    <DisplayName("LFLDPKEY_VALUE6")>
    Public Property LFLDPKEY_VALUE6 As String
      Get
        Return Me.Get(Of String)(CType(_container, LISTST01View).LFLDPKEY_VALUE6Column)
      End Get
      Set(value As String)
        Me.Set(Of String)(CType(_container, LISTST01View).LFLDPKEY_VALUE6Column, value)
      End Set
    End Property
    <DisplayName("LFLDPKEY_VALUE7")>
    Public Property LFLDPKEY_VALUE7 As String
      Get
        Return Me.Get(Of String)(CType(_container, LISTST01View).LFLDPKEY_VALUE7Column)
      End Get
      Set(value As String)
        Me.Set(Of String)(CType(_container, LISTST01View).LFLDPKEY_VALUE7Column, value)
      End Set
    End Property
    <DisplayName("LFLDPKEY_VALUE8")>
    Public Property LFLDPKEY_VALUE8 As String
      Get
        Return Me.Get(Of String)(CType(_container, LISTST01View).LFLDPKEY_VALUE8Column)
      End Get
      Set(value As String)
        Me.Set(Of String)(CType(_container, LISTST01View).LFLDPKEY_VALUE8Column, value)
      End Set
    End Property
    ''' <summary>
    ''' The display name is LFLDPKEY because LISTST01Row.LFLDPKEY reads the same VALUEDB column.
    ''' This setter writes through Me.Set and does not call LISTST01Row.LFLDPKEY, so the clearing of
    ''' VALUE1 to VALUE8 done there is not part of this path.
    ''' </summary>
    <DisplayName("LFLDPKEY")>
    Public Property LFLDPKEY_VALUEDB As String
      Get
        ' This getter calls Me.Get only and does not call LFLDPKEY_Row. Reading the key here
        ' therefore does not take the child-creating branch of LISTST01Row.LFLDPKEY_Row.
        Return Me.Get(Of String)(CType(_container, LISTST01View).LFLDPKEY_VALUEDBColumn)
      End Get
      Set(value As String)
        Me.Set(Of String)(CType(_container, LISTST01View).LFLDPKEY_VALUEDBColumn, value)
      End Set
    End Property
    ''' <summary>
    ''' VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE keep their full prefixed name as display name,
    ''' as VALUE1 to VALUE8 do. Only VALUE and VALUEDB get different display names.
    ''' </summary>
    <DisplayName("LFLDPKEY_VALUEFIC")>
    Public Property LFLDPKEY_VALUEFIC As String
      Get
        Return Me.Get(Of String)(CType(_container, LISTST01View).LFLDPKEY_VALUEFICColumn)
      End Get
      Set(value As String)
        Me.Set(Of String)(CType(_container, LISTST01View).LFLDPKEY_VALUEFICColumn, value)
      End Set
    End Property
    <DisplayName("LFLDPKEY_VALUEINFOCONDPARAM")>
    Public Property LFLDPKEY_VALUEINFOCONDPARAM As String
      Get
        Return Me.Get(Of String)(CType(_container, LISTST01View).LFLDPKEY_VALUEINFOCONDPARAMColumn)
      End Get
      Set(value As String)
        Me.Set(Of String)(CType(_container, LISTST01View).LFLDPKEY_VALUEINFOCONDPARAMColumn, value)
      End Set
    End Property
    <DisplayName("LFLDPKEY_VALUEQMODE")>
    Public Property LFLDPKEY_VALUEQMODE As String
      Get
        Return Me.Get(Of String)(CType(_container, LISTST01View).LFLDPKEY_VALUEQMODEColumn)
      End Get
      Set(value As String)
        Me.Set(Of String)(CType(_container, LISTST01View).LFLDPKEY_VALUEQMODEColumn, value)
      End Set
    End Property
#End Region
  End Class
#End Region

#Region "CommonMistakeCols: bisher noch keine Überschneidungen"

  ''' <summary>
  ''' These three methods delegate to the owning LISTDocument and pass this view along. If Document
  ''' is not a LISTDocument the cast throws, and if Document is Nothing the call throws.
  ''' </summary>
  Public Function GetListPKeyColumnName() As String
    ' MyBase.Document is read on every call, and the result is not cached. The returned name
    ' therefore follows whatever document the view belongs to when the method runs.
    Return CType(MyBase.Document, LISTDocument).GetListPKeyColumnName(Me)
  End Function
  Public Function GetListDescColumnName() As String
    ' The three methods share no state. Each casts Document on its own and passes Me as the view
    ' to ask about.
    Return CType(MyBase.Document, LISTDocument).GetListDescColumnName(Me)
  End Function
  ''' <summary>
  ''' The colFunction argument is passed through unchanged to the document.
  ''' </summary>
  Public Function GetColFunctionColumnName(colFunction As String) As String
    Return CType(MyBase.Document, LISTDocument).GetColFunctionColumnName(Me, colFunction)
  End Function
#End Region

  ''' <summary>
  ''' The table of column definitions. Each row is one list column, keyed by PKEY and linked upward
  ''' through REFPKEY and REFPKEYMAIN.
  ''' </summary>
  Public Class LISTST01Table
    Inherits ObroFen.Data.Specialized.ModelTable

#Region "Column Variables"
    ''' <summary>
    ''' These fields are Public ReadOnly, so Visual Basic lets only a constructor of this class
    ''' assign them. A shared helper method could not assign them, which is why both constructors
    ''' carry the full list.
    ''' </summary>
    Public ReadOnly PKEYColumn As ModelColumn(Of String)
    ''' <summary>
    ''' USERDATZUIDBER and USERDATAENIDBER are part of the table but are not mapped into
    ''' LISTST01View, so the flat view does not show them.
    ''' </summary>
    Public ReadOnly USERDATZUIDBERColumn As ModelColumn(Of String)
    Public ReadOnly USERDATAENIDBERColumn As ModelColumn(Of String)
    ''' <summary>
    ''' REFPKEY and REFPKEYMAIN are columns of this table's own rows. The LISTST01_LFLDPKEY relation
    ''' does not use them; it links this table's PKEY to the REFPKEY of LFLDPKEYTable.
    ''' </summary>
    Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
    Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String)
    Public ReadOnly IDXColumn As ModelColumn(Of Integer)
    Public ReadOnly CAPTIONColumn As ModelColumn(Of String)
    Public ReadOnly FUNCTIONColumn As ModelColumn(Of String)
    Public ReadOnly HIDDENColumn As ModelColumn(Of Short)
    Public ReadOnly GROUPIDXColumn As ModelColumn(Of Integer)
    Public ReadOnly ORDERIDXColumn As ModelColumn(Of Integer)
    Public ReadOnly COLWIDTHColumn As ModelColumn(Of Integer)
    Public ReadOnly LFLDPARAMSColumn As ModelColumn(Of String)
    Public ReadOnly FIELDCOLORDEFColumn As ModelColumn(Of String)
    Public ReadOnly DESCLFLDPKEYColumn As ModelColumn(Of String)
    Public ReadOnly DESCLFLDTABLESELECTORColumn As ModelColumn(Of String)
    Public ReadOnly FIXEDColumn As ModelColumn(Of Short)
    Public ReadOnly HEADERCAPTIONColumn As ModelColumn(Of String)
    Public ReadOnly COLEDITColumn As ModelColumn(Of String)
    Public ReadOnly ORDERMODEColumn As ModelColumn(Of Integer)
    Public ReadOnly ORDEREXPRESSIONColumn As ModelColumn(Of String)
    Public ReadOnly HEADERTEMPLATEColumn As ModelColumn(Of String)
    Public ReadOnly CELLTEMPLATEColumn As ModelColumn(Of String)
    Public ReadOnly VISIBLEINDEXColumn As ModelColumn(Of Integer)
    Public ReadOnly COLNAMEColumn As ModelColumn(Of String)
    Public ReadOnly CELLAPPEARANCEColumn As ModelColumn(Of Short)
    Public ReadOnly BOLDColumn As ModelColumn(Of Short)
    Public ReadOnly ITALICColumn As ModelColumn(Of Short)
    Public ReadOnly UNDERLINEColumn As ModelColumn(Of Short)
    Public ReadOnly FOREGROUNDColumn As ModelColumn(Of String)
    Public ReadOnly BACKGROUNDColumn As ModelColumn(Of String)
    Public ReadOnly ISREADONLYColumn As ModelColumn(Of Short)
    Public ReadOnly ORDERDIRECTIONColumn As ModelColumn(Of String)
#End Region

#Region "Construction"
    ''' <summary>
    ''' Used by Clone. It sets up only the columns: no parent table, no child table and no relation.
    ''' </summary>
    Protected Sub New()
      ' The table name "LISTST01" is the same string CreateColumns uses as the key into _tables.
      MyBase.New("LISTST01")
      ' PKEY is the only column marked as primary key, and InitRow fills it for every new row.
      Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Me.USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER", Nothing)
      Me.USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER", Nothing)
      Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
      Me.REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
      Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
      Me.CAPTIONColumn = New ModelColumn(Of String)("CAPTION", Nothing)
      Me.FUNCTIONColumn = New ModelColumn(Of String)("FUNCTION", Nothing)
      Me.HIDDENColumn = New ModelColumn(Of Short)("HIDDEN", CType(0, Short))
      Me.GROUPIDXColumn = New ModelColumn(Of Integer)("GROUPIDX", -1)
      Me.ORDERIDXColumn = New ModelColumn(Of Integer)("ORDERIDX", -1)
      Me.COLWIDTHColumn = New ModelColumn(Of Integer)("COLWIDTH", 40)
      Me.LFLDPARAMSColumn = New ModelColumn(Of String)("LFLDPARAMS", Nothing)
      Me.FIELDCOLORDEFColumn = New ModelColumn(Of String)("FIELDCOLORDEF", Nothing)
      Me.DESCLFLDPKEYColumn = New ModelColumn(Of String)("DESCLFLDPKEY", Nothing)
      Me.DESCLFLDTABLESELECTORColumn = New ModelColumn(Of String)("DESCLFLDTABLESELECTOR", Nothing)
      Me.FIXEDColumn = New ModelColumn(Of Short)("FIXED", CType(0, Short))
      Me.HEADERCAPTIONColumn = New ModelColumn(Of String)("HEADERCAPTION", Nothing)
      Me.COLEDITColumn = New ModelColumn(Of String)("COLEDIT", Nothing)
      Me.ORDERMODEColumn = New ModelColumn(Of Integer)("ORDERMODE", 0)
      Me.ORDEREXPRESSIONColumn = New ModelColumn(Of String)("ORDEREXPRESSION", Nothing)
      Me.HEADERTEMPLATEColumn = New ModelColumn(Of String)("HEADERTEMPLATE", Nothing)
      Me.CELLTEMPLATEColumn = New ModelColumn(Of String)("CELLTEMPLATE", Nothing)
      Me.VISIBLEINDEXColumn = New ModelColumn(Of Integer)("VISIBLEINDEX", -1)
      Me.COLNAMEColumn = New ModelColumn(Of String)("COLNAME", Nothing)
      Me.CELLAPPEARANCEColumn = New ModelColumn(Of Short)("CELLAPPEARANCE", CType(0, Short))
      ' BOLD, ITALIC, UNDERLINE and ISREADONLY pass Nothing as default here, while HIDDEN, FIXED
      ' and CELLAPPEARANCE pass CType(0, Short). LISTST01View.CreateColumns passes CType(0, Short)
      ' for all seven Short columns.
      Me.BOLDColumn = New ModelColumn(Of Short)("BOLD", Nothing)
      Me.ITALICColumn = New ModelColumn(Of Short)("ITALIC", Nothing)
      Me.UNDERLINEColumn = New ModelColumn(Of Short)("UNDERLINE", Nothing)
      Me.FOREGROUNDColumn = New ModelColumn(Of String)("FOREGROUND", Nothing)
      Me.BACKGROUNDColumn = New ModelColumn(Of String)("BACKGROUND", Nothing)
      Me.ISREADONLYColumn = New ModelColumn(Of Short)("ISREADONLY", Nothing)
      Me.ORDERDIRECTIONColumn = New ModelColumn(Of String)("ORDERDIRECTION", Nothing)
      ' InitClass runs only after AddColumns, so it sees the complete column set.
      AddColumns()
      InitClass()
    End Sub

    Public Sub New(parentTable As LISTView.LISTTable)
      ' The parent is a LISTView.LISTTable. The parameterless constructor passes no parent at all.
      MyBase.New("LISTST01", parentTable)
      ' This is the same column list, with the same defaults, as the parameterless constructor. A
      ' column or default changed in one must be changed in the other, and also in
      ' LISTST01View.CreateColumns.
      Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Me.USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER", Nothing)
      Me.USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER", Nothing)
      Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
      Me.REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
      Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
      Me.CAPTIONColumn = New ModelColumn(Of String)("CAPTION", Nothing)
      Me.FUNCTIONColumn = New ModelColumn(Of String)("FUNCTION", Nothing)
      Me.HIDDENColumn = New ModelColumn(Of Short)("HIDDEN", CType(0, Short))
      Me.GROUPIDXColumn = New ModelColumn(Of Integer)("GROUPIDX", -1)
      Me.ORDERIDXColumn = New ModelColumn(Of Integer)("ORDERIDX", -1)
      Me.COLWIDTHColumn = New ModelColumn(Of Integer)("COLWIDTH", 40)
      Me.LFLDPARAMSColumn = New ModelColumn(Of String)("LFLDPARAMS", Nothing)
      Me.FIELDCOLORDEFColumn = New ModelColumn(Of String)("FIELDCOLORDEF", Nothing)
      Me.DESCLFLDPKEYColumn = New ModelColumn(Of String)("DESCLFLDPKEY", Nothing)
      Me.DESCLFLDTABLESELECTORColumn = New ModelColumn(Of String)("DESCLFLDTABLESELECTOR", Nothing)
      Me.FIXEDColumn = New ModelColumn(Of Short)("FIXED", CType(0, Short))
      Me.HEADERCAPTIONColumn = New ModelColumn(Of String)("HEADERCAPTION", Nothing)
      Me.COLEDITColumn = New ModelColumn(Of String)("COLEDIT", Nothing)
      Me.ORDERMODEColumn = New ModelColumn(Of Integer)("ORDERMODE", 0)
      Me.ORDEREXPRESSIONColumn = New ModelColumn(Of String)("ORDEREXPRESSION", Nothing)
      Me.HEADERTEMPLATEColumn = New ModelColumn(Of String)("HEADERTEMPLATE", Nothing)
      Me.CELLTEMPLATEColumn = New ModelColumn(Of String)("CELLTEMPLATE", Nothing)
      Me.VISIBLEINDEXColumn = New ModelColumn(Of Integer)("VISIBLEINDEX", -1)
      Me.COLNAMEColumn = New ModelColumn(Of String)("COLNAME", Nothing)
      Me.CELLAPPEARANCEColumn = New ModelColumn(Of Short)("CELLAPPEARANCE", CType(0, Short))
      Me.BOLDColumn = New ModelColumn(Of Short)("BOLD", Nothing)
      Me.ITALICColumn = New ModelColumn(Of Short)("ITALIC", Nothing)
      Me.UNDERLINEColumn = New ModelColumn(Of Short)("UNDERLINE", Nothing)
      Me.FOREGROUNDColumn = New ModelColumn(Of String)("FOREGROUND", Nothing)
      Me.BACKGROUNDColumn = New ModelColumn(Of String)("BACKGROUND", Nothing)
      Me.ISREADONLYColumn = New ModelColumn(Of Short)("ISREADONLY", Nothing)
      Me.ORDERDIRECTIONColumn = New ModelColumn(Of String)("ORDERDIRECTION", Nothing)
      ' AddColumns runs after the last field assignment and before CreateChildTables. The table's
      ' own PKEY column therefore exists when CreateRelation looks it up through
      ' Columns.Column("PKEY").
      AddColumns()
      ' Only this constructor builds the LFLDPKEY child table and the relation. The protected
      ' parameterless constructor used by Clone does neither.
      CreateChildTables()
      ' The relation has to be created after CreateChildTables, because Me.Column("LFLDPKEY",
      ' "REFPKEY") looks up the child table built there. InitClass runs last, once columns, child
      ' table and relation all exist.
      CreateRelation("LISTST01_LFLDPKEY", Columns.Column("PKEY"), Me.Column("LFLDPKEY", "REFPKEY"), True)
      InitClass()
    End Sub

    ''' <summary>
    ''' The clone starts from the parameterless constructor, so it begins without the LFLDPKEY child
    ''' table and without the LISTST01_LFLDPKEY relation.
    ''' </summary>
    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      ' InitClone receives a table built by the protected constructor. Anything the clone carries
      ' beyond its columns and InitClass comes from InitClone in the base class.
      Return InitClone(New LISTST01Table)
    End Function

    ''' <summary>
    ''' This must run after every column field has been assigned, because it adds the fields exactly
    ''' as they stand at that moment. A field still unset would be added as Nothing.
    ''' </summary>
    Protected Sub AddColumns()
      ' The order of Columns.Add calls fixes the column order of the table. It differs from the
      ' alphabetical order in LISTST01View, so code that goes by column position must not assume
      ' the two match.
      Columns.Add(PKEYColumn)
      Columns.Add(USERDATZUIDBERColumn)
      Columns.Add(USERDATAENIDBERColumn)
      Columns.Add(REFPKEYColumn)
      Columns.Add(REFPKEYMAINColumn)
      Columns.Add(IDXColumn)
      Columns.Add(CAPTIONColumn)
      Columns.Add(FUNCTIONColumn)
      ' FUNCTION is the only column given these Generator_ names. It is also the one whose row
      ' property must be escaped as [FUNCTION], because Function is a reserved word in Visual
      ' Basic.
      Dim extPropsFUNCTIONColumn = Me.FUNCTIONColumn.ExtendedProperties
      extPropsFUNCTIONColumn("Generator_ColumnVarNameInTable") = "columnFUNCTION"
      extPropsFUNCTIONColumn("Generator_ColumnPropNameInTable") = "FUNCTIONColumn"
      extPropsFUNCTIONColumn("Generator_UserColumnName") = "FUNCTION"
      Columns.Add(HIDDENColumn)
      Columns.Add(GROUPIDXColumn)
      Columns.Add(ORDERIDXColumn)
      Columns.Add(COLWIDTHColumn)
      Columns.Add(LFLDPARAMSColumn)
      Columns.Add(FIELDCOLORDEFColumn)
      Columns.Add(DESCLFLDPKEYColumn)
      Columns.Add(DESCLFLDTABLESELECTORColumn)
      Columns.Add(FIXEDColumn)
      Columns.Add(HEADERCAPTIONColumn)
      Columns.Add(COLEDITColumn)
      Columns.Add(ORDERMODEColumn)
      Columns.Add(ORDEREXPRESSIONColumn)
      Columns.Add(HEADERTEMPLATEColumn)
      Columns.Add(CELLTEMPLATEColumn)
      Columns.Add(VISIBLEINDEXColumn)
      Columns.Add(COLNAMEColumn)
      Columns.Add(CELLAPPEARANCEColumn)
      ' A new column field also needs its own Columns.Add in this method. Without it, the field is
      ' set but the column stays outside the table's Columns.
      Columns.Add(BOLDColumn)
      Columns.Add(ITALICColumn)
      Columns.Add(UNDERLINEColumn)
      Columns.Add(FOREGROUNDColumn)
      Columns.Add(BACKGROUNDColumn)
      Columns.Add(ISREADONLYColumn)
      ' ORDERDIRECTION is added last, so it is the last column of the table, although it sorts
      ' among the other O columns in the view.
      Columns.Add(ORDERDIRECTIONColumn)
    End Sub
#End Region

#Region "Tables"
    ''' <summary>
    ''' This is overridable, but the constructor still calls CreateRelation against a table named
    ''' "LFLDPKEY" with a "REFPKEY" column right afterwards. An override must keep such a table in
    ''' place.
    ''' </summary>
    Protected Overridable Sub CreateChildTables()
      ' The new table is held only in a local variable. Later code reaches it by name, through
      ' Me.Column("LFLDPKEY", "REFPKEY") in the constructor and
      ' GetSafeChildTableProperties("LFLDPKEY") in LISTST01Row. The name in LFLDPKEYTable's
      ' constructor therefore has to stay "LFLDPKEY".
      Dim tableLFLDPKEY = New LFLDPKEYTable(Me)
    End Sub
#End Region

#Region "View"
    ''' <summary>
    ''' A Nothing parent gives a view over the whole table. Each known parent type gets its matching
    ''' constructor. Any other parent type falls back to the base implementation, so a new parent
    ''' type needs both a constructor and a branch here.
    ''' </summary>
    Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
      ' The Nothing test comes first, so a missing parent never reaches the TypeOf tests.
      ' parentRelation is ignored in that case.
      If parentRow Is Nothing Then Return New LISTST01View(Me)
      ' Example: a LISTView.LISTRowView parent matches here and builds the view through the
      ' constructor that takes a LISTRowView, with parentRelation passed on unchanged.
      If TypeOf parentRow Is LISTView.LISTRowView Then Return New LISTST01View(CType(parentRow, LISTView.LISTRowView), parentRelation)
      If TypeOf parentRow Is LISTView.LISTTable.LISTRow Then Return New LISTST01View(CType(parentRow, LISTView.LISTTable.LISTRow), parentRelation)
      ' These two branches accept a LISTST01 row or row view as parent, so a view of this table
      ' can be opened under one of its own rows. The code does not check that parentRelation fits
      ' that row.
      If TypeOf parentRow Is LISTST01View.LISTST01RowView Then Return New LISTST01View(CType(parentRow, LISTST01View.LISTST01RowView), parentRelation)
      If TypeOf parentRow Is LISTST01Table.LISTST01Row Then Return New LISTST01View(CType(parentRow, LISTST01Table.LISTST01Row), parentRelation)
      ' Any other parent type goes to the base implementation, and the view returned is then
      ' whatever the base builds rather than one made by the LISTST01View constructors.
      Return MyBase.CreateView(parentRelation, parentRow)
    End Function
#End Region

#Region "Row"
    Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      ' Every new row gets its primary key from RowIdentifier before it is added, so PKEY is never
      ' empty on a row made through NewRow. Callers may still overwrite it, as LFLDPKEY_Row does.
      result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
      ' The row is returned but not added to the table here. Adding it is left to the caller, as
      ' LFLDPKEY_Row does with AddRow for its child.
      Return result
    End Function
    Public Overrides Function NewRow() As ModelRowBase
      ' This builds a LISTST01Row bound to this table and passes it through InitRow, so the
      ' returned row already holds a PKEY. This method does not call AddRow.
      Return InitRow(New LISTST01Row(Me))
    End Function
    Public Overrides ReadOnly Property RowType As Type
      Get
        ' RowType names LISTST01Row, the class NewRow creates, so the two have to be changed
        ' together.
        Return GetType(LISTST01Row)
      End Get
    End Property
    ''' <summary>
    ''' The main table reports kind 1 and its child LFLDPKEY reports kind 2. Both are cast from
    ''' integers, so the enum member names are not spelled out here.
    ''' </summary>
    Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
      Get
        Return CType(1, PatConstants.enumTableKind)
      End Get
    End Property
    ''' <summary>
    ''' A typed row over LISTST01Table. Its properties cast _container to LISTST01Table, so it only
    ''' works in that table.
    ''' </summary>
    Public Class LISTST01Row
      Inherits ObroFen.Data.ModelRow

      Public Sub New(table As LISTST01Table)
        MyBase.New(table)
      End Sub

#Region "Properites"
      ''' <summary>
      ''' The PKEY setter does not touch the REFPKEY of an existing LFLDPKEY child, while
      ''' LFLDPKEY_Row looks the child up by the current PKEY. Example: after PKEY changes from "K1"
      ''' to "K2", a read of LFLDPKEY searches for REFPKEY "K2" and creates a new child row if none
      ''' is found.
      ''' </summary>
      Public Property PKEY As String
        Get
          Return Me.Get(Of String)(CType(_container, LISTST01Table).PKEYColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(_container, LISTST01Table).PKEYColumn, value)
        End Set
      End Property
      Public Property USERDATZUIDBER As String
        Get
          Return Me.Get(Of String)(CType(_container, LISTST01Table).USERDATZUIDBERColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(_container, LISTST01Table).USERDATZUIDBERColumn, value)
        End Set
      End Property
      Public Property USERDATAENIDBER As String
        Get
          Return Me.Get(Of String)(CType(_container, LISTST01Table).USERDATAENIDBERColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(_container, LISTST01Table).USERDATAENIDBERColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' This REFPKEY belongs to the LISTST01 row itself. It is unrelated to LFLDPKEYTable.REFPKEY,
      ''' the column that LFLDPKEY_Row matches against this row's PKEY.
      ''' </summary>
      Public Property REFPKEY As String
        Get
          Return Me.Get(Of String)(CType(_container, LISTST01Table).REFPKEYColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(_container, LISTST01Table).REFPKEYColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' REFPKEYMAIN is read and written as a plain string, and no code in this file looks rows up
      ''' by it.
      ''' </summary>
      Public Property REFPKEYMAIN As String
        Get
          Return Me.Get(Of String)(CType(_container, LISTST01Table).REFPKEYMAINColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(_container, LISTST01Table).REFPKEYMAINColumn, value)
        End Set
      End Property
      Public Property IDX As Integer
        Get
          Return Me.Get(Of Integer)(CType(_container, LISTST01Table).IDXColumn)
        End Get
        Set(value As Integer)
          Me.Set(Of Integer)(CType(_container, LISTST01Table).IDXColumn, value)
        End Set
      End Property
      Public Property CAPTION As String
        Get
          Return Me.Get(Of String)(CType(_container, LISTST01Table).CAPTIONColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(_container, LISTST01Table).CAPTIONColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' The brackets are required because FUNCTION is a Visual Basic keyword. The view exposes the
      ''' same column as LISTST01_FUNCTION, where no escaping is needed.
      ''' </summary>
      Public Property [FUNCTION] As String
        Get
          ' The getter reads FUNCTIONColumn, the column that AddColumns gives the Generator_
          ' extended properties.
          Return Me.Get(Of String)(CType(_container, LISTST01Table).FUNCTIONColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(_container, LISTST01Table).FUNCTIONColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' HIDDEN is a Short, so callers compare it against a number. No Boolean conversion happens
      ''' in this property.
      ''' </summary>
      Public Property HIDDEN As Short
        Get
          Return Me.Get(Of Short)(CType(_container, LISTST01Table).HIDDENColumn)
        End Get
        Set(value As Short)
          Me.Set(Of Short)(CType(_container, LISTST01Table).HIDDENColumn, value)
        End Set
      End Property
      Public Property GROUPIDX As Integer
        Get
          Return Me.Get(Of Integer)(CType(_container, LISTST01Table).GROUPIDXColumn)
        End Get
        Set(value As Integer)
          Me.Set(Of Integer)(CType(_container, LISTST01Table).GROUPIDXColumn, value)
        End Set
      End Property
      Public Property ORDERIDX As Integer
        Get
          Return Me.Get(Of Integer)(CType(_container, LISTST01Table).ORDERIDXColumn)
        End Get
        Set(value As Integer)
          Me.Set(Of Integer)(CType(_container, LISTST01Table).ORDERIDXColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' There is no range check, so 0 or a negative width is stored as given.
      ''' </summary>
      Public Property COLWIDTH As Integer
        Get
          Return Me.Get(Of Integer)(CType(_container, LISTST01Table).COLWIDTHColumn)
        End Get
        Set(value As Integer)
          Me.Set(Of Integer)(CType(_container, LISTST01Table).COLWIDTHColumn, value)
        End Set
      End Property
      Public Property LFLDPARAMS As String
        Get
          Return Me.Get(Of String)(CType(_container, LISTST01Table).LFLDPARAMSColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(_container, LISTST01Table).LFLDPARAMSColumn, value)
        End Set
      End Property
      Public Property FIELDCOLORDEF As String
        Get
          Return Me.Get(Of String)(CType(_container, LISTST01Table).FIELDCOLORDEFColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(_container, LISTST01Table).FIELDCOLORDEFColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' DESCLFLDPKEY is a plain column of this row. The LFLDPKEY property neither reads nor writes
      ''' it.
      ''' </summary>
      Public Property DESCLFLDPKEY As String
        Get
          Return Me.Get(Of String)(CType(_container, LISTST01Table).DESCLFLDPKEYColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(_container, LISTST01Table).DESCLFLDPKEYColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' DESCLFLDTABLESELECTOR is likewise left alone by the LFLDPKEY property and its reset of the
      ''' child columns.
      ''' </summary>
      Public Property DESCLFLDTABLESELECTOR As String
        Get
          Return Me.Get(Of String)(CType(_container, LISTST01Table).DESCLFLDTABLESELECTORColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(_container, LISTST01Table).DESCLFLDTABLESELECTORColumn, value)
        End Set
      End Property
      Public Property FIXED As Short
        Get
          Return Me.Get(Of Short)(CType(_container, LISTST01Table).FIXEDColumn)
        End Get
        Set(value As Short)
          Me.Set(Of Short)(CType(_container, LISTST01Table).FIXEDColumn, value)
        End Set
      End Property
      Public Property HEADERCAPTION As String
        Get
          Return Me.Get(Of String)(CType(_container, LISTST01Table).HEADERCAPTIONColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(_container, LISTST01Table).HEADERCAPTIONColumn, value)
        End Set
      End Property
      Public Property COLEDIT As String
        Get
          Return Me.Get(Of String)(CType(_container, LISTST01Table).COLEDITColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(_container, LISTST01Table).COLEDITColumn, value)
        End Set
      End Property
      Public Property ORDERMODE As Integer
        Get
          Return Me.Get(Of Integer)(CType(_container, LISTST01Table).ORDERMODEColumn)
        End Get
        Set(value As Integer)
          Me.Set(Of Integer)(CType(_container, LISTST01Table).ORDERMODEColumn, value)
        End Set
      End Property
      Public Property ORDEREXPRESSION As String
        Get
          Return Me.Get(Of String)(CType(_container, LISTST01Table).ORDEREXPRESSIONColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(_container, LISTST01Table).ORDEREXPRESSIONColumn, value)
        End Set
      End Property
      Public Property HEADERTEMPLATE As String
        Get
          Return Me.Get(Of String)(CType(_container, LISTST01Table).HEADERTEMPLATEColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(_container, LISTST01Table).HEADERTEMPLATEColumn, value)
        End Set
      End Property
      Public Property CELLTEMPLATE As String
        Get
          Return Me.Get(Of String)(CType(_container, LISTST01Table).CELLTEMPLATEColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(_container, LISTST01Table).CELLTEMPLATEColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' VISIBLEINDEX defaults to -1 and is independent of IDX, GROUPIDX and ORDERIDX. No code here
      ''' keeps these indexes consistent with one another.
      ''' </summary>
      Public Property VISIBLEINDEX As Integer
        Get
          Return Me.Get(Of Integer)(CType(_container, LISTST01Table).VISIBLEINDEXColumn)
        End Get
        Set(value As Integer)
          Me.Set(Of Integer)(CType(_container, LISTST01Table).VISIBLEINDEXColumn, value)
        End Set
      End Property
      Public Property COLNAME As String
        Get
          Return Me.Get(Of String)(CType(_container, LISTST01Table).COLNAMEColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(_container, LISTST01Table).COLNAMEColumn, value)
        End Set
      End Property
      Public Property CELLAPPEARANCE As Short
        Get
          Return Me.Get(Of Short)(CType(_container, LISTST01Table).CELLAPPEARANCEColumn)
        End Get
        Set(value As Short)
          Me.Set(Of Short)(CType(_container, LISTST01Table).CELLAPPEARANCEColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' BOLD shares its Short type with ITALIC and UNDERLINE, but each is stored and returned on
      ''' its own. There is no combined flag value.
      ''' </summary>
      Public Property BOLD As Short
        Get
          Return Me.Get(Of Short)(CType(_container, LISTST01Table).BOLDColumn)
        End Get
        Set(value As Short)
          Me.Set(Of Short)(CType(_container, LISTST01Table).BOLDColumn, value)
        End Set
      End Property
      Public Property ITALIC As Short
        Get
          Return Me.Get(Of Short)(CType(_container, LISTST01Table).ITALICColumn)
        End Get
        Set(value As Short)
          Me.Set(Of Short)(CType(_container, LISTST01Table).ITALICColumn, value)
        End Set
      End Property
      Public Property UNDERLINE As Short
        Get
          Return Me.Get(Of Short)(CType(_container, LISTST01Table).UNDERLINEColumn)
        End Get
        Set(value As Short)
          Me.Set(Of Short)(CType(_container, LISTST01Table).UNDERLINEColumn, value)
        End Set
      End Property
      Public Property FOREGROUND As String
        Get
          Return Me.Get(Of String)(CType(_container, LISTST01Table).FOREGROUNDColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(_container, LISTST01Table).FOREGROUNDColumn, value)
        End Set
      End Property
      Public Property BACKGROUND As String
        Get
          Return Me.Get(Of String)(CType(_container, LISTST01Table).BACKGROUNDColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(_container, LISTST01Table).BACKGROUNDColumn, value)
        End Set
      End Property
      Public Property ISREADONLY As Short
        Get
          Return Me.Get(Of Short)(CType(_container, LISTST01Table).ISREADONLYColumn)
        End Get
        Set(value As Short)
          Me.Set(Of Short)(CType(_container, LISTST01Table).ISREADONLYColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' ORDERDIRECTION is a free String, and nothing here checks it against ORDERMODE or
      ''' ORDEREXPRESSION.
      ''' </summary>
      Public Property ORDERDIRECTION As String
        Get
          Return Me.Get(Of String)(CType(_container, LISTST01Table).ORDERDIRECTIONColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(_container, LISTST01Table).ORDERDIRECTIONColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Reading this property can change data. When no LFLDPKEY row references this row's PKEY, a
      ''' new child row is created and added, so even a plain read of LFLDPKEY or LFLDPKEY_DESC can
      ''' leave an added row behind.
      ''' </summary>
      Public ReadOnly Property LFLDPKEY_Row() As LFLDPKEYTable.LFLDPKEYRow
        Get
          ' The name has to match the one LFLDPKEYTable's constructor passes to MyBase.New.
          Dim tableLFLDPKEY As LFLDPKEYTable = Me.GetSafeChildTableProperties("LFLDPKEY")
          ' The lookup uses the REFPKEY index with this row's PKEY as the key. This is the link
          ' that the "LISTST01_LFLDPKEY" relation in the table constructor declares.
          Dim peersLFLDPKEY As ModelRowCollection = tableLFLDPKEY.IndexContainer.GetIndex(tableLFLDPKEY.REFPKEYColumn).Rows(Me.PKEY)

          ' Count is an Integer used as a condition, so any non-zero count counts as True. With
          ' two or more matching child rows, only the first one found by the index is used and the
          ' rest are ignored.
          If peersLFLDPKEY.Count Then
            ' The cast assumes the row found is an LFLDPKEYRow. This holds for rows made through
            ' LFLDPKEYTable.NewRow.
            Return CType(peersLFLDPKEY(0), LFLDPKEYTable.LFLDPKEYRow)
          Else
            ' NewRow runs InitRow, which puts the RowIdentifier into PKEY. The next statement
            ' replaces that value.
            Dim result As LFLDPKEYTable.LFLDPKEYRow = CType(tableLFLDPKEY.NewRow(), LFLDPKEYTable.LFLDPKEYRow)
            ' This overwrites the RowIdentifier that InitRow put into PKEY with a fresh Guid in
            ' "N" format, which is 32 hex digits with no hyphens or braces.
            result.PKEY = System.Guid.NewGuid().ToString("N")
            ' REFPKEY is set before AddRow so the row joins the table already linked to this
            ' parent. The next read then finds it through the REFPKEY index instead of creating a
            ' second row.
            result.REFPKEY = Me.PKEY
            ' By the time AddRow runs, PKEY holds the Guid and REFPKEY holds the parent key, so
            ' the row enters the table with both keys already set.
            tableLFLDPKEY.AddRow(result)
            Return result
          End If
        End Get
      End Property

      ''' <summary>
      ''' The key of the attached LFLDPKEY row, stored in its VALUEDB column. Both the getter and
      ''' the setter go through LFLDPKEY_Row, so either one creates the child row when it is
      ''' missing.
      ''' </summary>
      Public Property LFLDPKEY As String
        Get
          ' On a row without a child, this read adds one and returns its VALUEDB, whose column
          ' default is Nothing. Example: a fresh LISTST01 row gives Nothing here, and the LFLDPKEY
          ' table gains one row.
          Return Me.LFLDPKEY_Row.VALUEDB
        End Get
        Set(value As String)
          ' With evaluates Me.LFLDPKEY_Row once, so every assignment in the block goes to the same
          ' child row, and a missing child is created at most once per set.
          With Me.LFLDPKEY_Row
            ' Nothing below runs when the new value matches the stored VALUEDB. Assigning the same
            ' key again therefore keeps VALUE1 to VALUE8 intact.
            If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
              ' Both VALUEDB and VALUE end up holding value, including when value is Nothing.
              ' Example: if Compare.String treats Nothing and "A7" as different, setting Nothing
              ' on a row keyed "A7" leaves VALUEDB and VALUE as Nothing and clears VALUE1 to
              ' VALUE8.
              .VALUEDB = value
              ' VALUE is set equal to the raw key, so LFLDPKEY_DESC returns the key itself until
              ' something else writes a description. For example, assigning "A7" leaves VALUEDB =
              ' "A7", VALUE = "A7" and VALUE1 to VALUE8 = Nothing.
              .VALUE = value

              ' Changing the key resets every dependent value: VALUE1 to VALUE7 carry the
              ' ColFunction tags PARAM, COL, TABSEL, WIDTH, CAPT, DESCLFLDPKEY and DESCLFLDTABSEL,
              ' and VALUE8 is cleared as well. VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM are
              ' left as they are.
              .VALUE1 = Nothing
              .VALUE2 = Nothing
              .VALUE3 = Nothing

              ' The blank lines that split the eight assignments into groups have no effect; all
              ' of them run in sequence inside the same If.
              .VALUE4 = Nothing
              .VALUE5 = Nothing
              .VALUE6 = Nothing

              .VALUE7 = Nothing
              .VALUE8 = Nothing
            End If
          End With
        End Set
      End Property
      ''' <summary>
      ''' Read-only. It returns VALUE of the child row, which the LFLDPKEY setter fills with the key
      ''' itself.
      ''' </summary>
      Public ReadOnly Property LFLDPKEY_DESC As String
        Get
          ' On a child that a read has just created, VALUE is Nothing, so the description stays
          ' Nothing until LFLDPKEY is set.
          Return Me.LFLDPKEY_Row.VALUE
        End Get
      End Property
#End Region
    End Class
#End Region
  End Class

  ''' <summary>
  ''' The child table of LISTST01Table. Its rows link to their parent by REFPKEY = parent PKEY.
  ''' LISTST01Row uses only the first matching row and creates one when none exists.
  ''' </summary>
  Public Class LFLDPKEYTable
    Inherits ObroFen.Data.Specialized.ModelTable

#Region "Column Variables"
    ''' <summary>
    ''' PKEY, REFPKEY and IDX are the child columns that LISTST01View does not map. The other
    ''' thirteen appear there with the LFLDPKEY_ prefix.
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
    Public ReadOnly VALUE2Column As ModelColumn(Of String)
    Public ReadOnly VALUE3Column As ModelColumn(Of String)
    Public ReadOnly VALUE4Column As ModelColumn(Of String)
    Public ReadOnly VALUE5Column As ModelColumn(Of String)
    Public ReadOnly VALUE6Column As ModelColumn(Of String)
    Public ReadOnly VALUE7Column As ModelColumn(Of String)
    Public ReadOnly VALUE8Column As ModelColumn(Of String)
#End Region

#Region "Construction"
    Protected Sub New()
      ' This constructor passes no parent table. Clone uses it, so a cloned LFLDPKEYTable starts
      ' without a parent table.
      MyBase.New("LFLDPKEY")
      Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
      Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
      Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
      Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
      Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
      Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
      Me.VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
      Me.VALUE2Column = New ModelColumn(Of String)("VALUE2", Nothing)
      Me.VALUE3Column = New ModelColumn(Of String)("VALUE3", Nothing)
      Me.VALUE4Column = New ModelColumn(Of String)("VALUE4", Nothing)
      Me.VALUE5Column = New ModelColumn(Of String)("VALUE5", Nothing)
      Me.VALUE6Column = New ModelColumn(Of String)("VALUE6", Nothing)
      Me.VALUE7Column = New ModelColumn(Of String)("VALUE7", Nothing)
      Me.VALUE8Column = New ModelColumn(Of String)("VALUE8", Nothing)
      ' AddColumns runs before InitClass, as in LISTST01Table, so the ColFunction tags are already
      ' on VALUE1 to VALUE7 when InitClass runs.
      AddColumns()
      InitClass()
    End Sub

    ''' <summary>
    ''' This table builds no child tables and declares no relation of its own.
    ''' </summary>
    Public Sub New(parentTable As LISTST01Table)
      ' The name "LFLDPKEY" matches the one LISTST01Table uses in CreateRelation and in
      ' GetSafeChildTableProperties.
      MyBase.New("LFLDPKEY", parentTable)
      ' This is the same column list as the parameterless constructor and must stay identical to
      ' it. There is no relation here, because the parent LISTST01Table creates LISTST01_LFLDPKEY.
      Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
      Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
      Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
      Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
      Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
      Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
      Me.VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
      Me.VALUE2Column = New ModelColumn(Of String)("VALUE2", Nothing)
      Me.VALUE3Column = New ModelColumn(Of String)("VALUE3", Nothing)
      Me.VALUE4Column = New ModelColumn(Of String)("VALUE4", Nothing)
      Me.VALUE5Column = New ModelColumn(Of String)("VALUE5", Nothing)
      Me.VALUE6Column = New ModelColumn(Of String)("VALUE6", Nothing)
      Me.VALUE7Column = New ModelColumn(Of String)("VALUE7", Nothing)
      Me.VALUE8Column = New ModelColumn(Of String)("VALUE8", Nothing)
      AddColumns()
      InitClass()
    End Sub

    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      ' Clone builds through the parameterless constructor, which also calls AddColumns, so the
      ' copy starts with the same ColFunction tags.
      Return InitClone(New LFLDPKEYTable)
    End Function

    Protected Sub AddColumns()
      ' Unlike LISTST01Table, the column order here matches the order of the field declarations
      ' above.
      Columns.Add(PKEYColumn)
      Columns.Add(REFPKEYColumn)
      ' IDX defaults to 0, and no code in this file writes it, so a child row created by
      ' LFLDPKEY_Row is left with that default here.
      Columns.Add(IDXColumn)
      Columns.Add(VALUEColumn)
      Columns.Add(VALUEFICColumn)
      Columns.Add(VALUEQMODEColumn)
      Columns.Add(VALUEINFOCONDPARAMColumn)
      Columns.Add(VALUEDBColumn)
      Columns.Add(VALUE1Column)
      ' The ColFunction tags name the role of each VALUEn column. Renaming a tag or moving it to
      ' another column changes which column a lookup by that tag finds.
      VALUE1Column.ExtendedProperties("ColFunction") = "PARAM"

      Columns.Add(VALUE2Column)
      VALUE2Column.ExtendedProperties("ColFunction") = "COL"
      Columns.Add(VALUE3Column)
      VALUE3Column.ExtendedProperties("ColFunction") = "TABSEL"
      Columns.Add(VALUE4Column)
      ' Example of the tag mapping: WIDTH leads to VALUE4 and CAPT to VALUE5. After a key change
      ' through LISTST01Row.LFLDPKEY, both hold Nothing.
      VALUE4Column.ExtendedProperties("ColFunction") = "WIDTH"
      Columns.Add(VALUE5Column)
      VALUE5Column.ExtendedProperties("ColFunction") = "CAPT"
      Columns.Add(VALUE6Column)
      VALUE6Column.ExtendedProperties("ColFunction") = "DESCLFLDPKEY"
      Columns.Add(VALUE7Column)
      VALUE7Column.ExtendedProperties("ColFunction") = "DESCLFLDTABSEL"
      ' VALUE8 is the only VALUEn column without a ColFunction tag, so no lookup by tag can reach
      ' it. The LFLDPKEY setter still clears it together with the others.
      Columns.Add(VALUE8Column)
    End Sub
#End Region

#Region "Row"
    Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      ' As in LISTST01Table, PKEY is pre-filled from RowIdentifier, and LFLDPKEY_Row replaces it
      ' with a Guid afterwards.
      result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function
    Public Overrides Function NewRow() As ModelRowBase
      ' The returned row has its PKEY set by InitRow. The cast in LISTST01Row.LFLDPKEY_Row relies
      ' on this row type.
      Return InitRow(New LFLDPKEYRow(Me))
    End Function
    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(LFLDPKEYRow)
      End Get
    End Property
    Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
      Get
        Return CType(2, PatConstants.enumTableKind)
      End Get
    End Property
    ''' <summary>
    ''' A typed row over LFLDPKEYTable. VALUEDB holds the key and VALUE holds its display text,
    ''' which are set together by LISTST01Row.LFLDPKEY.
    ''' </summary>
    Public Class LFLDPKEYRow
      Inherits ObroFen.Data.ModelRow

      Public Sub New(table As LFLDPKEYTable)
        MyBase.New(table)
      End Sub

#Region "Properites"
      Public Property PKEY As String
        Get
          ' Two key formats can meet in this column: the Guid written by LFLDPKEY_Row, and the
          ' RowIdentifier on rows made through NewRow alone. Code should not assume one format.
          Return Me.Get(Of String)(CType(_container, LFLDPKEYTable).PKEYColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(_container, LFLDPKEYTable).PKEYColumn, value)
        End Set
      End Property
      Public Property REFPKEY As String
        Get
          ' This is the column that the REFPKEY index in LFLDPKEY_Row searches. A child whose
          ' REFPKEY matches no LISTST01 PKEY is not returned by that lookup.
          Return Me.Get(Of String)(CType(_container, LFLDPKEYTable).REFPKEYColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(_container, LFLDPKEYTable).REFPKEYColumn, value)
        End Set
      End Property
      Public Property IDX As Integer
        Get
          Return Me.Get(Of Integer)(CType(_container, LFLDPKEYTable).IDXColumn)
        End Get
        Set(value As Integer)
          Me.Set(Of Integer)(CType(_container, LFLDPKEYTable).IDXColumn, value)
        End Set
      End Property
      Public Property VALUE As String
        Get
          ' The LFLDPKEY setter sets VALUE equal to VALUEDB. Any other description must be written
          ' after that setter has run, or the next key change overwrites it.
          Return Me.Get(Of String)(CType(_container, LFLDPKEYTable).VALUEColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(_container, LFLDPKEYTable).VALUEColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' The LFLDPKEY setter does not touch VALUEFIC, so it can still hold a value from before a
      ''' key change.
      ''' </summary>
      Public Property VALUEFIC As String
        Get
          Return Me.Get(Of String)(CType(_container, LFLDPKEYTable).VALUEFICColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(_container, LFLDPKEYTable).VALUEFICColumn, value)
        End Set
      End Property
      Public Property VALUEQMODE As String
        Get
          Return Me.Get(Of String)(CType(_container, LFLDPKEYTable).VALUEQMODEColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(_container, LFLDPKEYTable).VALUEQMODEColumn, value)
        End Set
      End Property
      Public Property VALUEINFOCONDPARAM As String
        Get
          Return Me.Get(Of String)(CType(_container, LFLDPKEYTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(_container, LFLDPKEYTable).VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property
      Public Property VALUEDB As String
        Get
          ' The LFLDPKEY setter compares VALUEDB against the incoming value before any write. Only
          ' a different value leads to the reset of VALUE and VALUE1 to VALUE8.
          Return Me.Get(Of String)(CType(_container, LFLDPKEYTable).VALUEDBColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(_container, LFLDPKEYTable).VALUEDBColumn, value)
        End Set
      End Property
      Public Property VALUE1 As String
        Get
          ' VALUE1 is the column tagged PARAM. Apart from the LFLDPKEY setter, which clears it, no
          ' code in this file writes it.
          Return Me.Get(Of String)(CType(_container, LFLDPKEYTable).VALUE1Column)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(_container, LFLDPKEYTable).VALUE1Column, value)
        End Set
      End Property
      Public Property VALUE2 As String
        Get
          Return Me.Get(Of String)(CType(_container, LFLDPKEYTable).VALUE2Column)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(_container, LFLDPKEYTable).VALUE2Column, value)
        End Set
      End Property
      Public Property VALUE3 As String
        Get
          Return Me.Get(Of String)(CType(_container, LFLDPKEYTable).VALUE3Column)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(_container, LFLDPKEYTable).VALUE3Column, value)
        End Set
      End Property
      Public Property VALUE4 As String
        Get
          Return Me.Get(Of String)(CType(_container, LFLDPKEYTable).VALUE4Column)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(_container, LFLDPKEYTable).VALUE4Column, value)
        End Set
      End Property
      Public Property VALUE5 As String
        Get
          Return Me.Get(Of String)(CType(_container, LFLDPKEYTable).VALUE5Column)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(_container, LFLDPKEYTable).VALUE5Column, value)
        End Set
      End Property
      Public Property VALUE6 As String
        Get
          Return Me.Get(Of String)(CType(_container, LFLDPKEYTable).VALUE6Column)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(_container, LFLDPKEYTable).VALUE6Column, value)
        End Set
      End Property
      Public Property VALUE7 As String
        Get
          Return Me.Get(Of String)(CType(_container, LFLDPKEYTable).VALUE7Column)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(_container, LFLDPKEYTable).VALUE7Column, value)
        End Set
      End Property
      Public Property VALUE8 As String
        Get
          ' VALUE8 has no ColFunction tag. From the LISTST01 side it is reached only through this
          ' property on the child row or through the view's LFLDPKEY_VALUE8.
          Return Me.Get(Of String)(CType(_container, LFLDPKEYTable).VALUE8Column)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(_container, LFLDPKEYTable).VALUE8Column, value)
        End Set
      End Property
#End Region
    End Class
#End Region
  End Class

End Class
End Namespace
