Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.PropertyHelper
Imports PatConstants
Imports System.ComponentModel
Imports ObroFen.Collections
Imports ObroFen.Common
Imports ObroFen.Data.Specialized

Namespace BaseTypes.PS.QUVI
   Partial Public Class QUVIView
      Inherits ObroFen.Data.Specialized.ModelView

      ''' <summary>
      ''' These fields stay Nothing until CreateColumns runs. The properties below return them
      ''' without further checks.
      ''' </summary>
      Protected _QUVI_BEZEICHNUNGColumn As ModelColumn(Of String, String)
      ''' <summary>
      ''' COPYMODE and DOMAINRESTRICTION are the only two of the thirty-four view column fields
      ''' typed ModelColumn(Of Integer, Integer); every other field wraps a String column.
      ''' QUVIRowView declares QUVI_COPYMODE and QUVI_DOMAINRESTRICTION As Integer to match.
      ''' Changing the type of either field therefore also means changing that row view property and
      ''' the column of the same name in QUVITable, or the Get and Set calls in QUVIRowView no
      ''' longer line up with the column they receive.
      ''' </summary>
      Protected _QUVI_COPYMODEColumn As ModelColumn(Of Integer, Integer)
      Protected _QUVI_DOMAINRESTRICTIONColumn As ModelColumn(Of Integer, Integer)
      ''' <summary>
      ''' PKEY is the one root value that other tables depend on. QUVIRow looks up every child by it
      ''' in the child's REFPKEY index, and all eight CreateRelation calls in QUVITable use the PKEY
      ''' column as their parent side. The view still exposes it as an ordinary writable column
      ''' through QUVIRowView.QUVI_PKEY, with no extra handling in this class.
      ''' </summary>
      Protected _QUVI_PKEYColumn As ModelColumn(Of String, String)
      ''' <summary>
      ''' CONTEXT contributes five view columns: VALUE, VALUEDB, VALUEFIC, VALUEINFOCONDPARAM and
      ''' VALUEQMODE. CONTEXTTable also has PKEY, REFPKEY and IDX, which get no field here, so the
      ''' flattened view shows neither the child's own key nor its link to the QUVI row. LISTID
      ''' below contributes the same five names.
      ''' </summary>
      Protected _CONTEXT_VALUEColumn As ModelColumn(Of String, String)
      Protected _CONTEXT_VALUEDBColumn As ModelColumn(Of String, String)
      Protected _CONTEXT_VALUEFICColumn As ModelColumn(Of String, String)
      Protected _CONTEXT_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Protected _CONTEXT_VALUEQMODEColumn As ModelColumn(Of String, String)
      ''' <summary>
      ''' ENDACTIVITY contributes ten fields: the five it shares with CONTEXT plus VALUE1 to VALUE5.
      ''' The table columns they wrap belong to ENDACTIVITYView.ENDACTIVITYTable rather than to a
      ''' class nested here. Renaming a column property there breaks the matching line in
      ''' CreateColumns at compile time, not at run time.
      ''' </summary>
      Protected _ENDACTIVITY_VALUEColumn As ModelColumn(Of String, String)
      Protected _ENDACTIVITY_VALUE1Column As ModelColumn(Of String, String)
      Protected _ENDACTIVITY_VALUE2Column As ModelColumn(Of String, String)
      Protected _ENDACTIVITY_VALUE3Column As ModelColumn(Of String, String)
      Protected _ENDACTIVITY_VALUE4Column As ModelColumn(Of String, String)
      Protected _ENDACTIVITY_VALUE5Column As ModelColumn(Of String, String)
      Protected _ENDACTIVITY_VALUEDBColumn As ModelColumn(Of String, String)
      Protected _ENDACTIVITY_VALUEFICColumn As ModelColumn(Of String, String)
      Protected _ENDACTIVITY_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Protected _ENDACTIVITY_VALUEQMODEColumn As ModelColumn(Of String, String)
      ''' <summary>
      ''' LISTID's five fields follow CONTEXT's five in name, type and order. Both wrap tables
      ''' nested in QUVIView, so changes to either layout stay inside this class.
      ''' </summary>
      Protected _LISTID_VALUEColumn As ModelColumn(Of String, String)
      Protected _LISTID_VALUEDBColumn As ModelColumn(Of String, String)
      Protected _LISTID_VALUEFICColumn As ModelColumn(Of String, String)
      Protected _LISTID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Protected _LISTID_VALUEQMODEColumn As ModelColumn(Of String, String)
      ''' <summary>
      ''' STARTACTIVITY's ten fields mirror ENDACTIVITY's ten, with column types taken from
      ''' STARTACTIVITYView.STARTACTIVITYTable. They are the last fields CreateColumns fills. If
      ''' anything in CreateColumns throws before the end, these are among the fields left Nothing.
      ''' </summary>
      Protected _STARTACTIVITY_VALUEColumn As ModelColumn(Of String, String)
      Protected _STARTACTIVITY_VALUE1Column As ModelColumn(Of String, String)
      Protected _STARTACTIVITY_VALUE2Column As ModelColumn(Of String, String)
      Protected _STARTACTIVITY_VALUE3Column As ModelColumn(Of String, String)
      Protected _STARTACTIVITY_VALUE4Column As ModelColumn(Of String, String)
      Protected _STARTACTIVITY_VALUE5Column As ModelColumn(Of String, String)
      Protected _STARTACTIVITY_VALUEDBColumn As ModelColumn(Of String, String)
      Protected _STARTACTIVITY_VALUEFICColumn As ModelColumn(Of String, String)
      Protected _STARTACTIVITY_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Protected _STARTACTIVITY_VALUEQMODEColumn As ModelColumn(Of String, String)

      ''' <summary>
      ''' Each call builds a new QUVITable on the document, so two views created this way do not
      ''' share a table.
      ''' </summary>
      Public Sub New(ByVal document As QUVIDocument)
         ' The QUVITable argument is evaluated before the chained constructor runs, so the table's
         ' own constructor has already finished. By then its columns are added, its eight child
         ' tables are created and its eight relations are in place. Only then does the QUVITable
         ' overload below hand that finished table to the base class.
         MyClass.New(New QUVITable(document))
      End Sub

      Public Sub New(ByVal mt As QUVITable)
         ' The literal "QUVI" passed to the base here also appears as the name QUVITable gives
         ' itself and as the key CreateColumns reads from Tables. A rename has to touch all three
         ' places.
         MyBase.New("QUVI", mt)
      End Sub

      ''' <summary>
      ''' Builds the view below a parent row through a relation. The overload below accepts the
      ''' table row instead of the view row.
      ''' </summary>
      Public Sub New(ByVal parentRow As QUVIRowView, ByVal relation As ModelRelation)
         ' Both parent-row overloads pass "QUVI" and the relation to the base unchanged. They
         ' differ only in the parent row's type, a QUVIRowView here and a QUVITable.QUVIRow below.
         ' Neither builds a QUVITable of its own, unlike the document overload above.
         MyBase.New("QUVI", parentRow, relation)
      End Sub

      Public Sub New(ByVal parentRow As QUVITable.QUVIRow, ByVal relation As ModelRelation)
         MyBase.New("QUVI", parentRow, relation)
      End Sub

      ''' <summary>
      ''' The columns are added in a fixed order. The four QUVI columns come first, then the blocks
      ''' for CONTEXT, ENDACTIVITY, LISTID and STARTACTIVITY, sorted by table and, within each
      ''' block, by column name, so VALUE1 to VALUE5 sit between VALUE and VALUEDB. Counting from
      ''' the first Add, that makes thirty-four columns, and STARTACTIVITY_VALUEQMODE is added last.
      ''' The QUVI block runs BEZEICHNUNG, COPYMODE, DOMAINRESTRICTION, PKEY, whereas QUVITable adds
      ''' PKEY first. Code that reads view columns by position depends on this order.
      ''' </summary>
      Protected Overrides Sub CreateColumns()
         ' Tables must hold all five names with these exact types. A table of another type makes
         ' DirectCast throw, and a Nothing entry fails at the first column access below.
         Dim QUVI As QUVITable = DirectCast(Tables("QUVI"), QUVITable)
         ' CONTEXT and LISTID use the table classes nested in this class, while ENDACTIVITY and
         ' STARTACTIVITY use those of their own views. USERDATAENIDBER, USERDATZUIDBER, QUVIST01
         ' and QUVIST02 are not flattened into this view.
         Dim CONTEXT As QUVIView.CONTEXTTable = DirectCast(Tables("CONTEXT"), QUVIView.CONTEXTTable)
         ' The cast names the same type that QUVITable.CreateChildTables constructs for
         ' ENDACTIVITY. DirectCast accepts that type or a type derived from it, and throws
         ' InvalidCastException for anything else.
         Dim ENDACTIVITY As ENDACTIVITYView.ENDACTIVITYTable = DirectCast(Tables("ENDACTIVITY"), ENDACTIVITYView.ENDACTIVITYTable)
         ' LISTID, like CONTEXT, is cast to the class nested in QUVIView. That is the same type
         ' CreateChildTables constructs with New LISTIDTable(Me).
         Dim LISTID As QUVIView.LISTIDTable = DirectCast(Tables("LISTID"), QUVIView.LISTIDTable)
         ' All four casts run before the first column is created. A table of the wrong type
         ' therefore stops CreateColumns before any field below is assigned, and no view column
         ' exists at all.
         Dim STARTACTIVITY As STARTACTIVITYView.STARTACTIVITYTable = DirectCast(Tables("STARTACTIVITY"), STARTACTIVITYView.STARTACTIVITYTable)

         ' Each view column is named table_column and wraps one table column. QUVIRowView reads
         ' and writes only through these fields, so each name string and its field must stay
         ' paired.
         _QUVI_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("QUVI_BEZEICHNUNG", QUVI.BEZEICHNUNGColumn)
         ' The view column name QUVI_BEZEICHNUNG differs from the table column name BEZEICHNUNG;
         ' only the DisplayName on QUVIRowView.QUVI_BEZEICHNUNG brings the bare name back for
         ' display. The table column is passed as the field object QUVI.BEZEICHNUNGColumn, not
         ' looked up by its name string. Changing the string given to that table column therefore
         ' leaves this link intact.
         Columns.Add(_QUVI_BEZEICHNUNGColumn)

         ' The 0 mirrors the 0 given to QUVITable.COPYMODEColumn. Keep the two equal if either
         ' changes.
         _QUVI_COPYMODEColumn = New ModelColumn(Of Integer, Integer)("QUVI_COPYMODE", QUVI.COPYMODEColumn, , 0)
         ' The third constructor argument is left empty, so Visual Basic passes that optional
         ' parameter's declared default. Only the two Integer columns use this four-argument form;
         ' every String column is built with name and table column alone.
         Columns.Add(_QUVI_COPYMODEColumn)

         ' The 0 mirrors the 0 given to QUVITable.DOMAINRESTRICTIONColumn. Keep the two equal.
         _QUVI_DOMAINRESTRICTIONColumn = New ModelColumn(Of Integer, Integer)("QUVI_DOMAINRESTRICTION", QUVI.DOMAINRESTRICTIONColumn, , 0)
         ' After this Add the QUVI block is complete except for PKEY, which, unlike in the table,
         ' is added last of the four.
         Columns.Add(_QUVI_DOMAINRESTRICTIONColumn)

         ' The view's PKEY column is built like the String columns around it. It gets no IsPKey
         ' setting, unlike QUVITable.PKEYColumn, and no fourth argument, so nothing in this line
         ' marks it as a key at view level.
         _QUVI_PKEYColumn = New ModelColumn(Of String, String)("QUVI_PKEY", QUVI.PKEYColumn)
         Columns.Add(_QUVI_PKEYColumn)

         ' CONTEXT_VALUE wraps VALUE, the display text, and CONTEXT_VALUEDB wraps VALUEDB, the
         ' stored value. QUVIRowView labels them CONTEXT_DESC and CONTEXT.
         _CONTEXT_VALUEColumn = New ModelColumn(Of String, String)("CONTEXT_VALUE", CONTEXT.VALUEColumn)
         Columns.Add(_CONTEXT_VALUEColumn)

         ' CONTEXT_VALUEDB is the second column of its block. In CONTEXTTable.AddColumns, by
         ' contrast, VALUEDB is added last. The view orders the block by name, while the table
         ' keeps its own declaration order.
         _CONTEXT_VALUEDBColumn = New ModelColumn(Of String, String)("CONTEXT_VALUEDB", CONTEXT.VALUEDBColumn)
         Columns.Add(_CONTEXT_VALUEDBColumn)

         ' VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE have no accessor in QUVIRow. They are
         ' reachable through this view's columns and through the CONTEXTRow properties of the same
         ' names.
         _CONTEXT_VALUEFICColumn = New ModelColumn(Of String, String)("CONTEXT_VALUEFIC", CONTEXT.VALUEFICColumn)
         Columns.Add(_CONTEXT_VALUEFICColumn)

         _CONTEXT_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("CONTEXT_VALUEINFOCONDPARAM", CONTEXT.VALUEINFOCONDPARAMColumn)
         Columns.Add(_CONTEXT_VALUEINFOCONDPARAMColumn)

         _CONTEXT_VALUEQMODEColumn = New ModelColumn(Of String, String)("CONTEXT_VALUEQMODE", CONTEXT.VALUEQMODEColumn)
         Columns.Add(_CONTEXT_VALUEQMODEColumn)

         ' Beyond the five columns that CONTEXT and LISTID also have, ENDACTIVITY contributes
         ' VALUE1 to VALUE5. STARTACTIVITY below has the same shape.
         _ENDACTIVITY_VALUEColumn = New ModelColumn(Of String, String)("ENDACTIVITY_VALUE", ENDACTIVITY.VALUEColumn)
         Columns.Add(_ENDACTIVITY_VALUEColumn)

         ' VALUE1 to VALUE5 occur only in the ENDACTIVITY and STARTACTIVITY blocks. Counting from
         ' the first Add in this method, ENDACTIVITY_VALUE1 is the eleventh column added and
         ' ENDACTIVITY_VALUE5 the fifteenth.
         _ENDACTIVITY_VALUE1Column = New ModelColumn(Of String, String)("ENDACTIVITY_VALUE1", ENDACTIVITY.VALUE1Column)
         Columns.Add(_ENDACTIVITY_VALUE1Column)

         _ENDACTIVITY_VALUE2Column = New ModelColumn(Of String, String)("ENDACTIVITY_VALUE2", ENDACTIVITY.VALUE2Column)
         Columns.Add(_ENDACTIVITY_VALUE2Column)

         _ENDACTIVITY_VALUE3Column = New ModelColumn(Of String, String)("ENDACTIVITY_VALUE3", ENDACTIVITY.VALUE3Column)
         Columns.Add(_ENDACTIVITY_VALUE3Column)

         _ENDACTIVITY_VALUE4Column = New ModelColumn(Of String, String)("ENDACTIVITY_VALUE4", ENDACTIVITY.VALUE4Column)
         Columns.Add(_ENDACTIVITY_VALUE4Column)

         _ENDACTIVITY_VALUE5Column = New ModelColumn(Of String, String)("ENDACTIVITY_VALUE5", ENDACTIVITY.VALUE5Column)
         Columns.Add(_ENDACTIVITY_VALUE5Column)

         ' ENDACTIVITY_VALUEDB is the sixteenth column added, and QUVIRowView labels it
         ' ENDACTIVITY. Its display partner ENDACTIVITY_VALUE was added six places earlier,
         ' because VALUE1 to VALUE5 sort between the two names.
         _ENDACTIVITY_VALUEDBColumn = New ModelColumn(Of String, String)("ENDACTIVITY_VALUEDB", ENDACTIVITY.VALUEDBColumn)
         Columns.Add(_ENDACTIVITY_VALUEDBColumn)

         _ENDACTIVITY_VALUEFICColumn = New ModelColumn(Of String, String)("ENDACTIVITY_VALUEFIC", ENDACTIVITY.VALUEFICColumn)
         Columns.Add(_ENDACTIVITY_VALUEFICColumn)

         _ENDACTIVITY_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ENDACTIVITY_VALUEINFOCONDPARAM", ENDACTIVITY.VALUEINFOCONDPARAMColumn)
         Columns.Add(_ENDACTIVITY_VALUEINFOCONDPARAMColumn)

         _ENDACTIVITY_VALUEQMODEColumn = New ModelColumn(Of String, String)("ENDACTIVITY_VALUEQMODE", ENDACTIVITY.VALUEQMODEColumn)
         Columns.Add(_ENDACTIVITY_VALUEQMODEColumn)

         ' The LISTID block repeats CONTEXT's five names in the same order and takes columns
         ' twenty to twenty-four when counted from the first Add.
         _LISTID_VALUEColumn = New ModelColumn(Of String, String)("LISTID_VALUE", LISTID.VALUEColumn)
         Columns.Add(_LISTID_VALUEColumn)

         _LISTID_VALUEDBColumn = New ModelColumn(Of String, String)("LISTID_VALUEDB", LISTID.VALUEDBColumn)
         Columns.Add(_LISTID_VALUEDBColumn)

         _LISTID_VALUEFICColumn = New ModelColumn(Of String, String)("LISTID_VALUEFIC", LISTID.VALUEFICColumn)
         Columns.Add(_LISTID_VALUEFICColumn)

         _LISTID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("LISTID_VALUEINFOCONDPARAM", LISTID.VALUEINFOCONDPARAMColumn)
         Columns.Add(_LISTID_VALUEINFOCONDPARAMColumn)

         _LISTID_VALUEQMODEColumn = New ModelColumn(Of String, String)("LISTID_VALUEQMODE", LISTID.VALUEQMODEColumn)
         Columns.Add(_LISTID_VALUEQMODEColumn)

         ' STARTACTIVITY starts at the twenty-fifth column added. It takes the same ten names as
         ' ENDACTIVITY, in the same order, and ends with the thirty-fourth.
         _STARTACTIVITY_VALUEColumn = New ModelColumn(Of String, String)("STARTACTIVITY_VALUE", STARTACTIVITY.VALUEColumn)
         Columns.Add(_STARTACTIVITY_VALUEColumn)

         _STARTACTIVITY_VALUE1Column = New ModelColumn(Of String, String)("STARTACTIVITY_VALUE1", STARTACTIVITY.VALUE1Column)
         Columns.Add(_STARTACTIVITY_VALUE1Column)

         _STARTACTIVITY_VALUE2Column = New ModelColumn(Of String, String)("STARTACTIVITY_VALUE2", STARTACTIVITY.VALUE2Column)
         Columns.Add(_STARTACTIVITY_VALUE2Column)

         _STARTACTIVITY_VALUE3Column = New ModelColumn(Of String, String)("STARTACTIVITY_VALUE3", STARTACTIVITY.VALUE3Column)
         Columns.Add(_STARTACTIVITY_VALUE3Column)

         _STARTACTIVITY_VALUE4Column = New ModelColumn(Of String, String)("STARTACTIVITY_VALUE4", STARTACTIVITY.VALUE4Column)
         Columns.Add(_STARTACTIVITY_VALUE4Column)

         _STARTACTIVITY_VALUE5Column = New ModelColumn(Of String, String)("STARTACTIVITY_VALUE5", STARTACTIVITY.VALUE5Column)
         Columns.Add(_STARTACTIVITY_VALUE5Column)

         ' STARTACTIVITY_VALUEDB is the column that QUVIRowView labels STARTACTIVITY. QUVIRow has
         ' no string property of that name; it reaches STARTACTIVITY rows only by position,
         ' through STARTACTIVITY_Row and STARTACTIVITY_Rows.
         _STARTACTIVITY_VALUEDBColumn = New ModelColumn(Of String, String)("STARTACTIVITY_VALUEDB", STARTACTIVITY.VALUEDBColumn)
         Columns.Add(_STARTACTIVITY_VALUEDBColumn)

         _STARTACTIVITY_VALUEFICColumn = New ModelColumn(Of String, String)("STARTACTIVITY_VALUEFIC", STARTACTIVITY.VALUEFICColumn)
         Columns.Add(_STARTACTIVITY_VALUEFICColumn)

         _STARTACTIVITY_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("STARTACTIVITY_VALUEINFOCONDPARAM", STARTACTIVITY.VALUEINFOCONDPARAMColumn)
         Columns.Add(_STARTACTIVITY_VALUEINFOCONDPARAMColumn)

         _STARTACTIVITY_VALUEQMODEColumn = New ModelColumn(Of String, String)("STARTACTIVITY_VALUEQMODE", STARTACTIVITY.VALUEQMODEColumn)
         ' Once this last Add has run, every field behind the properties below holds a column,
         ' provided no cast or Add above threw.
         Columns.Add(_STARTACTIVITY_VALUEQMODEColumn)
      End Sub

      ''' <summary>
      ''' Each of the thirty-four properties returns its field and nothing else. None looks a column
      ''' up by name, so changing a name string in CreateColumns does not affect them, while
      ''' QUVIRowView reaches them by property name.
      ''' </summary>
      Public ReadOnly Property QUVI_BEZEICHNUNGColumn As ModelColumn(Of String, String)
         Get
            Return _QUVI_BEZEICHNUNGColumn
         End Get
      End Property

      ''' <summary>
      ''' QUVIRowView.QUVI_COPYMODE hands this Integer column to Get and Set. Its type arguments and
      ''' that property's type have to change together.
      ''' </summary>
      Public ReadOnly Property QUVI_COPYMODEColumn As ModelColumn(Of Integer, Integer)
         Get
            Return _QUVI_COPYMODEColumn
         End Get
      End Property

      Public ReadOnly Property QUVI_DOMAINRESTRICTIONColumn As ModelColumn(Of Integer, Integer)
         Get
            Return _QUVI_DOMAINRESTRICTIONColumn
         End Get
      End Property

      ''' <summary>
      ''' QUVIRowView.QUVI_PKEY reads and writes the root key through this property. It is the same
      ''' value that QUVIRow matches against REFPKEY for every child lookup.
      ''' </summary>
      Public ReadOnly Property QUVI_PKEYColumn As ModelColumn(Of String, String)
         Get
            Return _QUVI_PKEYColumn
         End Get
      End Property

      Public ReadOnly Property CONTEXT_VALUEColumn As ModelColumn(Of String, String)
         Get
            Return _CONTEXT_VALUEColumn
         End Get
      End Property

      Public ReadOnly Property CONTEXT_VALUEDBColumn As ModelColumn(Of String, String)
         Get
            Return _CONTEXT_VALUEDBColumn
         End Get
      End Property

      Public ReadOnly Property CONTEXT_VALUEFICColumn As ModelColumn(Of String, String)
         Get
            Return _CONTEXT_VALUEFICColumn
         End Get
      End Property

      Public ReadOnly Property CONTEXT_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
         Get
            Return _CONTEXT_VALUEINFOCONDPARAMColumn
         End Get
      End Property

      Public ReadOnly Property CONTEXT_VALUEQMODEColumn As ModelColumn(Of String, String)
         Get
            Return _CONTEXT_VALUEQMODEColumn
         End Get
      End Property

      Public ReadOnly Property ENDACTIVITY_VALUEColumn As ModelColumn(Of String, String)
         Get
            Return _ENDACTIVITY_VALUEColumn
         End Get
      End Property

      ''' <summary>
      ''' Each of VALUE1 to VALUE5 has its own field and property. There is no indexed access over
      ''' the five, so code that picks one by number has to branch over these properties.
      ''' </summary>
      Public ReadOnly Property ENDACTIVITY_VALUE1Column As ModelColumn(Of String, String)
         Get
            Return _ENDACTIVITY_VALUE1Column
         End Get
      End Property

      Public ReadOnly Property ENDACTIVITY_VALUE2Column As ModelColumn(Of String, String)
         Get
            Return _ENDACTIVITY_VALUE2Column
         End Get
      End Property

      Public ReadOnly Property ENDACTIVITY_VALUE3Column As ModelColumn(Of String, String)
         Get
            Return _ENDACTIVITY_VALUE3Column
         End Get
      End Property

      Public ReadOnly Property ENDACTIVITY_VALUE4Column As ModelColumn(Of String, String)
         Get
            Return _ENDACTIVITY_VALUE4Column
         End Get
      End Property

      Public ReadOnly Property ENDACTIVITY_VALUE5Column As ModelColumn(Of String, String)
         Get
            Return _ENDACTIVITY_VALUE5Column
         End Get
      End Property

      Public ReadOnly Property ENDACTIVITY_VALUEDBColumn As ModelColumn(Of String, String)
         Get
            Return _ENDACTIVITY_VALUEDBColumn
         End Get
      End Property

      Public ReadOnly Property ENDACTIVITY_VALUEFICColumn As ModelColumn(Of String, String)
         Get
            Return _ENDACTIVITY_VALUEFICColumn
         End Get
      End Property

      Public ReadOnly Property ENDACTIVITY_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
         Get
            Return _ENDACTIVITY_VALUEINFOCONDPARAMColumn
         End Get
      End Property

      Public ReadOnly Property ENDACTIVITY_VALUEQMODEColumn As ModelColumn(Of String, String)
         Get
            Return _ENDACTIVITY_VALUEQMODEColumn
         End Get
      End Property

      Public ReadOnly Property LISTID_VALUEColumn As ModelColumn(Of String, String)
         Get
            Return _LISTID_VALUEColumn
         End Get
      End Property

      Public ReadOnly Property LISTID_VALUEDBColumn As ModelColumn(Of String, String)
         Get
            Return _LISTID_VALUEDBColumn
         End Get
      End Property

      Public ReadOnly Property LISTID_VALUEFICColumn As ModelColumn(Of String, String)
         Get
            Return _LISTID_VALUEFICColumn
         End Get
      End Property

      Public ReadOnly Property LISTID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
         Get
            Return _LISTID_VALUEINFOCONDPARAMColumn
         End Get
      End Property

      Public ReadOnly Property LISTID_VALUEQMODEColumn As ModelColumn(Of String, String)
         Get
            Return _LISTID_VALUEQMODEColumn
         End Get
      End Property

      Public ReadOnly Property STARTACTIVITY_VALUEColumn As ModelColumn(Of String, String)
         Get
            Return _STARTACTIVITY_VALUEColumn
         End Get
      End Property

      Public ReadOnly Property STARTACTIVITY_VALUE1Column As ModelColumn(Of String, String)
         Get
            Return _STARTACTIVITY_VALUE1Column
         End Get
      End Property

      Public ReadOnly Property STARTACTIVITY_VALUE2Column As ModelColumn(Of String, String)
         Get
            Return _STARTACTIVITY_VALUE2Column
         End Get
      End Property

      Public ReadOnly Property STARTACTIVITY_VALUE3Column As ModelColumn(Of String, String)
         Get
            Return _STARTACTIVITY_VALUE3Column
         End Get
      End Property

      Public ReadOnly Property STARTACTIVITY_VALUE4Column As ModelColumn(Of String, String)
         Get
            Return _STARTACTIVITY_VALUE4Column
         End Get
      End Property

      Public ReadOnly Property STARTACTIVITY_VALUE5Column As ModelColumn(Of String, String)
         Get
            Return _STARTACTIVITY_VALUE5Column
         End Get
      End Property

      Public ReadOnly Property STARTACTIVITY_VALUEDBColumn As ModelColumn(Of String, String)
         Get
            Return _STARTACTIVITY_VALUEDBColumn
         End Get
      End Property

      Public ReadOnly Property STARTACTIVITY_VALUEFICColumn As ModelColumn(Of String, String)
         Get
            Return _STARTACTIVITY_VALUEFICColumn
         End Get
      End Property

      Public ReadOnly Property STARTACTIVITY_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
         Get
            Return _STARTACTIVITY_VALUEINFOCONDPARAMColumn
         End Get
      End Property

      Public ReadOnly Property STARTACTIVITY_VALUEQMODEColumn As ModelColumn(Of String, String)
         Get
            Return _STARTACTIVITY_VALUEQMODEColumn
         End Get
      End Property

      ''' <summary>
      ''' The view also registers for loading of ENDACTIVITY and STARTACTIVITY, the two tables whose
      ''' types come from ENDACTIVITYView and STARTACTIVITYView. CONTEXT and LISTID get no handler
      ''' here.
      ''' </summary>
      Protected Overrides Sub AddLoadedHandler(ByVal loadable As ObroFen.Interfaces.ILoadable)
         ' The base call receives the loadable that was passed in. The two calls below ignore that
         ' argument and register the same two tables with Me, whichever loadable this override was
         ' called for.
         MyBase.AddLoadedHandler(loadable)

         ' Both tables must implement ILoadable, or the DirectCast throws when this override runs.
         ObroFen.Data.ModelView.AddLoadedHandler(Me, DirectCast(Tables("ENDACTIVITY"), ObroFen.Interfaces.ILoadable))
         ' This is the same registration as the line above, for STARTACTIVITY. Both tables are
         ' looked up in Tables under the same names CreateColumns casts from.
         ObroFen.Data.ModelView.AddLoadedHandler(Me, DirectCast(Tables("STARTACTIVITY"), ObroFen.Interfaces.ILoadable))
      End Sub

      ''' <summary>
      ''' Every inner row handed to the view must be a QUVIRow, or the DirectCast throws.
      ''' </summary>
      Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
         ' The view passes Me as the first argument. Each QUVIRowView accessor casts its
         ' _container to QUVIView and reads through that view's column fields, so a row view needs
         ' this view type behind it.
         Return New QUVIRowView(Me, DirectCast(innerRow, QUVITable.QUVIRow))
      End Function

      ''' <summary>
      ''' RowType and NewRow both name QUVIRowView. A subclass that returned another row class from
      ''' NewRow would leave RowType reporting QUVIRowView unless it overrides this property as
      ''' well.
      ''' </summary>
      Public Overrides ReadOnly Property RowType As Type
         Get
            Return GetType(QUVIRowView)
         End Get
      End Property

      ''' <summary>
      ''' Root table of the record, one row per stored query view keyed by PKEY. Eight child tables
      ''' hang off PKEY through their REFPKEY column.
      ''' </summary>
      Public Class QUVITable
         Inherits ObroFen.Data.Specialized.ModelTable

         ''' <summary>
         ''' The four column fields are ReadOnly and assigned in both constructors before AddColumns
         ''' runs. AddColumns adds them by field, so a field left unassigned in either constructor
         ''' would reach Columns.Add as Nothing.
         ''' </summary>
         Public ReadOnly PKEYColumn As ModelColumn(Of String)
         Public ReadOnly BEZEICHNUNGColumn As ModelColumn(Of String)
         ''' <summary>
         ''' COPYMODE and DOMAINRESTRICTION are the only Integer columns of QUVITable and the only
         ''' ones built with a second constructor argument, 0 in both constructors.
         ''' </summary>
         Public ReadOnly COPYMODEColumn As ModelColumn(Of Integer)
         Public ReadOnly DOMAINRESTRICTIONColumn As ModelColumn(Of Integer)

         ''' <summary>
         ''' Clone uses this constructor. It builds the four columns but no child tables and no
         ''' relations, so a clone carries this table's own schema only.
         ''' </summary>
         Protected Sub New()
            ' Only the name reaches the base here, with no document. This differs from the public
            ' constructor, which passes its QUVIDocument.
            MyBase.New("QUVI")

            ' PKEY is the only column of this table flagged IsPKey. The With initializer sets the
            ' flag while the column is being created, before AddColumns adds it to Columns.
            ' InitRow writes through PrimaryKeyColumn, and every relation uses PKEY as its parent
            ' column.
            PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG")
            COPYMODEColumn = New ModelColumn(Of Integer)("COPYMODE", 0)
            DOMAINRESTRICTIONColumn = New ModelColumn(Of Integer)("DOMAINRESTRICTION", 0)


            AddColumns()

            ' InitClass is called last in both constructors, after AddColumns. In the public
            ' constructor it also comes after all eight relations.
            InitClass()
         End Sub

         ''' <summary>
         ''' Column definitions repeat those of the protected constructor. Keep both lists
         ''' identical, or clones and document-bound tables diverge.
         ''' </summary>
         Public Sub New(ByVal document As QUVIDocument)
            ' The document goes to the base together with the name "QUVI". QUVIView's document
            ' constructor reaches this constructor through New QUVITable(document).
            MyBase.New("QUVI", document)

            PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG")
            COPYMODEColumn = New ModelColumn(Of Integer)("COPYMODE", 0)
            DOMAINRESTRICTIONColumn = New ModelColumn(Of Integer)("DOMAINRESTRICTION", 0)

            AddColumns()
            ' The child tables are built with Me and the locals holding them are discarded. Their
            ' link to this table therefore has to be made inside their constructors, before the
            ' relations below look them up.
            CreateChildTables()

            ' Relations come after CreateChildTables because each one looks up the child's REFPKEY
            ' column by table name. These lookups depend on the child tables already existing, and
            ' on PKEY already being in Columns, so AddColumns must run first.
            CreateRelation("QUVI_QUVIST01", Columns.Column("PKEY"), Column("QUVIST01", "REFPKEY"), True)
            ' Each relation is named "QUVI_" followed by the child table name, and all eight pass
            ' True as their last argument. Column("QUVIST02", "REFPKEY") finds the child column by
            ' table and column name, so that string has to equal the name the QUVIST02 table was
            ' constructed with.
            CreateRelation("QUVI_QUVIST02", Columns.Column("PKEY"), Column("QUVIST02", "REFPKEY"), True)
            ' USERDATAENIDBER and USERDATZUIDBER are related exactly like the multi-row children,
            ' and nothing here limits them to one row. The single-row rule exists only in
            ' QUVIRow's accessors, which take the first row the index returns.
            CreateRelation("QUVI_USERDATAENIDBER", Columns.Column("PKEY"), Column("USERDATAENIDBER", "REFPKEY"), True)
            CreateRelation("QUVI_USERDATZUIDBER", Columns.Column("PKEY"), Column("USERDATZUIDBER", "REFPKEY"), True)
            CreateRelation("QUVI_CONTEXT", Columns.Column("PKEY"), Column("CONTEXT", "REFPKEY"), True)
            CreateRelation("QUVI_ENDACTIVITY", Columns.Column("PKEY"), Column("ENDACTIVITY", "REFPKEY"), True)
            CreateRelation("QUVI_LISTID", Columns.Column("PKEY"), Column("LISTID", "REFPKEY"), True)
            ' This list and CreateChildTables name the same eight tables in the same order. A new
            ' child table needs both a constructor call there and a relation here, and its
            ' relation has to run after the table exists.
            CreateRelation("QUVI_STARTACTIVITY", Columns.Column("PKEY"), Column("STARTACTIVITY", "REFPKEY"), True)

            InitClass()
         End Sub

         Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' Clone builds its copy through the protected constructor, which takes neither a
            ' document nor child tables. What InitClone then carries over is decided by the base
            ' class.
            Return InitClone(New QUVITable())
         End Function

         ''' <summary>
         ''' AddColumns is Protected and not Overridable, so both constructors run this version. It
         ''' adds PKEY, BEZEICHNUNG, COPYMODE and DOMAINRESTRICTION in that order, unlike the sorted
         ''' order in QUVIView.CreateColumns.
         ''' </summary>
         Protected Sub AddColumns()
            Columns.Add(PKEYColumn)
            Columns.Add(BEZEICHNUNGColumn)
            Columns.Add(COPYMODEColumn)
            Columns.Add(DOMAINRESTRICTIONColumn)
         End Sub

         ''' <summary>
         ''' A subclass that overrides this must still create every table named in the
         ''' CreateRelation calls, or those calls lose their target.
         ''' </summary>
         Protected Overridable Sub CreateChildTables()
            ' QUVIST01, QUVIST02, ENDACTIVITY and STARTACTIVITY use table classes from their own
            ' views, while the other four use classes nested in QUVIView. Every constructor
            ' receives Me as its parent table, and the order here matches the relation order in
            ' the public constructor.
            Dim quvist01Table As New QUVIST01View.QUVIST01Table(Me)
            Dim quvist02Table As New QUVIST02View.QUVIST02Table(Me)
            Dim userdataenidberTable As New QUVIView.USERDATAENIDBERTable(Me)
            Dim userdatzuidberTable As New QUVIView.USERDATZUIDBERTable(Me)
            ' CONTEXTTable and LISTIDTable are written without the QUVIView prefix used for the
            ' two user tables above. Inside QUVITable, which is nested in QUVIView, both spellings
            ' name the same nested classes.
            Dim contextTable As New CONTEXTTable(Me)
            Dim endactivityTable As New ENDACTIVITYView.ENDACTIVITYTable(Me)
            Dim listidTable As New LISTIDTable(Me)
            Dim startactivityTable As New STARTACTIVITYView.STARTACTIVITYTable(Me)
         End Sub

         ''' <summary>
         ''' Returns a view over this whole table through the QUVITable constructor overload.
         ''' </summary>
         Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            Return New QUVIView(Me)
         End Function

         ''' <summary>
         ''' The root row takes initialPrimaryKeyValue, whereas the child tables key new rows by
         ''' RowIdentifier.
         ''' </summary>
         Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' The key is set before MyBase.InitRow runs, so the base initialization already sees
            ' the row with its key in place.
            result(PrimaryKeyColumn) = initialPrimaryKeyValue
            Return MyBase.InitRow(result)
         End Function

         Public Overrides Function NewRow() As ModelRowBase
            ' QUVIRow is constructed with this table, and each of its column properties casts
            ' _container to QUVITable.
            Return InitRow(New QUVIRow(Me))
         End Function

         Public Overrides ReadOnly Property RowType As Type
            Get
               Return GetType(QUVIRow)
            End Get
         End Property

         ''' <summary>
         ''' The root table is of presentation kind, while CONTEXT, LISTID and the two user tables
         ''' in this class are translatable.
         ''' </summary>
         Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
               Return PatConstants.enumTableKind.otPresentation
            End Get
         End Property

         ''' <summary>
         ''' Typed row of QUVITable. Besides its four columns it exposes indexed, possibly many-row
         ''' accessors for QUVIST01, QUVIST02, ENDACTIVITY and STARTACTIVITY. It also exposes lazily
         ''' created single rows for the two user entries, CONTEXT and LISTID.
         ''' </summary>
         Public Class QUVIRow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' The parameter is typed QUVITable, which rules out building a QUVIRow on another
            ''' table class at compile time.
            ''' </summary>
            Public Sub New(ByVal table As QUVITable)
               MyBase.New(table)
            End Sub

            ''' <summary>
            ''' Every child accessor below reads PKEY afresh on each call and looks children up by
            ''' that value. After PKEY is reassigned, they find the children whose REFPKEY holds the
            ''' new value, and the accessors that create rows link their new rows under it.
            ''' </summary>
            Public Property PKEY As String
               Get
                  ' Columns are resolved through the owning table, so the row must belong to a
                  ' QUVITable or the CType throws.
                  Return [Get](CType(_container, QUVITable).PKEYColumn)
               End Get
               Set(value As String)
                  [Set](CType(_container, QUVITable).PKEYColumn, value)
               End Set
            End Property

            Public Property BEZEICHNUNG As String
               Get
                  Return [Get](CType(_container, QUVITable).BEZEICHNUNGColumn)
               End Get
               Set(value As String)
                  [Set](CType(_container, QUVITable).BEZEICHNUNGColumn, value)
               End Set
            End Property

            Public Property COPYMODE As Integer
               Get
                  Return [Get](CType(_container, QUVITable).COPYMODEColumn)
               End Get
               Set(value As Integer)
                  [Set](CType(_container, QUVITable).COPYMODEColumn, value)
               End Set
            End Property

            Public Property DOMAINRESTRICTION As Integer
               Get
                  Return [Get](CType(_container, QUVITable).DOMAINRESTRICTIONColumn)
               End Get
               Set(value As Integer)
                  [Set](CType(_container, QUVITable).DOMAINRESTRICTIONColumn, value)
               End Set
            End Property

            ''' <summary>
            ''' This is the default property of QUVIRow, so row(i) or row(i, True) reaches QUVIST01
            ''' children and no other child table. Children are found through the REFPKEY index
            ''' under this row's PKEY.
            ''' </summary>
            Default Public ReadOnly Property QUVIST01_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As QUVIST01View.QUVIST01Table.QUVIST01Row
               Get
                  ' GetSafeChildTableProperties is asked for the table by name, and the result
                  ' goes through DirectCast. A table of another type throws InvalidCastException,
                  ' and a Nothing result fails one line later at IndexContainer with a
                  ' NullReferenceException. Every child accessor in QUVIRow repeats this lookup on
                  ' each call rather than keeping the table in a field.
                  Dim QUVIST01 As QUVIST01View.QUVIST01Table = DirectCast(GetSafeChildTableProperties("QUVIST01"), QUVIST01View.QUVIST01Table)
                  Dim rows As ObroFen.Data.Collections.ModelRowCollection = QUVIST01.IndexContainer.GetIndex(QUVIST01.REFPKEYColumn).Rows(PKEY)
                  Dim row As QUVIST01View.QUVIST01Table.QUVIST01Row
                  ' rowIndex is a zero-based position in the REFPKEY index, not a value of IDX.
                  ' With three children, positions 0 to 2 return existing rows and 3 is out of
                  ' range.
                  If rows.Count > rowIndex Then
                     ' rows(rowIndex) follows the order in which the index holds the children, and
                     ' nothing here sorts them by IDX. A negative rowIndex also passes the test
                     ' above for any count and ends up at this line, never in the creating branch.
                     row = DirectCast(rows(rowIndex), QUVIST01View.QUVIST01Table.QUVIST01Row)
                  Else
                     If ensureRow Then
                        ' With ensureRow, rows are appended until the requested position exists.
                        ' Each new row gets IDX equal to the count before it is added, so IDX runs
                        ' 0, 1, 2 in creation order. Example: one existing child and rowIndex 3
                        ' creates rows with IDX 1, 2 and 3 and returns the last one.
                        Do
                           ' The Do loop checks its condition only after a pass, so reaching this
                           ' branch always creates at least one row. Each pass adds exactly one.
                           ' Example: with no children and rowIndex 0 the loop runs once and
                           ' returns the row with IDX 0.
                           row = DirectCast(QUVIST01.NewRow(), QUVIST01View.QUVIST01Table.QUVIST01Row)
                           ' The new child gets a fresh 32-character hex key (Guid format "N", no
                           ' hyphens). This replaces whatever key NewRow assigned.
                           row.PKEY = Guid.NewGuid().ToString("N")
                           ' REFPKEY is set before AddRow, so the row is added already carrying
                           ' the parent key that the index, and with it the loop condition, counts
                           ' by.
                           row.REFPKEY = PKEY
                           row.IDX = rows.Count
                           QUVIST01.AddRow(row)
                        Loop Until rows.Count > rowIndex
                     Else
                        ' Without ensureRow an out-of-range position returns Nothing instead of
                        ' creating rows, so callers must test the result.
                        row = Nothing
                     End If
                  End If
                  Return row
               End Get
            End Property

            ''' <summary>
            ''' Unlike QUVIST01_Row, this never creates rows. It lists exactly the children the
            ''' REFPKEY index holds for this PKEY.
            ''' </summary>
            Public ReadOnly Property QUVIST01_Rows As IEnumerable(Of QUVIST01View.QUVIST01Table.QUVIST01Row)
               Get
                  ' This performs the same table lookup and cast as QUVIST01_Row, with the same
                  ' failures for a missing or mistyped table. AsEnumerable(Of QUVIST01Row) types
                  ' the elements, so they have to be QUVIST01Row instances.
                  Dim QUVIST01 As QUVIST01View.QUVIST01Table = DirectCast(GetSafeChildTableProperties("QUVIST01"), QUVIST01View.QUVIST01Table)
                  Return QUVIST01.IndexContainer.GetIndex(QUVIST01.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of QUVIST01View.QUVIST01Table.QUVIST01Row)()
               End Get
            End Property

            ''' <summary>
            ''' These are the same steps as QUVIST01_Row, applied to the QUVIST02 table. Only
            ''' QUVIST01_Row is the Default property, so row(0) never reaches this one. Example:
            ''' with no QUVIST02 children, QUVIST02_Row(0) returns Nothing, while QUVIST02_Row(0,
            ''' True) adds one row with IDX 0 and returns it.
            ''' </summary>
            Public ReadOnly Property QUVIST02_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As QUVIST02View.QUVIST02Table.QUVIST02Row
               Get
                  Dim QUVIST02 As QUVIST02View.QUVIST02Table = DirectCast(GetSafeChildTableProperties("QUVIST02"), QUVIST02View.QUVIST02Table)
                  Dim rows As ObroFen.Data.Collections.ModelRowCollection = QUVIST02.IndexContainer.GetIndex(QUVIST02.REFPKEYColumn).Rows(PKEY)
                  Dim row As QUVIST02View.QUVIST02Table.QUVIST02Row
                  If rows.Count > rowIndex Then
                     row = DirectCast(rows(rowIndex), QUVIST02View.QUVIST02Table.QUVIST02Row)
                  Else
                     If ensureRow Then
                        Do
                           row = DirectCast(QUVIST02.NewRow(), QUVIST02View.QUVIST02Table.QUVIST02Row)
                           row.PKEY = Guid.NewGuid().ToString("N")
                           row.REFPKEY = PKEY
                           row.IDX = rows.Count
                           QUVIST02.AddRow(row)
                        Loop Until rows.Count > rowIndex
                     Else
                        row = Nothing
                     End If
                  End If
                  Return row
               End Get
            End Property

            ''' <summary>
            ''' This property pairs with QUVIST02_Row the way QUVIST01_Rows pairs with QUVIST01_Row.
            ''' Reading it never adds rows, whereas QUVIST02_Row(i, True) may.
            ''' </summary>
            Public ReadOnly Property QUVIST02_Rows As IEnumerable(Of QUVIST02View.QUVIST02Table.QUVIST02Row)
               Get
                  Dim QUVIST02 As QUVIST02View.QUVIST02Table = DirectCast(GetSafeChildTableProperties("QUVIST02"), QUVIST02View.QUVIST02Table)
                  Return QUVIST02.IndexContainer.GetIndex(QUVIST02.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of QUVIST02View.QUVIST02Table.QUVIST02Row)()
               End Get
            End Property

            ''' <summary>
            ''' Reading this property has a side effect. When this record has no USERDATAENIDBER
            ''' row, one is created, keyed with a new GUID, linked through REFPKEY and added to the
            ''' table.
            ''' </summary>
            Public ReadOnly Property USERDATAENIDBER_Row As USERDATAENIDBERTable.USERDATAENIDBERRow
               Get
                  ' Unlike the positional accessors, this one takes neither a position nor an
                  ' ensureRow flag. It returns either the first indexed row or one it has just
                  ' created and added.
                  Dim USERDATAENIDBER As USERDATAENIDBERTable = DirectCast(GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)
                  Dim rows As ObroFen.Data.Collections.ModelRowCollection = USERDATAENIDBER.IndexContainer.GetIndex(USERDATAENIDBER.REFPKEYColumn).Rows(PKEY)
                  Dim row As USERDATAENIDBERTable.USERDATAENIDBERRow
                  ' Only the first row in the index is used. Further rows for the same parent are
                  ' invisible to LastModifiedBy and LastModifiedBy_DESC.
                  If rows.Count <> 0 Then
                     row = DirectCast(rows(0), USERDATAENIDBERTable.USERDATAENIDBERRow)
                  Else
                     ' Unlike the indexed accessors, this one assigns no IDX.
                     row = DirectCast(USERDATAENIDBER.NewRow(), USERDATAENIDBERTable.USERDATAENIDBERRow)
                     row.PKEY = Guid.NewGuid().ToString("N")
                     row.REFPKEY = PKEY
                     ' Example: on the first read for a record with no entry, Count is 0, so one
                     ' row is created with a new GUID key and REFPKEY set to this PKEY, and then
                     ' it is added. A later read finds Count 1 and returns rows(0), the row added
                     ' here, so repeated reads do not add further rows.
                     USERDATAENIDBER.AddRow(row)
                  End If
                  Return row
               End Get
            End Property

            ''' <summary>
            ''' Holds the stored value in VALUEDB of the single USERDATAENIDBER row. Even the getter
            ''' creates that row when it is missing.
            ''' </summary>
            Public Property LastModifiedBy As String
               Get
                  Return USERDATAENIDBER_Row.VALUEDB
               End Get
               Set(value As String)
                  ' The With block resolves the row once, so one assignment creates at most one
                  ' child row.
                  With USERDATAENIDBER_Row
                     ' Writes happen only when VALUEDB differs by Compare.String. An equal value
                     ' leaves VALUE untouched even if VALUE holds other text. On a change, VALUE
                     ' is overwritten with the raw value, so LastModifiedBy_DESC then matches
                     ' LastModifiedBy until VALUE is filled otherwise.
                     If Not Compare.String(.VALUEDB, value) Then
                        .VALUEDB = value
                        .VALUE = value
                     End If
                  End With
               End Set
            End Property

            ''' <summary>
            ''' Returns VALUE, the display text, while LastModifiedBy returns VALUEDB. Both read the
            ''' same lazily created row.
            ''' </summary>
            Public ReadOnly Property LastModifiedBy_DESC As String
               Get
                  ' VALUE and VALUEDB differ only after something writes one of them without the
                  ' other, for example USERDATAENIDBERRow.VALUE directly or an assignment of an
                  ' unchanged value after VALUE was edited. Every effective LastModifiedBy
                  ' assignment writes both.
                  Return USERDATAENIDBER_Row.VALUE
               End Get
            End Property

            ''' <summary>
            ''' Same single-row contract as USERDATAENIDBER_Row: a read creates and adds a row when
            ''' none exists, and only the first row is used.
            ''' </summary>
            Public ReadOnly Property USERDATZUIDBER_Row As USERDATZUIDBERTable.USERDATZUIDBERRow
               Get
                  ' This follows the same pattern as USERDATAENIDBER_Row with a different table
                  ' name. The two user tables share their column layout, but each accessor casts
                  ' to its own class, so the name strings cannot be swapped without an
                  ' InvalidCastException.
                  Dim USERDATZUIDBER As USERDATZUIDBERTable = DirectCast(GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)
                  Dim rows As ObroFen.Data.Collections.ModelRowCollection = USERDATZUIDBER.IndexContainer.GetIndex(USERDATZUIDBER.REFPKEYColumn).Rows(PKEY)
                  Dim row As USERDATZUIDBERTable.USERDATZUIDBERRow
                  If rows.Count <> 0 Then
                     row = DirectCast(rows(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
                  Else
                     row = DirectCast(USERDATZUIDBER.NewRow(), USERDATZUIDBERTable.USERDATZUIDBERRow)
                     row.PKEY = Guid.NewGuid().ToString("N")
                     row.REFPKEY = PKEY
                     USERDATZUIDBER.AddRow(row)
                  End If
                  Return row
               End Get
            End Property

            ''' <summary>
            ''' Same pattern as LastModifiedBy, applied to the USERDATZUIDBER row.
            ''' </summary>
            Public Property Author As String
               Get
                  ' Author reads VALUEDB of the USERDATZUIDBER row, while LastModifiedBy reads the
                  ' same column of the USERDATAENIDBER row. The two properties never share a row.
                  Return USERDATZUIDBER_Row.VALUEDB
               End Get
               Set(value As String)
                  With USERDATZUIDBER_Row
                     ' A change copies the raw value into VALUE as well, so Author_DESC follows
                     ' Author after every effective assignment.
                     If Not Compare.String(.VALUEDB, value) Then
                        ' Example: VALUEDB holds A and VALUE holds a different label. Assigning A
                        ' changes nothing, and Author_DESC still returns the label. Assigning B
                        ' sets both VALUEDB and VALUE to B, so Author and Author_DESC both return
                        ' B.
                        .VALUEDB = value
                        .VALUE = value
                     End If
                  End With
               End Set
            End Property

            ''' <summary>
            ''' Reading Author_DESC alone is enough to create the USERDATZUIDBER row when it is
            ''' missing, because it goes through USERDATZUIDBER_Row like Author does.
            ''' </summary>
            Public ReadOnly Property Author_DESC As String
               Get
                  Return USERDATZUIDBER_Row.VALUE
               End Get
            End Property

            ''' <summary>
            ''' A read creates the CONTEXT row when none exists for this PKEY, so CONTEXT and
            ''' CONTEXT_DESC never return from a missing row.
            ''' </summary>
            Public ReadOnly Property CONTEXT_Row As CONTEXTTable.CONTEXTRow
               Get
                  ' Inside this getter the local CONTEXT hides the QUVIRow.CONTEXT property,
                  ' because Visual Basic names are not case-sensitive and the local is the
                  ' innermost declaration. Every CONTEXT below within this getter means the child
                  ' table.
                  Dim CONTEXT As CONTEXTTable = DirectCast(GetSafeChildTableProperties("CONTEXT"), CONTEXTTable)
                  Dim rows As ObroFen.Data.Collections.ModelRowCollection = CONTEXT.IndexContainer.GetIndex(CONTEXT.REFPKEYColumn).Rows(PKEY)
                  Dim row As CONTEXTTable.CONTEXTRow
                  If rows.Count <> 0 Then
                     row = DirectCast(rows(0), CONTEXTTable.CONTEXTRow)
                  Else
                     row = DirectCast(CONTEXT.NewRow(), CONTEXTTable.CONTEXTRow)
                     row.PKEY = Guid.NewGuid().ToString("N")
                     row.REFPKEY = PKEY
                     CONTEXT.AddRow(row)
                  End If
                  Return row
               End Get
            End Property

            ''' <summary>
            ''' The property shares its name with the child table and with the local in CONTEXT_Row.
            ''' The row lookup happens in CONTEXT_Row, and each get or set resolves the row again.
            ''' </summary>
            Public Property CONTEXT As String
               Get
                  Return CONTEXT_Row.VALUEDB
               End Get
               Set(value As String)
                  ' Changes VALUEDB and VALUE together only when VALUEDB actually changes. An
                  ' unchanged value leaves any separately set VALUE in place.
                  With CONTEXT_Row
                     If Not Compare.String(.VALUEDB, value) Then
                        .VALUEDB = value
                        .VALUE = value
                     End If
                  End With
               End Set
            End Property

            ''' <summary>
            ''' CONTEXT_DESC returns VALUE from the same row that CONTEXT reads VALUEDB from.
            ''' Reading only the description therefore also adds a CONTEXT row when none exists.
            ''' </summary>
            Public ReadOnly Property CONTEXT_DESC As String
               Get
                  Return CONTEXT_Row.VALUE
               End Get
            End Property

            ''' <summary>
            ''' Same contract as QUVIST01_Row: zero-based position, optional creation with IDX equal
            ''' to position, and Nothing when out of range without ensureRow. It is not the default
            ''' property, so callers must name it.
            ''' </summary>
            Public ReadOnly Property ENDACTIVITY_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As ENDACTIVITYView.ENDACTIVITYTable.ENDACTIVITYRow
               Get
                  ' Example: with two ENDACTIVITY children, ENDACTIVITY_Row(1) returns the second
                  ' and ENDACTIVITY_Row(2) returns Nothing. ENDACTIVITY_Row(2, True) adds one row
                  ' with IDX 2 and returns it.
                  Dim ENDACTIVITY As ENDACTIVITYView.ENDACTIVITYTable = DirectCast(GetSafeChildTableProperties("ENDACTIVITY"), ENDACTIVITYView.ENDACTIVITYTable)
                  Dim rows As ObroFen.Data.Collections.ModelRowCollection = ENDACTIVITY.IndexContainer.GetIndex(ENDACTIVITY.REFPKEYColumn).Rows(PKEY)
                  Dim row As ENDACTIVITYView.ENDACTIVITYTable.ENDACTIVITYRow
                  If rows.Count > rowIndex Then
                     row = DirectCast(rows(rowIndex), ENDACTIVITYView.ENDACTIVITYTable.ENDACTIVITYRow)
                  Else
                     If ensureRow Then
                        Do
                           row = DirectCast(ENDACTIVITY.NewRow(), ENDACTIVITYView.ENDACTIVITYTable.ENDACTIVITYRow)
                           row.PKEY = Guid.NewGuid().ToString("N")
                           row.REFPKEY = PKEY
                           row.IDX = rows.Count
                           ENDACTIVITY.AddRow(row)
                        Loop Until rows.Count > rowIndex
                     Else
                        row = Nothing
                     End If
                  End If
                  Return row
               End Get
            End Property

            ''' <summary>
            ''' This listing only reads. It never calls NewRow or AddRow, unlike ENDACTIVITY_Row
            ''' with ensureRow set.
            ''' </summary>
            Public ReadOnly Property ENDACTIVITY_Rows As IEnumerable(Of ENDACTIVITYView.ENDACTIVITYTable.ENDACTIVITYRow)
               Get
                  Dim ENDACTIVITY As ENDACTIVITYView.ENDACTIVITYTable = DirectCast(GetSafeChildTableProperties("ENDACTIVITY"), ENDACTIVITYView.ENDACTIVITYTable)
                  Return ENDACTIVITY.IndexContainer.GetIndex(ENDACTIVITY.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of ENDACTIVITYView.ENDACTIVITYTable.ENDACTIVITYRow)()
               End Get
            End Property

            ''' <summary>
            ''' Same lazy single-row contract as CONTEXT_Row, applied to the LISTID table.
            ''' </summary>
            Public ReadOnly Property LISTID_Row As LISTIDTable.LISTIDRow
               Get
                  ' As in CONTEXT_Row, the local LISTID hides the QUVIRow.LISTID property for the
                  ' rest of this getter, because names are compared without regard to case.
                  Dim LISTID As LISTIDTable = DirectCast(GetSafeChildTableProperties("LISTID"), LISTIDTable)
                  Dim rows As ObroFen.Data.Collections.ModelRowCollection = LISTID.IndexContainer.GetIndex(LISTID.REFPKEYColumn).Rows(PKEY)
                  Dim row As LISTIDTable.LISTIDRow
                  If rows.Count <> 0 Then
                     row = DirectCast(rows(0), LISTIDTable.LISTIDRow)
                  Else
                     row = DirectCast(LISTID.NewRow(), LISTIDTable.LISTIDRow)
                     row.PKEY = Guid.NewGuid().ToString("N")
                     row.REFPKEY = PKEY
                     LISTID.AddRow(row)
                  End If
                  Return row
               End Get
            End Property

            ''' <summary>
            ''' Reads and writes go through LISTID_Row, so even a read of LISTID adds the child row
            ''' when it is missing.
            ''' </summary>
            Public Property LISTID As String
               Get
                  Return LISTID_Row.VALUEDB
               End Get
               Set(value As String)
                  ' Same write rule as CONTEXT: both columns change together, and only when
                  ' VALUEDB differs.
                  With LISTID_Row
                     If Not Compare.String(.VALUEDB, value) Then
                        .VALUEDB = value
                        .VALUE = value
                     End If
                  End With
               End Set
            End Property

            Public ReadOnly Property LISTID_DESC As String
               Get
                  Return LISTID_Row.VALUE
               End Get
            End Property

            ''' <summary>
            ''' Same contract as ENDACTIVITY_Row, applied to the STARTACTIVITY table.
            ''' </summary>
            Public ReadOnly Property STARTACTIVITY_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As STARTACTIVITYView.STARTACTIVITYTable.STARTACTIVITYRow
               Get
                  ' Example: STARTACTIVITY_Row(1, True) on a record with no STARTACTIVITY rows
                  ' adds two rows, IDX 0 and then IDX 1, and returns the second. The row at
                  ' position 0 is created as a side effect of asking for position 1.
                  Dim STARTACTIVITY As STARTACTIVITYView.STARTACTIVITYTable = DirectCast(GetSafeChildTableProperties("STARTACTIVITY"), STARTACTIVITYView.STARTACTIVITYTable)
                  Dim rows As ObroFen.Data.Collections.ModelRowCollection = STARTACTIVITY.IndexContainer.GetIndex(STARTACTIVITY.REFPKEYColumn).Rows(PKEY)
                  Dim row As STARTACTIVITYView.STARTACTIVITYTable.STARTACTIVITYRow
                  If rows.Count > rowIndex Then
                     row = DirectCast(rows(rowIndex), STARTACTIVITYView.STARTACTIVITYTable.STARTACTIVITYRow)
                  Else
                     If ensureRow Then
                        Do
                           row = DirectCast(STARTACTIVITY.NewRow(), STARTACTIVITYView.STARTACTIVITYTable.STARTACTIVITYRow)
                           row.PKEY = Guid.NewGuid().ToString("N")
                           row.REFPKEY = PKEY
                           row.IDX = rows.Count
                           STARTACTIVITY.AddRow(row)
                        Loop Until rows.Count > rowIndex
                     Else
                        row = Nothing
                     End If
                  End If
                  Return row
               End Get
            End Property

            Public ReadOnly Property STARTACTIVITY_Rows As IEnumerable(Of STARTACTIVITYView.STARTACTIVITYTable.STARTACTIVITYRow)
               Get
                  Dim STARTACTIVITY As STARTACTIVITYView.STARTACTIVITYTable = DirectCast(GetSafeChildTableProperties("STARTACTIVITY"), STARTACTIVITYView.STARTACTIVITYTable)
                  Return STARTACTIVITY.IndexContainer.GetIndex(STARTACTIVITY.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of STARTACTIVITYView.STARTACTIVITYTable.STARTACTIVITYRow)()
               End Get
            End Property

         End Class

      End Class

      ''' <summary>
      ''' Child table holding CONTEXT for a QUVI row, linked by REFPKEY. QUVIRow reads only the
      ''' first row per parent.
      ''' </summary>
      Public Class CONTEXTTable
         Inherits ObroFen.Data.Specialized.ModelTable

         ''' <summary>
         ''' The eight column fields are ReadOnly, and both constructors assign all eight before
         ''' AddColumns adds them.
         ''' </summary>
         Public ReadOnly PKEYColumn As ModelColumn(Of String)
         Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
         ''' <summary>
         ''' CONTEXT_Row never sets IDX on the rows it creates, so for those rows IDX holds whatever
         ''' the column starts with or what other callers write.
         ''' </summary>
         Public ReadOnly IDXColumn As ModelColumn(Of Integer)
         Public ReadOnly VALUEColumn As ModelColumn(Of String)
         Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
         Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
         Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
         ''' <summary>
         ''' VALUEDB holds what QUVIRow.CONTEXT reads and writes, and VALUE holds what CONTEXT_DESC
         ''' reads. QUVIRow reaches neither the other three columns nor IDX.
         ''' </summary>
         Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

         ''' <summary>
         ''' Clone goes through this constructor, so its column list must match the one in the
         ''' parent-table constructor.
         ''' </summary>
         Protected Sub New()
            ' This is the clone path. The name passed here has to equal the "CONTEXT" passed by
            ' the parent-table constructor below.
            MyBase.New("CONTEXT")

            PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            VALUEColumn = New ModelColumn(Of String)("VALUE")
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")


            AddColumns()

            InitClass()
         End Sub

         ''' <summary>
         ''' Attaches the table to the given QUVITable. The columns repeat those above and must stay
         ''' identical.
         ''' </summary>
         Public Sub New(ByVal parentTable As QUVITable)
            ' The literal "CONTEXT" here also appears in QUVIRow.CONTEXT_Row, in
            ' QUVIView.CreateColumns and in QUVITable's QUVI_CONTEXT relation. Renaming the table
            ' means changing all four together.
            MyBase.New("CONTEXT", parentTable)

            PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            VALUEColumn = New ModelColumn(Of String)("VALUE")
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")


            AddColumns()

            InitClass()
         End Sub

         Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New CONTEXTTable())
         End Function

         ''' <summary>
         ''' AddColumns adds the columns in the order PKEY, REFPKEY, IDX, VALUE, VALUEFIC,
         ''' VALUEQMODE, VALUEINFOCONDPARAM, VALUEDB. That differs from the sorted order in which
         ''' QUVIView adds its CONTEXT columns, so code reading by position has to know which of the
         ''' two orders it faces.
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
         End Sub

         Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' New rows are keyed by RowIdentifier. QUVIRow's accessors overwrite this with a GUID
            ' right after NewRow, so the identifier survives only on rows created by other
            ' callers.
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return MyBase.InitRow(result)
         End Function

         Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New CONTEXTRow(Me))
         End Function

         Public Overrides ReadOnly Property RowType As Type
            Get
               Return GetType(CONTEXTRow)
            End Get
         End Property

         ''' <summary>
         ''' Marked translatable, unlike the presentation-kind QUVI table.
         ''' </summary>
         Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
               Return PatConstants.enumTableKind.otTranslatable
            End Get
         End Property

         ''' <summary>
         ''' Typed accessors over CONTEXTTable columns. Each casts the container, so the row must
         ''' belong to a CONTEXTTable.
         ''' </summary>
         Public Class CONTEXTRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As CONTEXTTable)
               MyBase.New(table)
            End Sub

            Public Property PKEY As String
               Get
                  Return [Get](CType(_container, CONTEXTTable).PKEYColumn)
               End Get
               Set(value As String)
                  [Set](CType(_container, CONTEXTTable).PKEYColumn, value)
               End Set
            End Property

            ''' <summary>
            ''' QUVIRow selects CONTEXT rows by this value, so reassigning REFPKEY moves the row to
            ''' another parent as far as CONTEXT_Row can see. If that parent already has a CONTEXT
            ''' row, which one is rows(0) depends on the index order.
            ''' </summary>
            Public Property REFPKEY As String
               Get
                  Return [Get](CType(_container, CONTEXTTable).REFPKEYColumn)
               End Get
               Set(value As String)
                  [Set](CType(_container, CONTEXTTable).REFPKEYColumn, value)
               End Set
            End Property

            ''' <summary>
            ''' IDX is an Integer column. For CONTEXT rows it is written only through this property,
            ''' since CONTEXT_Row leaves it alone.
            ''' </summary>
            Public Property IDX As Integer
               Get
                  Return [Get](CType(_container, CONTEXTTable).IDXColumn)
               End Get
               Set(value As Integer)
                  [Set](CType(_container, CONTEXTTable).IDXColumn, value)
               End Set
            End Property

            Public Property VALUE As String
               Get
                  Return [Get](CType(_container, CONTEXTTable).VALUEColumn)
               End Get
               Set(value As String)
                  [Set](CType(_container, CONTEXTTable).VALUEColumn, value)
               End Set
            End Property

            Public Property VALUEFIC As String
               Get
                  Return [Get](CType(_container, CONTEXTTable).VALUEFICColumn)
               End Get
               Set(value As String)
                  [Set](CType(_container, CONTEXTTable).VALUEFICColumn, value)
               End Set
            End Property

            Public Property VALUEQMODE As String
               Get
                  Return [Get](CType(_container, CONTEXTTable).VALUEQMODEColumn)
               End Get
               Set(value As String)
                  [Set](CType(_container, CONTEXTTable).VALUEQMODEColumn, value)
               End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
               Get
                  Return [Get](CType(_container, CONTEXTTable).VALUEINFOCONDPARAMColumn)
               End Get
               Set(value As String)
                  [Set](CType(_container, CONTEXTTable).VALUEINFOCONDPARAMColumn, value)
               End Set
            End Property

            ''' <summary>
            ''' Setting VALUEDB here skips the Compare.String check and leaves VALUE untouched,
            ''' unlike assigning QUVIRow.CONTEXT.
            ''' </summary>
            Public Property VALUEDB As String
               Get
                  Return [Get](CType(_container, CONTEXTTable).VALUEDBColumn)
               End Get
               Set(value As String)
                  [Set](CType(_container, CONTEXTTable).VALUEDBColumn, value)
               End Set
            End Property


         End Class

      End Class

      ''' <summary>
      ''' Child table for the LastModifiedBy entry of a QUVI row. QUVIRow uses only VALUE and
      ''' VALUEDB, and only the first row per parent.
      ''' </summary>
      Public Class USERDATAENIDBERTable
         Inherits ObroFen.Data.Specialized.ModelTable

         ''' <summary>
         ''' USERDATAENIDBERTable has thirteen column fields: PKEY, REFPKEY and IDX, then an ID
         ''' block and a VALUE block of five columns each.
         ''' </summary>
         Public ReadOnly PKEYColumn As ModelColumn(Of String)
         Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
         Public ReadOnly IDXColumn As ModelColumn(Of Integer)
         ''' <summary>
         ''' The ID block repeats the five suffixes of the VALUE block (none, FIC, QMODE,
         ''' INFOCONDPARAM and DB) in the same order. Both blocks come after PKEY, REFPKEY and IDX.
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
         Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

         ''' <summary>
         ''' Clone uses this constructor, so the thirteen columns here must match those in the
         ''' parent-table constructor.
         ''' </summary>
         Protected Sub New()
            ' This is the clone path. The name passed here has to equal the one the parent-table
            ' constructor below passes.
            MyBase.New("USERDATAENIDBER")

            PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            IDColumn = New ModelColumn(Of String)("ID")
            IDFICColumn = New ModelColumn(Of String)("IDFIC")
            IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")
            IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")
            IDDBColumn = New ModelColumn(Of String)("IDDB")
            VALUEColumn = New ModelColumn(Of String)("VALUE")
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")


            AddColumns()

            InitClass()
         End Sub

         Public Sub New(ByVal parentTable As QUVITable)
            ' The name "USERDATAENIDBER" is also used by QUVIRow.USERDATAENIDBER_Row and by the
            ' QUVI_USERDATAENIDBER relation. Unlike CONTEXT and LISTID, it is not looked up in
            ' QUVIView.CreateColumns.
            MyBase.New("USERDATAENIDBER", parentTable)

            PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            IDColumn = New ModelColumn(Of String)("ID")
            IDFICColumn = New ModelColumn(Of String)("IDFIC")
            IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")
            IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")
            IDDBColumn = New ModelColumn(Of String)("IDDB")
            VALUEColumn = New ModelColumn(Of String)("VALUE")
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")


            AddColumns()

            InitClass()
         End Sub

         Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New USERDATAENIDBERTable())
         End Function

         ''' <summary>
         ''' Thirteen Adds, in the same order as the field declarations. The ID block is added
         ''' before the VALUE block.
         ''' </summary>
         Protected Sub AddColumns()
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

         ''' <summary>
         ''' Keys new rows by RowIdentifier. USERDATAENIDBER_Row then replaces the key with a GUID.
         ''' </summary>
         Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return MyBase.InitRow(result)
         End Function

         Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New USERDATAENIDBERRow(Me))
         End Function

         Public Overrides ReadOnly Property RowType As Type
            Get
               Return GetType(USERDATAENIDBERRow)
            End Get
         End Property

         Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
               Return PatConstants.enumTableKind.otTranslatable
            End Get
         End Property

         ''' <summary>
         ''' Typed accessors over USERDATAENIDBERTable columns. The row must belong to that table
         ''' type, or each CType throws.
         ''' </summary>
         Public Class USERDATAENIDBERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As USERDATAENIDBERTable)
               MyBase.New(table)
            End Sub

            Public Property PKEY As String
               Get
                  Return [Get](CType(_container, USERDATAENIDBERTable).PKEYColumn)
               End Get
               Set(value As String)
                  [Set](CType(_container, USERDATAENIDBERTable).PKEYColumn, value)
               End Set
            End Property

            ''' <summary>
            ''' REFPKEY links the row to its QUVI record. USERDATAENIDBER_Row sets it once, right
            ''' after NewRow and before AddRow, and looks rows up by it on every later read.
            ''' </summary>
            Public Property REFPKEY As String
               Get
                  Return [Get](CType(_container, USERDATAENIDBERTable).REFPKEYColumn)
               End Get
               Set(value As String)
                  [Set](CType(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
               End Set
            End Property

            Public Property IDX As Integer
               Get
                  Return [Get](CType(_container, USERDATAENIDBERTable).IDXColumn)
               End Get
               Set(value As Integer)
                  [Set](CType(_container, USERDATAENIDBERTable).IDXColumn, value)
               End Set
            End Property

            ''' <summary>
            ''' The ID properties sit beside the VALUE properties with the same suffixes. QUVIRow's
            ''' LastModifiedBy setter writes VALUEDB and VALUE, never ID or IDDB.
            ''' </summary>
            Public Property ID As String
               Get
                  Return [Get](CType(_container, USERDATAENIDBERTable).IDColumn)
               End Get
               Set(value As String)
                  [Set](CType(_container, USERDATAENIDBERTable).IDColumn, value)
               End Set
            End Property

            Public Property IDFIC As String
               Get
                  Return [Get](CType(_container, USERDATAENIDBERTable).IDFICColumn)
               End Get
               Set(value As String)
                  [Set](CType(_container, USERDATAENIDBERTable).IDFICColumn, value)
               End Set
            End Property

            Public Property IDQMODE As String
               Get
                  Return [Get](CType(_container, USERDATAENIDBERTable).IDQMODEColumn)
               End Get
               Set(value As String)
                  [Set](CType(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
               End Set
            End Property

            Public Property IDINFOCONDPARAM As String
               Get
                  Return [Get](CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
               End Get
               Set(value As String)
                  [Set](CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
               End Set
            End Property

            Public Property IDDB As String
               Get
                  Return [Get](CType(_container, USERDATAENIDBERTable).IDDBColumn)
               End Get
               Set(value As String)
                  [Set](CType(_container, USERDATAENIDBERTable).IDDBColumn, value)
               End Set
            End Property

            Public Property VALUE As String
               Get
                  Return [Get](CType(_container, USERDATAENIDBERTable).VALUEColumn)
               End Get
               Set(value As String)
                  [Set](CType(_container, USERDATAENIDBERTable).VALUEColumn, value)
               End Set
            End Property

            Public Property VALUEFIC As String
               Get
                  Return [Get](CType(_container, USERDATAENIDBERTable).VALUEFICColumn)
               End Get
               Set(value As String)
                  [Set](CType(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
               End Set
            End Property

            Public Property VALUEQMODE As String
               Get
                  Return [Get](CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
               End Get
               Set(value As String)
                  [Set](CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
               End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
               Get
                  Return [Get](CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
               End Get
               Set(value As String)
                  [Set](CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
               End Set
            End Property

            ''' <summary>
            ''' VALUEDB holds what LastModifiedBy returns. Writing it directly here leaves VALUE as
            ''' it was, so LastModifiedBy_DESC keeps its old text.
            ''' </summary>
            Public Property VALUEDB As String
               Get
                  Return [Get](CType(_container, USERDATAENIDBERTable).VALUEDBColumn)
               End Get
               Set(value As String)
                  [Set](CType(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
               End Set
            End Property


         End Class

      End Class

      ''' <summary>
      ''' Child table for the Author entry of a QUVI row. Same layout and single-row use as
      ''' USERDATAENIDBERTable.
      ''' </summary>
      Public Class USERDATZUIDBERTable
         Inherits ObroFen.Data.Specialized.ModelTable

         ''' <summary>
         ''' The thirteen column fields have the same names and types as those of
         ''' USERDATAENIDBERTable, but they belong to a separate class, so rows of the two tables
         ''' are not interchangeable.
         ''' </summary>
         Public ReadOnly PKEYColumn As ModelColumn(Of String)
         Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
         Public ReadOnly IDXColumn As ModelColumn(Of Integer)
         Public ReadOnly IDColumn As ModelColumn(Of String)
         Public ReadOnly IDFICColumn As ModelColumn(Of String)
         Public ReadOnly IDQMODEColumn As ModelColumn(Of String)
         Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String)
         Public ReadOnly IDDBColumn As ModelColumn(Of String)
         Public ReadOnly VALUEColumn As ModelColumn(Of String)
         Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
         Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
         Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
         Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

         ''' <summary>
         ''' Clone uses this constructor, so its columns must match those in the parent-table
         ''' constructor.
         ''' </summary>
         Protected Sub New()
            ' This is the clone path, and its name must equal the one the parent-table constructor
            ' passes.
            MyBase.New("USERDATZUIDBER")

            PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            IDColumn = New ModelColumn(Of String)("ID")
            IDFICColumn = New ModelColumn(Of String)("IDFIC")
            IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")
            IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")
            IDDBColumn = New ModelColumn(Of String)("IDDB")
            VALUEColumn = New ModelColumn(Of String)("VALUE")
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")


            AddColumns()

            InitClass()
         End Sub

         Public Sub New(ByVal parentTable As QUVITable)
            ' The name "USERDATZUIDBER" is also used by QUVIRow.USERDATZUIDBER_Row and by the
            ' QUVI_USERDATZUIDBER relation. It differs from the other user table's name, so each
            ' lookup string has to match its own constructor.
            MyBase.New("USERDATZUIDBER", parentTable)

            PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            IDColumn = New ModelColumn(Of String)("ID")
            IDFICColumn = New ModelColumn(Of String)("IDFIC")
            IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")
            IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")
            IDDBColumn = New ModelColumn(Of String)("IDDB")
            VALUEColumn = New ModelColumn(Of String)("VALUE")
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")


            AddColumns()

            InitClass()
         End Sub

         Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New USERDATZUIDBERTable())
         End Function

         ''' <summary>
         ''' The column order is the same as in USERDATAENIDBERTable.AddColumns, with the ID block
         ''' before the VALUE block.
         ''' </summary>
         Protected Sub AddColumns()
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

         ''' <summary>
         ''' Keys new rows by RowIdentifier. USERDATZUIDBER_Row then replaces the key with a GUID.
         ''' </summary>
         Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return MyBase.InitRow(result)
         End Function

         Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New USERDATZUIDBERRow(Me))
         End Function

         Public Overrides ReadOnly Property RowType As Type
            Get
               Return GetType(USERDATZUIDBERRow)
            End Get
         End Property

         Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
               Return PatConstants.enumTableKind.otTranslatable
            End Get
         End Property

         ''' <summary>
         ''' Typed accessors over USERDATZUIDBERTable columns. The row must belong to that table
         ''' type.
         ''' </summary>
         Public Class USERDATZUIDBERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As USERDATZUIDBERTable)
               MyBase.New(table)
            End Sub

            Public Property PKEY As String
               Get
                  Return [Get](CType(_container, USERDATZUIDBERTable).PKEYColumn)
               End Get
               Set(value As String)
                  [Set](CType(_container, USERDATZUIDBERTable).PKEYColumn, value)
               End Set
            End Property

            ''' <summary>
            ''' USERDATZUIDBER_Row selects rows by this value and sets it on each row it creates,
            ''' before adding the row.
            ''' </summary>
            Public Property REFPKEY As String
               Get
                  Return [Get](CType(_container, USERDATZUIDBERTable).REFPKEYColumn)
               End Get
               Set(value As String)
                  [Set](CType(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
               End Set
            End Property

            Public Property IDX As Integer
               Get
                  Return [Get](CType(_container, USERDATZUIDBERTable).IDXColumn)
               End Get
               Set(value As Integer)
                  [Set](CType(_container, USERDATZUIDBERTable).IDXColumn, value)
               End Set
            End Property

            Public Property ID As String
               Get
                  Return [Get](CType(_container, USERDATZUIDBERTable).IDColumn)
               End Get
               Set(value As String)
                  [Set](CType(_container, USERDATZUIDBERTable).IDColumn, value)
               End Set
            End Property

            Public Property IDFIC As String
               Get
                  Return [Get](CType(_container, USERDATZUIDBERTable).IDFICColumn)
               End Get
               Set(value As String)
                  [Set](CType(_container, USERDATZUIDBERTable).IDFICColumn, value)
               End Set
            End Property

            Public Property IDQMODE As String
               Get
                  Return [Get](CType(_container, USERDATZUIDBERTable).IDQMODEColumn)
               End Get
               Set(value As String)
                  [Set](CType(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
               End Set
            End Property

            Public Property IDINFOCONDPARAM As String
               Get
                  Return [Get](CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
               End Get
               Set(value As String)
                  [Set](CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
               End Set
            End Property

            Public Property IDDB As String
               Get
                  Return [Get](CType(_container, USERDATZUIDBERTable).IDDBColumn)
               End Get
               Set(value As String)
                  [Set](CType(_container, USERDATZUIDBERTable).IDDBColumn, value)
               End Set
            End Property

            Public Property VALUE As String
               Get
                  Return [Get](CType(_container, USERDATZUIDBERTable).VALUEColumn)
               End Get
               Set(value As String)
                  [Set](CType(_container, USERDATZUIDBERTable).VALUEColumn, value)
               End Set
            End Property

            Public Property VALUEFIC As String
               Get
                  Return [Get](CType(_container, USERDATZUIDBERTable).VALUEFICColumn)
               End Get
               Set(value As String)
                  [Set](CType(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
               End Set
            End Property

            Public Property VALUEQMODE As String
               Get
                  Return [Get](CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
               End Get
               Set(value As String)
                  [Set](CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
               End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
               Get
                  Return [Get](CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
               End Get
               Set(value As String)
                  [Set](CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
               End Set
            End Property

            ''' <summary>
            ''' VALUEDB holds what Author returns. A direct write here bypasses the Compare.String
            ''' check in the Author setter and leaves VALUE unchanged.
            ''' </summary>
            Public Property VALUEDB As String
               Get
                  Return [Get](CType(_container, USERDATZUIDBERTable).VALUEDBColumn)
               End Get
               Set(value As String)
                  [Set](CType(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
               End Set
            End Property


         End Class

      End Class

      ''' <summary>
      ''' Child table holding LISTID for a QUVI row, with the same layout as CONTEXTTable. Only the
      ''' first row per parent is read by QUVIRow.
      ''' </summary>
      Public Class LISTIDTable
         Inherits ObroFen.Data.Specialized.ModelTable

         ''' <summary>
         ''' LISTIDTable's eight column fields match CONTEXTTable's eight in name, type and order.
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
         ''' Clone uses this constructor, so its columns must match those in the parent-table
         ''' constructor.
         ''' </summary>
         Protected Sub New()
            MyBase.New("LISTID")

            PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            VALUEColumn = New ModelColumn(Of String)("VALUE")
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")


            AddColumns()

            InitClass()
         End Sub

         Public Sub New(ByVal parentTable As QUVITable)
            ' The literal "LISTID" also appears in QUVIRow.LISTID_Row, in QUVIView.CreateColumns
            ' and in the QUVI_LISTID relation. All four have to stay equal.
            MyBase.New("LISTID", parentTable)

            PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            VALUEColumn = New ModelColumn(Of String)("VALUE")
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")


            AddColumns()

            InitClass()
         End Sub

         Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New LISTIDTable())
         End Function

         ''' <summary>
         ''' The order matches CONTEXTTable.AddColumns and differs from the sorted order in which
         ''' QUVIView adds its LISTID columns.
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
         End Sub

         ''' <summary>
         ''' Keys new rows by RowIdentifier. LISTID_Row then replaces the key with a GUID.
         ''' </summary>
         Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return MyBase.InitRow(result)
         End Function

         Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New LISTIDRow(Me))
         End Function

         Public Overrides ReadOnly Property RowType As Type
            Get
               Return GetType(LISTIDRow)
            End Get
         End Property

         Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
               Return PatConstants.enumTableKind.otTranslatable
            End Get
         End Property

         ''' <summary>
         ''' Typed accessors over LISTIDTable columns. The row must belong to a LISTIDTable.
         ''' </summary>
         Public Class LISTIDRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As LISTIDTable)
               MyBase.New(table)
            End Sub

            Public Property PKEY As String
               Get
                  Return [Get](CType(_container, LISTIDTable).PKEYColumn)
               End Get
               Set(value As String)
                  [Set](CType(_container, LISTIDTable).PKEYColumn, value)
               End Set
            End Property

            ''' <summary>
            ''' LISTID_Row looks rows up by this value. Changing it moves the row to whichever QUVI
            ''' record has that PKEY.
            ''' </summary>
            Public Property REFPKEY As String
               Get
                  Return [Get](CType(_container, LISTIDTable).REFPKEYColumn)
               End Get
               Set(value As String)
                  [Set](CType(_container, LISTIDTable).REFPKEYColumn, value)
               End Set
            End Property

            Public Property IDX As Integer
               Get
                  Return [Get](CType(_container, LISTIDTable).IDXColumn)
               End Get
               Set(value As Integer)
                  [Set](CType(_container, LISTIDTable).IDXColumn, value)
               End Set
            End Property

            Public Property VALUE As String
               Get
                  Return [Get](CType(_container, LISTIDTable).VALUEColumn)
               End Get
               Set(value As String)
                  [Set](CType(_container, LISTIDTable).VALUEColumn, value)
               End Set
            End Property

            Public Property VALUEFIC As String
               Get
                  Return [Get](CType(_container, LISTIDTable).VALUEFICColumn)
               End Get
               Set(value As String)
                  [Set](CType(_container, LISTIDTable).VALUEFICColumn, value)
               End Set
            End Property

            Public Property VALUEQMODE As String
               Get
                  Return [Get](CType(_container, LISTIDTable).VALUEQMODEColumn)
               End Get
               Set(value As String)
                  [Set](CType(_container, LISTIDTable).VALUEQMODEColumn, value)
               End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
               Get
                  Return [Get](CType(_container, LISTIDTable).VALUEINFOCONDPARAMColumn)
               End Get
               Set(value As String)
                  [Set](CType(_container, LISTIDTable).VALUEINFOCONDPARAMColumn, value)
               End Set
            End Property

            ''' <summary>
            ''' VALUEDB is what QUVIRow.LISTID returns. A direct write here leaves VALUE, and with
            ''' it LISTID_DESC, unchanged.
            ''' </summary>
            Public Property VALUEDB As String
               Get
                  Return [Get](CType(_container, LISTIDTable).VALUEDBColumn)
               End Get
               Set(value As String)
                  [Set](CType(_container, LISTIDTable).VALUEDBColumn, value)
               End Set
            End Property


         End Class

      End Class

      ''' <summary>
      ''' Flat, bindable row of QUVIView with one property per view column. DisplayName supplies the
      ''' label that binding shows.
      ''' </summary>
      Public Class QUVIRowView
         Inherits ObroFen.Data.ModelRowView

         ''' <summary>
         ''' The label drops the QUVI_ prefix that the property name carries.
         ''' </summary>
         <DisplayName("BEZEICHNUNG")>
         Public Property QUVI_BEZEICHNUNG As String
            Get
               ' Each accessor casts _container to QUVIView and passes that view's column field to
               ' Get or Set. QUVIView.NewRow builds these rows with Me as the view.
               Return [Get](CType(_container, QUVIView).QUVI_BEZEICHNUNGColumn)
            End Get
            Set(value As String)
               [Set](CType(_container, QUVIView).QUVI_BEZEICHNUNGColumn, value)
            End Set
         End Property

         <DisplayName("COPYMODE")>
         Public Property QUVI_COPYMODE As Integer
            Get
               ' QUVI_COPYMODE is Integer end to end, from the Integer view column down to the
               ' table column. As with BEZEICHNUNG, the label drops the QUVI_ prefix.
               Return [Get](CType(_container, QUVIView).QUVI_COPYMODEColumn)
            End Get
            Set(value As Integer)
               [Set](CType(_container, QUVIView).QUVI_COPYMODEColumn, value)
            End Set
         End Property

         <DisplayName("DOMAINRESTRICTION")>
         Public Property QUVI_DOMAINRESTRICTION As Integer
            Get
               Return [Get](CType(_container, QUVIView).QUVI_DOMAINRESTRICTIONColumn)
            End Get
            Set(value As Integer)
               [Set](CType(_container, QUVIView).QUVI_DOMAINRESTRICTIONColumn, value)
            End Set
         End Property

         <DisplayName("PKEY")>
         Public Property QUVI_PKEY As String
            Get
               ' Writing QUVI_PKEY changes the root key column, the value QUVIRow matches against
               ' REFPKEY for every child lookup.
               Return [Get](CType(_container, QUVIView).QUVI_PKEYColumn)
            End Get
            Set(value As String)
               [Set](CType(_container, QUVIView).QUVI_PKEYColumn, value)
            End Set
         End Property

         ''' <summary>
         ''' VALUE is labelled CONTEXT_DESC and VALUEDB below is labelled CONTEXT, matching
         ''' QUVIRow.CONTEXT_DESC and QUVIRow.CONTEXT.
         ''' </summary>
         <DisplayName("CONTEXT_DESC")>
         Public Property CONTEXT_VALUE As String
            Get
               ' Writing CONTEXT_VALUE changes only the display column. A later QUVIRow.CONTEXT
               ' assignment with a different stored value overwrites that same VALUE column.
               Return [Get](CType(_container, QUVIView).CONTEXT_VALUEColumn)
            End Get
            Set(value As String)
               [Set](CType(_container, QUVIView).CONTEXT_VALUEColumn, value)
            End Set
         End Property

         ''' <summary>
         ''' This setter writes VALUEDB only. Unlike QUVIRow.CONTEXT, it does not also copy the
         ''' value into CONTEXT_VALUE.
         ''' </summary>
         <DisplayName("CONTEXT")>
         Public Property CONTEXT_VALUEDB As String
            Get
               Return [Get](CType(_container, QUVIView).CONTEXT_VALUEDBColumn)
            End Get
            Set(value As String)
               [Set](CType(_container, QUVIView).CONTEXT_VALUEDBColumn, value)
            End Set
         End Property

         <DisplayName("CONTEXT_VALUEFIC")>
         Public Property CONTEXT_VALUEFIC As String
            Get
               ' The VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE properties keep their full
               ' property names as labels. Only VALUE and VALUEDB get the _DESC and bare
               ' table-name labels.
               Return [Get](CType(_container, QUVIView).CONTEXT_VALUEFICColumn)
            End Get
            Set(value As String)
               [Set](CType(_container, QUVIView).CONTEXT_VALUEFICColumn, value)
            End Set
         End Property

         <DisplayName("CONTEXT_VALUEINFOCONDPARAM")>
         Public Property CONTEXT_VALUEINFOCONDPARAM As String
            Get
               Return [Get](CType(_container, QUVIView).CONTEXT_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
               [Set](CType(_container, QUVIView).CONTEXT_VALUEINFOCONDPARAMColumn, value)
            End Set
         End Property

         <DisplayName("CONTEXT_VALUEQMODE")>
         Public Property CONTEXT_VALUEQMODE As String
            Get
               Return [Get](CType(_container, QUVIView).CONTEXT_VALUEQMODEColumn)
            End Get
            Set(value As String)
               [Set](CType(_container, QUVIView).CONTEXT_VALUEQMODEColumn, value)
            End Set
         End Property

         ''' <summary>
         ''' ENDACTIVITY follows the CONTEXT labelling: VALUE appears as ENDACTIVITY_DESC and
         ''' VALUEDB as ENDACTIVITY, while VALUE1 to VALUE5 keep raw names.
         ''' </summary>
         <DisplayName("ENDACTIVITY_DESC")>
         Public Property ENDACTIVITY_VALUE As String
            Get
               Return [Get](CType(_container, QUVIView).ENDACTIVITY_VALUEColumn)
            End Get
            Set(value As String)
               [Set](CType(_container, QUVIView).ENDACTIVITY_VALUEColumn, value)
            End Set
         End Property

         <DisplayName("ENDACTIVITY_VALUE1")>
         Public Property ENDACTIVITY_VALUE1 As String
            Get
               ' For VALUE1 to VALUE5 the label equals the property name in both activity blocks.
               Return [Get](CType(_container, QUVIView).ENDACTIVITY_VALUE1Column)
            End Get
            Set(value As String)
               [Set](CType(_container, QUVIView).ENDACTIVITY_VALUE1Column, value)
            End Set
         End Property

         <DisplayName("ENDACTIVITY_VALUE2")>
         Public Property ENDACTIVITY_VALUE2 As String
            Get
               Return [Get](CType(_container, QUVIView).ENDACTIVITY_VALUE2Column)
            End Get
            Set(value As String)
               [Set](CType(_container, QUVIView).ENDACTIVITY_VALUE2Column, value)
            End Set
         End Property

         <DisplayName("ENDACTIVITY_VALUE3")>
         Public Property ENDACTIVITY_VALUE3 As String
            Get
               Return [Get](CType(_container, QUVIView).ENDACTIVITY_VALUE3Column)
            End Get
            Set(value As String)
               [Set](CType(_container, QUVIView).ENDACTIVITY_VALUE3Column, value)
            End Set
         End Property

         <DisplayName("ENDACTIVITY_VALUE4")>
         Public Property ENDACTIVITY_VALUE4 As String
            Get
               Return [Get](CType(_container, QUVIView).ENDACTIVITY_VALUE4Column)
            End Get
            Set(value As String)
               [Set](CType(_container, QUVIView).ENDACTIVITY_VALUE4Column, value)
            End Set
         End Property

         <DisplayName("ENDACTIVITY_VALUE5")>
         Public Property ENDACTIVITY_VALUE5 As String
            Get
               Return [Get](CType(_container, QUVIView).ENDACTIVITY_VALUE5Column)
            End Get
            Set(value As String)
               [Set](CType(_container, QUVIView).ENDACTIVITY_VALUE5Column, value)
            End Set
         End Property

         ''' <summary>
         ''' This setter writes VALUEDB only and leaves ENDACTIVITY_VALUE unchanged.
         ''' </summary>
         <DisplayName("ENDACTIVITY")>
         Public Property ENDACTIVITY_VALUEDB As String
            Get
               Return [Get](CType(_container, QUVIView).ENDACTIVITY_VALUEDBColumn)
            End Get
            Set(value As String)
               [Set](CType(_container, QUVIView).ENDACTIVITY_VALUEDBColumn, value)
            End Set
         End Property

         <DisplayName("ENDACTIVITY_VALUEFIC")>
         Public Property ENDACTIVITY_VALUEFIC As String
            Get
               Return [Get](CType(_container, QUVIView).ENDACTIVITY_VALUEFICColumn)
            End Get
            Set(value As String)
               [Set](CType(_container, QUVIView).ENDACTIVITY_VALUEFICColumn, value)
            End Set
         End Property

         <DisplayName("ENDACTIVITY_VALUEINFOCONDPARAM")>
         Public Property ENDACTIVITY_VALUEINFOCONDPARAM As String
            Get
               Return [Get](CType(_container, QUVIView).ENDACTIVITY_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
               [Set](CType(_container, QUVIView).ENDACTIVITY_VALUEINFOCONDPARAMColumn, value)
            End Set
         End Property

         <DisplayName("ENDACTIVITY_VALUEQMODE")>
         Public Property ENDACTIVITY_VALUEQMODE As String
            Get
               Return [Get](CType(_container, QUVIView).ENDACTIVITY_VALUEQMODEColumn)
            End Get
            Set(value As String)
               [Set](CType(_container, QUVIView).ENDACTIVITY_VALUEQMODEColumn, value)
            End Set
         End Property

         ''' <summary>
         ''' LISTID follows the CONTEXT labelling: VALUE appears as LISTID_DESC.
         ''' </summary>
         <DisplayName("LISTID_DESC")>
         Public Property LISTID_VALUE As String
            Get
               ' LISTID_VALUE writes the display column only. A later QUVIRow.LISTID assignment
               ' with a different stored value overwrites it.
               Return [Get](CType(_container, QUVIView).LISTID_VALUEColumn)
            End Get
            Set(value As String)
               [Set](CType(_container, QUVIView).LISTID_VALUEColumn, value)
            End Set
         End Property

         ''' <summary>
         ''' This setter writes VALUEDB only. Unlike QUVIRow.LISTID, it does not also copy the value
         ''' into LISTID_VALUE.
         ''' </summary>
         <DisplayName("LISTID")>
         Public Property LISTID_VALUEDB As String
            Get
               Return [Get](CType(_container, QUVIView).LISTID_VALUEDBColumn)
            End Get
            Set(value As String)
               [Set](CType(_container, QUVIView).LISTID_VALUEDBColumn, value)
            End Set
         End Property

         <DisplayName("LISTID_VALUEFIC")>
         Public Property LISTID_VALUEFIC As String
            Get
               Return [Get](CType(_container, QUVIView).LISTID_VALUEFICColumn)
            End Get
            Set(value As String)
               [Set](CType(_container, QUVIView).LISTID_VALUEFICColumn, value)
            End Set
         End Property

         <DisplayName("LISTID_VALUEINFOCONDPARAM")>
         Public Property LISTID_VALUEINFOCONDPARAM As String
            Get
               Return [Get](CType(_container, QUVIView).LISTID_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
               [Set](CType(_container, QUVIView).LISTID_VALUEINFOCONDPARAMColumn, value)
            End Set
         End Property

         <DisplayName("LISTID_VALUEQMODE")>
         Public Property LISTID_VALUEQMODE As String
            Get
               Return [Get](CType(_container, QUVIView).LISTID_VALUEQMODEColumn)
            End Get
            Set(value As String)
               [Set](CType(_container, QUVIView).LISTID_VALUEQMODEColumn, value)
            End Set
         End Property

         ''' <summary>
         ''' STARTACTIVITY follows the CONTEXT labelling: VALUE appears as STARTACTIVITY_DESC and
         ''' VALUEDB as STARTACTIVITY.
         ''' </summary>
         <DisplayName("STARTACTIVITY_DESC")>
         Public Property STARTACTIVITY_VALUE As String
            Get
               ' STARTACTIVITY_VALUE writes the display column only, and STARTACTIVITY_VALUEDB is
               ' not touched.
               Return [Get](CType(_container, QUVIView).STARTACTIVITY_VALUEColumn)
            End Get
            Set(value As String)
               [Set](CType(_container, QUVIView).STARTACTIVITY_VALUEColumn, value)
            End Set
         End Property

         <DisplayName("STARTACTIVITY_VALUE1")>
         Public Property STARTACTIVITY_VALUE1 As String
            Get
               Return [Get](CType(_container, QUVIView).STARTACTIVITY_VALUE1Column)
            End Get
            Set(value As String)
               [Set](CType(_container, QUVIView).STARTACTIVITY_VALUE1Column, value)
            End Set
         End Property

         <DisplayName("STARTACTIVITY_VALUE2")>
         Public Property STARTACTIVITY_VALUE2 As String
            Get
               Return [Get](CType(_container, QUVIView).STARTACTIVITY_VALUE2Column)
            End Get
            Set(value As String)
               [Set](CType(_container, QUVIView).STARTACTIVITY_VALUE2Column, value)
            End Set
         End Property

         <DisplayName("STARTACTIVITY_VALUE3")>
         Public Property STARTACTIVITY_VALUE3 As String
            Get
               Return [Get](CType(_container, QUVIView).STARTACTIVITY_VALUE3Column)
            End Get
            Set(value As String)
               [Set](CType(_container, QUVIView).STARTACTIVITY_VALUE3Column, value)
            End Set
         End Property

         <DisplayName("STARTACTIVITY_VALUE4")>
         Public Property STARTACTIVITY_VALUE4 As String
            Get
               Return [Get](CType(_container, QUVIView).STARTACTIVITY_VALUE4Column)
            End Get
            Set(value As String)
               [Set](CType(_container, QUVIView).STARTACTIVITY_VALUE4Column, value)
            End Set
         End Property

         <DisplayName("STARTACTIVITY_VALUE5")>
         Public Property STARTACTIVITY_VALUE5 As String
            Get
               Return [Get](CType(_container, QUVIView).STARTACTIVITY_VALUE5Column)
            End Get
            Set(value As String)
               [Set](CType(_container, QUVIView).STARTACTIVITY_VALUE5Column, value)
            End Set
         End Property

         ''' <summary>
         ''' This setter writes VALUEDB only and leaves STARTACTIVITY_VALUE unchanged.
         ''' </summary>
         <DisplayName("STARTACTIVITY")>
         Public Property STARTACTIVITY_VALUEDB As String
            Get
               Return [Get](CType(_container, QUVIView).STARTACTIVITY_VALUEDBColumn)
            End Get
            Set(value As String)
               [Set](CType(_container, QUVIView).STARTACTIVITY_VALUEDBColumn, value)
            End Set
         End Property

         <DisplayName("STARTACTIVITY_VALUEFIC")>
         Public Property STARTACTIVITY_VALUEFIC As String
            Get
               Return [Get](CType(_container, QUVIView).STARTACTIVITY_VALUEFICColumn)
            End Get
            Set(value As String)
               [Set](CType(_container, QUVIView).STARTACTIVITY_VALUEFICColumn, value)
            End Set
         End Property

         <DisplayName("STARTACTIVITY_VALUEINFOCONDPARAM")>
         Public Property STARTACTIVITY_VALUEINFOCONDPARAM As String
            Get
               Return [Get](CType(_container, QUVIView).STARTACTIVITY_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
               [Set](CType(_container, QUVIView).STARTACTIVITY_VALUEINFOCONDPARAMColumn, value)
            End Set
         End Property

         <DisplayName("STARTACTIVITY_VALUEQMODE")>
         Public Property STARTACTIVITY_VALUEQMODE As String
            Get
               Return [Get](CType(_container, QUVIView).STARTACTIVITY_VALUEQMODEColumn)
            End Get
            Set(value As String)
               ' This is the last property. It matches the last column added in CreateColumns, and
               ' the properties of QUVIRowView follow the same order as those columns.
               [Set](CType(_container, QUVIView).STARTACTIVITY_VALUEQMODEColumn, value)
            End Set
         End Property

      End Class

   End Class

End Namespace
